' Lets the user edit the wave conditions and the directly entered pile loads. Option Compare Text
' makes string comparisons here text-based, and these include the checks of grid cells against
' combo texts. Three grids, one for each wave-pressure method, share a position, and only the
' checked method's grid is shown. Values pass through lst_n both ways. Set_Grid_Wave_Data clones
' the Eltenia.njk arrays into lst_n and fills the cells; Get_Grid_Wave_Data parses the cells into
' lst_n and clones the arrays back. SetTabData_Hko loads the tab and GetTabData_Hko stores it, and
' Set_Control_Hko must run before either of them.
Option Compare Text
Public Class frmTabNami
    ''' <summary>
    ''' Working copy of the Eltenia.njk wave arrays. Element i is grid row i, and it matches label
    ''' Lbl_gm01(i) and combo prefix sp(i) in Set_Cmb_Hko_WPow.
    ''' </summary>
    Private Structure work_nami
        Dim hy() As Double
        Dim hd() As Double
        Dim ll() As Double
        Dim tt() As Double
        Dim bt() As Double
        Dim hb() As Double
        ''' <summary>
        ''' The sw* codes hold 1 for the first-meaning combo text and 2 otherwise, as the
        ''' Get_Grid_Wave_Data_* routines write them. A stored 0 displays as the non-1 text and
        ''' comes back as 2.
        ''' </summary>
        Dim sw1() As Integer
        Dim sw2() As Integer
        Dim sw3() As Integer
        Dim sw4() As Integer
        Dim rmd0() As Double
        ''' <summary>
        ''' Uses 0, 1 or 2 for 入力値, 計算値(通常) and 計算値(消波被覆); any other value displays as 計算値(消波被覆).
        ''' </summary>
        Dim rmd12_sw() As Integer
        Dim rmd1() As Double
        Dim rmd2() As Double
        Dim Ho() As Double

        ''' <summary>
        ''' ReDim (4) gives five elements, 0 to 4, while the loops use 0 to 3. Set_Grid_Wave_Data
        ''' later replaces these arrays with clones from Eltenia.njk.
        ''' </summary>
        Public Sub Init()
            ReDim hy(4)
            ReDim hd(4)
            ReDim ll(4)
            ReDim tt(4)
            ReDim bt(4)
            ReDim hb(4)
            ReDim sw1(4)
            ReDim sw2(4)
            ReDim sw3(4)
            ReDim sw4(4)
            ReDim rmd0(4)
            ReDim rmd1(4)
            ReDim rmd2(4)
            ReDim rmd12_sw(4)
            ReDim Ho(4)
        End Sub
    End Structure

    ''' <summary>
    ''' Index 0 is the Goda layout, 1 the Kuroda/Hiroi layout and 2 the along-wave layout, which
    ''' equals Eltenia.njk.swa - 1 and the radio button index Opt_gm01(0..2).
    ''' </summary>
    Dim GridofWv() As GARDENIA_GRID
    Dim Opt_gm01() As RadioButton
    Dim Lbl_gm01() As Label
    Dim Cmb_gm01() As ComboBox
    ''' <summary>
    ''' nsw is the 0-based method index and psw the action-range index; both go to
    ''' Dsp_GmnPic.Draw_nami.
    ''' </summary>
    Dim nsw, psw, Njk_flg As Integer
    ''' <summary>
    ''' Staging area shared by every Set_/Get_Grid_Wave_Data* routine. Rows that a layout has no
    ''' column for keep the values last cloned from Eltenia.njk, so a round trip does not lose them.
    ''' </summary>
    Dim lst_n As work_nami

    ''' <summary>
    ''' Builds the control arrays and lays out all grids. Every other routine indexes Opt_gm01,
    ''' Lbl_gm01, Cmb_gm01 and GridofWv, so this must be called first.
    ''' </summary>
    Public Sub Set_Control_Hko()
        ReDim Cmb_gm01(1)
        Cmb_gm01(0) = Cmb_gm0100
        Cmb_gm01(1) = Cmb_gm0101

        ReDim Lbl_gm01(3)
        Lbl_gm01(0) = Lbl_gm0110     ''HHWL
        Lbl_gm01(1) = Lbl_gm0111     ''HWL
        Lbl_gm01(2) = Lbl_gm0112     ''LWL
        Lbl_gm01(3) = Lbl_gm0113     ''任意潮位

        ReDim Opt_gm01(7)
        Opt_gm01(0) = Opt_gm0100   ''合田式
        Opt_gm01(1) = Opt_gm0101   ''広／黒式
        Opt_gm01(2) = Opt_gm0102   ''沿う波式
        Opt_gm01(3) = Opt_gm0103   ''マウンドを無視して仮面海底面まで作用する
        Opt_gm01(4) = Opt_gm0104   ''マウンドを考慮して、水深「d」まで作用する
        Opt_gm01(5) = Opt_gm0105   ''マウンドを考慮して、水深「h」まで作用する
        Opt_gm01(6) = Opt_gm0106   ''P=4・γw・H
        Opt_gm01(7) = Opt_gm0107   ''P=2・γw・H

        ReDim GridofWv(2)
        GridofWv(0) = GridofWave0
        GridofWv(1) = GridofWave1
        GridofWv(2) = GridofWave2

        ' Sizes the lst_n arrays, so a Get_Grid_Wave_Data that runs before any Set_Grid_Wave_Data
        ' has arrays to write into.
        lst_n.Init()
        For i = 0 To GridofWv.Length - 1
            ' All three grids sit at the same spot just right of Pnl_gm0100, overlapping its edge
            ' by one pixel. Visibility decides which one the user sees.
            GridofWv(i).Left = Pnl_gm0100.Left + Pnl_gm0100.Width - 1
            GridofWv(i).Top = Pnl_gm0100.Top
            Set_Grid_Wave(GridofWv(i), i)
        Next
        Set_Grid_WPow(GridofWPow)
    End Sub

    ''' <summary>
    ''' The token order is the cell order used by Set_/Get_Grid_Wave_Data_Goda: sw4 is cell 0, hd 1,
    ''' and so on up to Ho 13, which makes 14 columns. Changing the order here requires the same
    ''' change in both routines.
    ''' </summary>
    Private Sub Set_Grid_Wave_Goda(ByVal Grid As AEC_GRID)         '合田式
        Set_Grid_Wave_Clm(Grid, "sw4 hd sw1 tt ll bt sw2 sw3 hb ram0 ram12 ram1 ram2 Ho")
    End Sub

    Private Sub Set_Grid_Wave_KroHro(ByVal Grid As AEC_GRID)       '黒田/広井式
        ' Eight columns: hy is cell 0 and the rest match Goda cells 1 to 7.
        Set_Grid_Wave_Clm(Grid, "hy hd sw1 tt ll bt sw2 sw3")
    End Sub

    Private Sub Set_Grid_Wave_OkiNami(ByVal Grid As AEC_GRID)      '沿い波
        ' Seven columns, with no bt, so sw2 and sw3 move to cells 5 and 6 in the OkiNami data
        ' routines.
        Set_Grid_Wave_Clm(Grid, "hy hd sw1 tt ll sw2 sw3")
    End Sub

    '-------------------------------------------------------------------------------
    '　波のグリッドの列を作る（frmTabGnk の限界状態のグリッドも使う）
    '   Clm : 列ごとの項目（空白区切り、Set_/Get_Grid_*_Data の列順）
    '   行数・幅・桁数は呼出し側（Set_Grid_Wave, frmTabGnk.Set_Grid_Wsg/Whg）で設定
    '-------------------------------------------------------------------------------
    Friend Shared Sub Set_Grid_Wave_Clm(ByVal Grid As AEC_GRID, ByVal Clm As String)
        ' Each token makes one column. A doubled space would yield an empty token, and that column
        ' would get neither a combo list nor a header.
        Dim nm() As String = Split(Clm, " ")
        Grid.AEC_LineMenuFlag = True                     '行の挿入・削除メニューなし
        ' The loop below addresses Columns(i) for every token, so this call has to leave at least
        ' nm.Length columns.
        Grid.Set_GridofRowCount_TxtAll(nm.Length)
        For i As Integer = 0 To nm.Length - 1
            ' The first Select turns only the switch items into combo columns, with lists in the
            ' order the data routines compare against; all other tokens stay text columns. The
            ' second sets the two- or three-line headers.
            Select Case nm(i)
                Case "sw4" : Grid.Set_GridofCol_ComboBox(i, "受ける|受けず")
                Case "sw1" : Grid.Set_GridofCol_ComboBox(i, "直接入力|Ｔ→Ｌ")
                Case "sw2" : Grid.Set_GridofCol_ComboBox(i, "検討する|検討せず")
                Case "sw3" : Grid.Set_GridofCol_ComboBox(i, "考慮する|考慮せず")
                Case "ram12" : Grid.Set_GridofCol_ComboBox(i, "入力値|計算値(通常)|計算値(消波被覆)")
            End Select
            Select Case nm(i)
                Case "sw4" : Grid.Columns(i).HeaderText = "砕波の" & vbCrLf & "影響"
                Case "hy" : Grid.Columns(i).HeaderText = "有義波高" & vbCrLf & "H1/3(m)"
                Case "hd" : Grid.Columns(i).HeaderText = "設計波高" & vbCrLf & "H(m)"
                Case "sw1" : Grid.Columns(i).HeaderText = "波長の" & vbCrLf & "求め方"
                Case "tt" : Grid.Columns(i).HeaderText = "周期" & vbCrLf & "T(s)"
                Case "ll" : Grid.Columns(i).HeaderText = "波長" & vbCrLf & "L(m)"
                Case "bt" : Grid.Columns(i).HeaderText = "入射角" & vbCrLf & "β(°)"
                Case "sw2" : Grid.Columns(i).HeaderText = "引き波の" & vbCrLf & "検討"
                Case "sw3" : Grid.Columns(i).HeaderText = "揚圧力の" & vbCrLf & "考慮"
                Case "hb" : Grid.Columns(i).HeaderText = "Hb地点の" & vbCrLf & "地盤高" & vbCrLf & "(m)"
                Case "ram0" : Grid.Columns(i).HeaderText = "補正係数" & vbCrLf & "λ0"
                Case "ram12" : Grid.Columns(i).HeaderText = "λ1・λ2の" & vbCrLf & "求め方"
                Case "ram1" : Grid.Columns(i).HeaderText = "補正係数" & vbCrLf & "λ1"
                Case "ram2" : Grid.Columns(i).HeaderText = "補正係数" & vbCrLf & "λ2"
                Case "Ho" : Grid.Columns(i).HeaderText = "換算沖波" & vbCrLf & "波高" & vbCrLf & "Ho(m)"
                Case "ni" : Grid.Columns(i).HeaderText = "繰返し回数" & vbCrLf & "n"
            End Select
        Next
    End Sub

    '-------------------------------------------------------------------------------
    '　直接入力（杭に作用する分布荷重）のグリッド：11行 × 4列（上端・下端の位置と荷重）
    '   空白の行でデータが終わる（Get_Grid_WPow_Data）
    '-------------------------------------------------------------------------------
    Private Sub Set_Grid_WPow(ByVal Grid As AEC_GRID)
        Grid.AEC_LineMenuFlag = False                    '行の挿入・削除メニューを使う
        Set_Grid_Cols(Grid, {"上端位置" & vbCrLf & "(m)", "上端荷重" & vbCrLf & "(kN/m)", "下端位置" & vbCrLf & "(m)", "下端荷重" & vbCrLf & "(kN/m)"},
                      {75}, {"##0.000"}, 11, 21)       'Kju の配列は (10)
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 40
        Grid.RowHeadersWidth = 45
        ' 9行を表示（残りは縦スクロール）: 45 + 4 × 75 + 17 + 2 = 364, 40 + 9 × 21 + 2 = 231
        Grid.Width = Grid.RowHeadersWidth + 4 * 75 + 17 + 2
        Grid.Height = Grid.ColumnHeadersHeight + 9 * 21 + 2
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True
        ' Makes cell (0,0) current and then clears the highlight, so the grid opens with no
        ' visible selection; any exception from this is ignored.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds one wave grid: its columns come from the layout chosen by Index, then it gets four
    ''' fixed rows, fixed widths and a size computed from those widths.
    ''' </summary>
    Private Sub Set_Grid_Wave(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)
        Dim i As Integer
        Dim clm As Double
        Dim row As Double
        Grid.BorderStyle = BorderStyle.None
        Select Case Index
            Case 0
                Set_Grid_Wave_Goda(Grid)
            Case 1
                Set_Grid_Wave_KroHro(Grid)
            Case 2
                Set_Grid_Wave_OkiNami(Grid)
        End Select
        Grid.GARDENIA_HelpMsgCtl = tssl1
        Grid.GARDENIA_HelpMsgFlag = True

        Grid.Set_CellTVal(3, 2, "直接入力")   ''Ｔ値 -> 数値情報窓のコンボボックスの最初を設定
        Grid.Set_CellTVal(4, 2, "Ｔ→Ｌ")    ''Ｌ値 -> 数値情報窓のコンボボックスの最初を設定

        ' Four rows, one per water level, which matches the fixed 0 to 3 loops of the data
        ' routines.
        Grid.RowCount = 4
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False


        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        Grid.ColumnHeadersHeight = 56
        Grid.RowHeadersWidth = 67
        ' Despite the names, clm accumulates the height and row accumulates the width.
        clm = Grid.ColumnHeadersHeight
        ' Because row headers are hidden, the 67-pixel RowHeadersWidth does not enter the width;
        ' the starting 1 in row covers the border instead.
        Grid.RowHeadersVisible = False

        For i = 0 To Grid.ColumnCount - 1
            If TypeOf (Grid.Columns(i)) Is DataGridViewTextBoxColumn Then
                ' Only text columns get the three-decimal format; combo columns are skipped.
                Grid.Set_KetaMoji(i, "##0.000", True)   ''文字、小数点以下の桁数の設定
            End If


            ' Column 10 is the λ1・λ2 method combo, which exists only in the 14-column Goda layout,
            ' so the other layouts never reach this branch.
            If i = 10 Then
                Grid.Columns(i).Width = 130
            Else
                Grid.Columns(i).Width = 70
            End If
        Next i

        row = 1  '' 左上１ｐｉｘｅｌの空白部分（罫線）
        For i = 0 To Grid.Columns.Count - 1
            row += Grid.Columns(i).Width
        Next
        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 21
            clm += Grid.Rows(i).Height  ''１行２ｐｉｘｅｌの罫線
        Next
        clm += 17
        ' Worked sizes: Goda width is 1 + 13 × 70 + 130 = 1041, Kuroda/Hiroi 1 + 8 × 70 = 561,
        ' along-wave 1 + 7 × 70 = 491. Every layout's height is 56 + 4 × 21 + 17 = 157.
        Grid.Width = CInt(row)
        Grid.Height = CInt(clm)
        Grid.GARDENIA_LineNoFlag = True

        Grid.GARDENIA_EnterFlg = True
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Order matters here. Setting a radio button's Checked fires its CheckedChanged handler, which
    ''' can recompute nsw/psw, switch and refill grids, or reset λ cells. For this reason the
    ''' picture is drawn twice and the wave grid is refilled after all buttons are set.
    ''' </summary>
    Public Sub SetTabData_Hko()
        Dim i As Integer

        frmMain.tssl1.Text = ""
        frmMain.tssl2.Text = ""

        Set_Wave_Visible()


        ' Shows the four water levels stored in Eltenia.kjk.wtl.
        For i = 0 To 3
            Lbl_gm01(i).Text = Format(Eltenia.kjk.wtl(i), "#0.000")
        Next i

        ' swa and swb are 1-based with 0 for "not set"; both indexes are clamped so 0 maps to the
        ' first choice.
        nsw = Eltenia.njk.swa - 1
        If nsw < 0 Then nsw = 0

        psw = Eltenia.njk.swb - 1
        If psw < 0 Then psw = 0
        ' With bsw 0, the Goda and along-wave methods (nsw 0 or 2) always draw with range 0, the
        ' same rule Opt_gm0100_CheckedChanged applies.
        If Eltenia.kjk.bsw = 0 AndAlso (nsw = 0 Or nsw = 2) Then
            psw = 0
        End If

        Dsp_GmnPic.Draw_nami(frmMain.Pic_bm(1), frmMain.Pic_gm(1), nsw, psw, Eltenia.kjk.k_n, Eltenia.kjk.bsw + Eltenia.kjk.sw_Cwl)

        Njk_flg = 1
        ' Checking the button runs Opt_gm0100_CheckedChanged, which shows that method's grid and
        ' fills it from Eltenia.njk.
        If Eltenia.njk.swa > 0 Then
            Opt_gm01(Eltenia.njk.swa - 1).Checked = True
        Else
            Opt_gm01(0).Checked = True
        End If

        ' kij 1 or 0 selects Opt_gm0108, and any other positive value selects Opt_gm0109;
        ' GetTabData_Hko writes back only 1 or 2.
        If Eltenia.njk.kij > 0 Then
            If Eltenia.njk.kij = 1 Then
                Opt_gm0108.Checked = True
            Else
                Opt_gm0109.Checked = True
            End If
        Else
            Opt_gm0108.Checked = True
        End If
        ' swb 1 to 3 maps to Opt_gm01(3) to Opt_gm01(5); for example, swb = 2 checks Opt_gm01(4).
        If Eltenia.njk.swb > 0 Then
            Opt_gm01(Eltenia.njk.swb + 2).Checked = True
        Else
            Opt_gm01(3).Checked = True
        End If

        ' These enable rules are repeated in Opt_gm0100_CheckedChanged and must stay the same in
        ' both places.
        If Eltenia.kjk.bsw = 0 Then
            Gpb_gm0101.Enabled = Opt_gm01(1).Checked    '' 広/黒式

            Opt_gm01(3).Enabled = Opt_gm01(1).Checked
            Opt_gm01(4).Enabled = Opt_gm01(1).Checked

            Opt_gm01(5).Enabled = True

        Else
            Gpb_gm0101.Enabled = True

            Opt_gm01(3).Enabled = True
            Opt_gm01(4).Enabled = Opt_gm01(1).Checked

            Opt_gm01(5).Enabled = True
        End If

        Dsp_GmnPic.Draw_nami(frmMain.Pic_bm(1), frmMain.Pic_gm(1), nsw, psw, Eltenia.kjk.k_n, Eltenia.kjk.bsw + Eltenia.kjk.sw_Cwl)

        ' yat must be 0 or 1 here, selecting Opt_gm01(6) or Opt_gm01(7); any other value indexes
        ' outside the eight-element array.
        Opt_gm01(Eltenia.njk.yat + 6).Checked = True

        If ELTENIA_SW(6) = 0 Then
            Gpb_gm0106.Visible = False
        Else
            Gpb_gm0106.Visible = True
        End If

        ' The group is usable only for bsw 0 with the Goda method, the same condition
        ' Opt_gm0100_CheckedChanged tests through nsw = 0.
        If Eltenia.kjk.bsw = 0 And Eltenia.njk.swa = 1 Then
            Gpb_gm0106.Enabled = True
        Else
            Gpb_gm0106.Enabled = False
        End If
        If Eltenia.njk.sw_dosuiH = 0 Then
            Opt_gm0110.Checked = True
        Else
            Opt_gm0111.Checked = True
        End If
        ' Refilling after all radio buttons are set puts the stored values back over anything
        ' their handlers wrote into the grid, such as the λ1/λ2 reset done for Opt_gm0108/0109.
        If Eltenia.njk.swa > 0 Then
            Set_Grid_Wave_Data(GridofWv(Eltenia.njk.swa - 1), Eltenia.njk.swa - 1)
        End If

        ' Passing 1 forces the load-case combo to be rebuilt and its first entry selected.
        Set_Cmb_Hko_WPow(Cmb_gm0100, 1)
        ' Cmb_n(0) and Cmb_n(1) hold the selected indexes of the load-case and pile combos, and -1
        ' means none; every drawing or load transfer needs both.
        If Cmb_n(0) >= 0 And Cmb_n(1) >= 0 Then
            Dsp_GmnPic.Draw_Kui_Tkj(frmMain.Pic_bm(2), frmMain.Pic_gm(2), GridofWPow, Cmb_wv(Cmb_n(0)), Cmb_n(1))
        End If

        If Eltenia.kjk.khat_sw = 0 Then
            Pnl_gm0102.Enabled = False
        Else
            Pnl_gm0102.Enabled = True
        End If

    End Sub


    ''----------------------------------------------
    ''機能 列が表示されている;True、されていない;Falseの場合
    ''　   ColName.HearderText の幅を加えていく
    ''----------------------------------------------
    Private Sub Set_Grid_Wave_Visible(ByVal Grid As GARDENIA_GRID,
                                      ByVal iCol As Integer,
                                      ByVal B As Boolean,
                                      ByVal ColNum As Integer)
        ' Shows or hides column iCol, then recomputes the width from scratch over columns 0 to
        ' ColNum - 1 that are visible. Only the last call in a series determines the final width.
        ' For Goda with clmn 13, column 0 shown and columns 9, 10 and 13 hidden, this gives 1 + 9
        ' × 70 + 2 × 70 = 771.
        Dim i As Integer
        Dim Left As Double
        If Grid.RowHeadersVisible = False Then
            Left = 1
        Else
            Left = Grid.RowHeadersWidth
        End If
        Grid.Columns(iCol).Visible = B
        For i = 0 To ColNum - 1
            If Grid.Columns(i).Visible Then Left += Grid.Columns(i).Width
        Next i
        Grid.Width = CInt(Left)

    End Sub

    ''----------------------------------------------
    ''機能 波関係のグリッドの表示の項目分け
    ''     地震・波条件(検討条件)で港内外中を選択;
    ''     True, 波滑りを選択;False
    ''　　　　　波滑りが存在する場合
    ''　　　　　　- 地震時信号による抗土圧の算定方式
    ''        - 構造諸元の検討
    ''----------------------------------------------
    Private Sub Set_Wave_Visible()
        ' kij 1, or 0 (unset), counts as True; any other value counts as False, which matches how
        ' SetTabData_Hko picks Opt_gm0108 or Opt_gm0109.
        Dim kij_hHk As Boolean      ''True, 港外側/港内側/中央を選択
        '' False, 波滑りを選択

        If Eltenia.njk.kij > 0 Then
            If Eltenia.njk.kij = 1 Then
                kij_hHk = True
            Else
                kij_hHk = False
            End If
        Else
            kij_hHk = True      ''波滑りがある場合
        End If
        ' Column layout is changed only when ELTENIA_SW(2) is non-zero.
        If ELTENIA_SW(2) <> 0 Then
            Dim clmn As Integer
            ' The width sum covers 13 columns when kij_hHk is True and 11 when it is False.
            If kij_hHk Then
                clmn = 13
            Else
                clmn = 11
            End If

            Set_Grid_Wave_Visible(GridofWv(0), 0, kij_hHk, clmn)    '' 検討条件
            Set_Grid_Wave_Visible(GridofWv(0), 9, Not (kij_hHk), clmn)    '' 広/黒合成入力値
            Set_Grid_Wave_Visible(GridofWv(0), 10, Not (kij_hHk), clmn)   '' 丸め処理
            Set_Grid_Wave_Visible(GridofWv(0), 13, Not (kij_hHk), clmn)   '' 広／黒単独入力値 Ver-1.4

            ' The frmTabGnk grids get the same show/hide pairing, with their width summed over all
            ' their columns.
            clmn = frmTabGnk.GridofWsg(0).ColumnCount
            Set_Grid_Wave_Visible(frmTabGnk.GridofWsg(0), 0, kij_hHk, clmn) ''   地震・耐震用
            Set_Grid_Wave_Visible(frmTabGnk.GridofWsg(0), 7, Not (kij_hHk), clmn)   '' 抗土圧 (港湾) 

            clmn = frmTabGnk.GridofWhg(0).ColumnCount
            Set_Grid_Wave_Visible(frmTabGnk.GridofWhg(0), 1, kij_hHk, clmn) ''   地震・重量
            Set_Grid_Wave_Visible(frmTabGnk.GridofWhg(0), 7, Not (kij_hHk), clmn)   '' 抗土圧 (港湾)

        End If

    End Sub

    ''' <summary>
    ''' All fifteen arrays are cloned, even for layouts that show fewer, so that Get_Grid_Wave_Data
    ''' can clone every array back without losing the columns a layout lacks.
    ''' </summary>
    Private Sub Set_Grid_Wave_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)
        lst_n.sw1 = Eltenia.njk.sw1.Clone
        lst_n.sw2 = eltenia.njk.sw2.Clone
        lst_n.sw3 = eltenia.njk.sw3.Clone
        lst_n.sw4 = eltenia.njk.sw4.Clone
        lst_n.hy = eltenia.njk.hy.Clone
        lst_n.hd = eltenia.njk.hd.Clone
        lst_n.ll = eltenia.njk.ll.Clone
        lst_n.tt = eltenia.njk.tt.Clone
        lst_n.bt = eltenia.njk.bt.Clone
        lst_n.hb = eltenia.njk.hb.Clone
        lst_n.rmd0 = eltenia.njk.ram0.Clone
        lst_n.rmd12_sw = eltenia.njk.ram12_sw.Clone
        lst_n.rmd1 = eltenia.njk.ram1.Clone
        lst_n.rmd2 = eltenia.njk.ram2.Clone
        lst_n.Ho = eltenia.njk.Ho.Clone

        ' Index must match the layout Grid was built with, because each routine writes to fixed
        ' cell positions.
        Select Case Index
            Case 0
                Set_Grid_Wave_Data_Goda(Grid)
            Case 1
                Set_Grid_Wave_Data_KroHro(Grid)
            Case 2
                Set_Grid_Wave_Data_OkiNami(Grid)
        End Select
        Grid.Set_GridofCellEditData()   '' セルの編集する場合に必要（入力セルの色設定）
    End Sub

    ''' <summary>
    ''' Turns codes into combo texts: sw4 1 is 受けず, sw1 1 is Ｔ→Ｌ, sw2 1 is 検討する and sw3 1 is 考慮する;
    ''' any other code gives the opposite text. Numbers show three decimals, so 2.5 displays as
    ''' 2.500.
    ''' </summary>
    Private Sub Set_Grid_Wave_Data_Goda(ByVal Grid As GARDENIA_GRID)
        For i = 0 To 3
            If lst_n.sw4(i) = 1 Then
                Grid.Rows(i).Cells(0).Value = "受けず"
            Else
                Grid.Rows(i).Cells(0).Value = "受ける"
            End If

            Grid.Rows(i).Cells(1).Value = Format(lst_n.hd(i), "##0.000")
            If lst_n.sw1(i) = 1 Then
                Grid.Rows(i).Cells(2).Value = "Ｔ→Ｌ"
            Else
                Grid.Rows(i).Cells(2).Value = "直接入力"
            End If
            Grid.Rows(i).Cells(3).Value = Format(lst_n.tt(i), "##0.000")
            Grid.Rows(i).Cells(4).Value = Format(lst_n.ll(i), "##0.000")
            Grid.Rows(i).Cells(5).Value = Format(lst_n.bt(i), "##0.000")
            If lst_n.sw2(i) = 1 Then
                Grid.Rows(i).Cells(6).Value = "検討する"
            Else
                Grid.Rows(i).Cells(6).Value = "検討せず"
            End If
            If lst_n.sw3(i) = 1 Then
                Grid.Rows(i).Cells(7).Value = "考慮する"
            Else
                Grid.Rows(i).Cells(7).Value = "考慮せず"
            End If
            Grid.Rows(i).Cells(8).Value = Format(lst_n.hb(i), "##0.000")
            Grid.Rows(i).Cells(9).Value = Format(lst_n.rmd0(i), "#0.000")
            If lst_n.rmd12_sw(i) = 0 Then
                Grid.Rows(i).Cells(10).Value = "入力値"
            ElseIf lst_n.rmd12_sw(i) = 1 Then
                Grid.Rows(i).Cells(10).Value = "計算値(通常)"
            Else
                Grid.Rows(i).Cells(10).Value = "計算値(消波被覆)"
            End If
            Grid.Rows(i).Cells(11).Value = Format(lst_n.rmd1(i), "#0.000")
            Grid.Rows(i).Cells(12).Value = Format(lst_n.rmd2(i), "#0.000")
            Grid.Rows(i).Cells(13).Value = Format(lst_n.Ho(i), "#0.000")
        Next
    End Sub

    ''' <summary>
    ''' Same cells as the Goda layout except that cell 0 holds the significant wave height hy
    ''' instead of the breaking-wave switch.
    ''' </summary>
    Private Sub Set_Grid_Wave_Data_KroHro(ByVal Grid As GARDENIA_GRID)
        For i = 0 To 3
            Grid.Rows(i).Cells(0).Value = Format(lst_n.hy(i), "##0.000")
            Grid.Rows(i).Cells(1).Value = Format(lst_n.hd(i), "##0.000")
            If lst_n.sw1(i) = 1 Then
                Grid.Rows(i).Cells(2).Value = "Ｔ→Ｌ"
            Else
                Grid.Rows(i).Cells(2).Value = "直接入力"
            End If

            Grid.Rows(i).Cells(3).Value = Format(lst_n.tt(i), "##0.000")
            Grid.Rows(i).Cells(4).Value = Format(lst_n.ll(i), "##0.000")
            Grid.Rows(i).Cells(5).Value = Format(lst_n.bt(i), "##0.000")
            If lst_n.sw2(i) = 1 Then
                Grid.Rows(i).Cells(6).Value = "検討する"
            Else
                Grid.Rows(i).Cells(6).Value = "検討せず"
            End If
            If lst_n.sw3(i) = 1 Then
                Grid.Rows(i).Cells(7).Value = "考慮する"
            Else
                Grid.Rows(i).Cells(7).Value = "考慮せず"
            End If
        Next
    End Sub

    ''' <summary>
    ''' With no incidence-angle column, sw2 and sw3 sit in cells 5 and 6.
    ''' </summary>
    Private Sub Set_Grid_Wave_Data_OkiNami(ByVal Grid As GARDENIA_GRID)
        For i = 0 To 3
            Grid.Rows(i).Cells(0).Value = Format(lst_n.hy(i), "##0.000")
            Grid.Rows(i).Cells(1).Value = Format(lst_n.hd(i), "##0.000")
            If lst_n.sw1(i) = 1 Then
                Grid.Rows(i).Cells(2).Value = "Ｔ→Ｌ"
            Else
                Grid.Rows(i).Cells(2).Value = "直接入力"
            End If
            Grid.Rows(i).Cells(3).Value = Format(lst_n.tt(i), "##0.000")
            Grid.Rows(i).Cells(4).Value = Format(lst_n.ll(i), "##0.000")

            If lst_n.sw2(i) = 1 Then
                Grid.Rows(i).Cells(5).Value = "検討する"
            Else
                Grid.Rows(i).Cells(5).Value = "検討せず"
            End If

            If lst_n.sw3(i) = 1 Then
                Grid.Rows(i).Cells(6).Value = "考慮する"
            Else
                Grid.Rows(i).Cells(6).Value = "考慮せず"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the load-case list for the pile-load grid and keeps the grid tied to the right
    ''' Eltenia.gpw slot. nami_no, n_yt_sw and Cmb_wv get one element per entry. Cmb_wv maps an
    ''' entry to the first gpw index: level i gives crest i*2, trough i*2+1, seaward seismic i*2+8
    ''' and harbour-side seismic i*2+9. For example, level 1 gives 2, 3, 10 and 11.
    ''' </summary>
    Public Sub Set_Cmb_Hko_WPow(ByVal Cmb As ComboBox,
                                ByVal sw As Integer)
        Dim i, k As Integer
        Dim s_L, s_R As String
        Dim sp() As String
        Dim Cmbn(16) As String

        ReDim sp(3)
        sp(0) = "H.H.W.L  "
        sp(1) = "H.W.L    "
        sp(2) = "L.W.L    "
        sp(3) = Eltenia.kjk.wnm
        ' Pads the user-defined level name to nine Shift_JIS bytes, the width of the fixed labels.
        ' A 4-byte name runs the loop for i = 4 to 8 and gains five spaces. Names of nine bytes or
        ' more get no padding.
        For i = LenB_Mj(Eltenia.kjk.wnm) To 8
            sp(3) = sp(3) + " "
        Next


        Dim Cmb_wv_sv(Cmb_wv.Length - 1) As Integer
        Cmb_wv_sv = Cmb_wv.Clone
        k = 0
        For i = 0 To 3
            ' Ksw 1, 2, 5 or 6 gives a crest case, plus a trough case unless sw2 is 2 (検討せず).
            If Eltenia.kjk.Ksw(i) = 1 Or Eltenia.kjk.Ksw(i) = 2 Or
               Eltenia.kjk.Ksw(i) = 5 Or Eltenia.kjk.Ksw(i) = 6 Then

                ReDim Preserve nami_no(k), n_yt_sw(k), Cmb_wv(k)
                nami_no(k) = i : n_yt_sw(k) = 0 : Cmb_wv(k) = i * 2
                k = k + 1
                If Eltenia.njk.sw2(i) <> 2 Then
                    ReDim Preserve nami_no(k), n_yt_sw(k), Cmb_wv(k)
                    nami_no(k) = i : n_yt_sw(k) = 1 : Cmb_wv(k) = i * 2 + 1
                    k = k + 1
                End If
            End If
        Next

        For i = 0 To 3
            ' Seismic cases exist only for Ksw 2 or 6 and need nonzero seismic data. With ssw 2
            ' that means khData; otherwise, sw_snd 1 needs all three ksu values and sw_snd 0 needs
            ' khData.
            If (Eltenia.kjk.Ksw(i) = 2 Or Eltenia.kjk.Ksw(i) = 6) AndAlso (i <> -1 And
                (Eltenia.kjk.ssw <> 2 And ((Eltenia.snd.sw_snd = 1 And eltenia.snd.ksu(0) <> 0.0 And Eltenia.snd.ksu(1) <> 0.0 _
                     And Eltenia.snd.ksu(2) <> 0.0) Or (eltenia.snd.sw_snd = 0 And Eltenia.snd.khData <> 0.0))) Or (Eltenia.kjk.ssw = 2 And Eltenia.snd.khData <> 0.0)) Then
                ReDim Preserve nami_no(k), n_yt_sw(k), Cmb_wv(k)
                nami_no(k) = i : n_yt_sw(k) = 10 : Cmb_wv(k) = i * 2 + 8
                k = k + 1
                ReDim Preserve nami_no(k), n_yt_sw(k), Cmb_wv(k)
                nami_no(k) = i : n_yt_sw(k) = 11 : Cmb_wv(k) = i * 2 + 9
                k = k + 1
            End If
        Next

        ' Cmbn collects the entry texts for comparison; at most 8 wave and 8 seismic entries are
        ' possible, which fits its 17 slots.
        s_R = ""
        For i = 0 To k - 1
            If n_yt_sw(i) = 0 Then
                s_R = " 波の山(波圧時)"
            ElseIf n_yt_sw(i) = 1 Then
                s_R = " 波の谷(波圧時)"
            ElseIf n_yt_sw(i) = 10 Then
                s_R = " 港外側(地震時)"
            ElseIf n_yt_sw(i) = 11 Then
                s_R = " 港内側(地震時)"
            End If
            Cmbn(i) = sp(nami_no(i)) + s_R
        Next i

        chk_Flg(0) = 0


        ' A different count or any differing text marks the list for rebuilding.
        If Cmb.Items.Count <> k Then
            chk_Flg(0) = 1
        End If

        If Cmb.Items.Count > 0 And chk_Flg(0) = 0 Then
            For i = 0 To k - 1
                If Cmb.Items(i) <> Cmbn(i) Then
                    chk_Flg(0) = 1
                End If
            Next
        End If
        n_wv = k

        ' The list is rebuilt when sw is non-zero or when the entries differ from the list shown.
        ' SetTabData_Hko passes 1 and the tab switch passes 0.
        If sw <> 0 Then chk_Flg(0) = 1
        If chk_Flg(0) <> 0 Then
            Cmb.Items.Clear()
            For i = 0 To k - 1
                If n_yt_sw(i) = 0 Then
                    s_R = " 波の山(波圧時)"
                ElseIf n_yt_sw(i) = 1 Then
                    s_R = " 波の谷(波圧時)"
                ElseIf n_yt_sw(i) = 10 Then
                    s_R = " 港外側(地震時)"
                ElseIf n_yt_sw(i) = 11 Then
                    s_R = " 港内側(地震時)"
                End If
                Cmb.Items.Add(sp(nami_no(i)) + s_R)
                ' The entry text is also stored as the name of the gpw slot the entry maps to.
                Eltenia.gpw(Cmb_wv(i), 0).nms = sp(nami_no(i)) + s_R
            Next

            If Cmb_n(0) >= 0 And Cmb_n(1) >= 0 Then
                Get_Grid_WPow_Data(GridofWPow, Cmb_wv_sv(Cmb_n(0)), Cmb_n(1))
            End If
            ' Selecting an entry runs Cmb_gm0100_SelectedIndexChanged, which loads that entry's
            ' loads into the grid.
            If k > 0 Then Cmb.SelectedIndex = 0
        End If
        ' Whether rebuilt or not, the grid is then stored into the slot of the current selection.
        Cmb_n(0) = Cmb.SelectedIndex
        If Cmb_n(0) >= 0 And Cmb_n(1) >= 0 Then
            Get_Grid_WPow_Data(GridofWPow, Cmb_wv(Cmb_n(0)), Cmb_n(1))
        End If
    End Sub

    ''' <summary>
    ''' Counts the Shift_JIS byte length one character at a time, with 2 for double-byte characters
    ''' and 1 otherwise. "ABC" gives 3, and a name of three kanji gives 6. The encoding object is
    ''' created on the first call and kept.
    ''' </summary>
    Private Function LenB_Mj(ByVal mj As String) As Integer
        Static SJISEncoding As Text.Encoding =
            System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim i, j As Integer

        j = 0
        For i = 0 To mj.Length - 1  ''  8.36
            If SJISEncoding.GetByteCount(Mid(mj, i + 1, 1)) = 2 Then
                j += 2
            Else
                j += 1
            End If
        Next
        Return j
    End Function
    ''' <summary>
    ''' Reverses SetTabData_Hko: radio buttons become codes, and the visible wave grid and the
    ''' current load grid are written back before Set_Hko_WPow runs. If no method button is checked,
    ''' swa keeps its previous value.
    ''' </summary>
    Public Sub GetTabData_Hko()
        Dim i As Integer

        For i = 0 To 2
            If Opt_gm01(i).Checked = True Then
                Eltenia.njk.swa = i + 1
                Exit For
            End If
        Next

        If Opt_gm0108.Checked Then
            Eltenia.njk.kij = 1
        Else
            Eltenia.njk.kij = 2
        End If

        For i = 0 To 2
            If Opt_gm01(i + 3).Checked = True Then
                Eltenia.njk.swb = i + 1
                Exit For
            End If
        Next

        For i = 0 To 1
            If Opt_gm01(i + 6).Checked = True Then
                Eltenia.njk.yat = i
            End If
        Next

        If Opt_gm0110.Checked Then
            Eltenia.njk.sw_dosuiH = 0
        Else
            Eltenia.njk.sw_dosuiH = 1
        End If

        If Eltenia.njk.swa > 0 Then
            ' Only the grid of the checked method is read; the other two grids' cells are not
            ' stored.
            Get_Grid_Wave_Data(GridofWv(Eltenia.njk.swa - 1), Eltenia.njk.swa - 1)
        End If
        If Cmb_n(0) >= 0 And Cmb_n(1) >= 0 Then
            Get_Grid_WPow_Data(GridofWPow, Cmb_wv(Cmb_n(0)), Cmb_n(1))
        End If

        Set_Hko_WPow(1)
    End Sub

    ''' <summary>
    ''' EndEdit commits the cell being edited so its value is read. The lst_n arrays, including rows
    ''' the layout did not touch, then replace the arrays in Eltenia.njk.
    ''' </summary>
    Private Sub Get_Grid_Wave_Data(ByVal Grid As GARDENIA_GRID, ByVal Index As Integer)
        Grid.EndEdit()
        Select Case Index
            Case 0
                Get_Grid_Wave_Data_Goda(Grid)
            Case 1
                Get_Grid_Wave_Data_KroHro(Grid)
            Case 2
                Get_Grid_Wave_Data_OkiNami(Grid)
        End Select

        eltenia.njk.sw1 = lst_n.sw1.Clone
        eltenia.njk.sw2 = lst_n.sw2.Clone
        eltenia.njk.sw3 = lst_n.sw3.Clone
        eltenia.njk.sw4 = lst_n.sw4.Clone
        eltenia.njk.hy = lst_n.hy.Clone
        eltenia.njk.hd = lst_n.hd.Clone
        eltenia.njk.ll = lst_n.ll.Clone
        eltenia.njk.tt = lst_n.tt.Clone
        eltenia.njk.bt = lst_n.bt.Clone
        eltenia.njk.hb = lst_n.hb.Clone
        eltenia.njk.ram0 = lst_n.rmd0.Clone
        eltenia.njk.ram12_sw = lst_n.rmd12_sw.Clone
        eltenia.njk.ram1 = lst_n.rmd1.Clone
        eltenia.njk.ram2 = lst_n.rmd2.Clone
        eltenia.njk.Ho = lst_n.Ho.Clone

    End Sub


    ''' <summary>
    ''' Any cell that does not exactly equal the first-meaning text, blank included, becomes code 2.
    ''' Val reads the leading number, so an empty or non-numeric cell gives 0 and "1.5abc" gives
    ''' 1.5.
    ''' </summary>
    Private Sub Get_Grid_Wave_Data_Goda(ByVal Grid As GARDENIA_GRID)
        For i = 0 To 3
            If Grid.Rows(i).Cells(0).Value = "受けず" Then
                lst_n.sw4(i) = 1
            Else
                lst_n.sw4(i) = 2
            End If
            lst_n.hd(i) = Val(Grid.Rows(i).Cells(1).Value)
            If Grid.Rows(i).Cells(2).Value = "Ｔ→Ｌ" Then
                lst_n.sw1(i) = 1
            Else
                lst_n.sw1(i) = 2
            End If
            lst_n.tt(i) = Val(Grid.Rows(i).Cells(3).Value)
            lst_n.ll(i) = Val(Grid.Rows(i).Cells(4).Value)
            lst_n.bt(i) = Val(Grid.Rows(i).Cells(5).Value)
            If Grid.Rows(i).Cells(6).Value = "検討する" Then
                lst_n.sw2(i) = 1
            Else
                lst_n.sw2(i) = 2
            End If
            If Grid.Rows(i).Cells(7).Value = "考慮する" Then
                lst_n.sw3(i) = 1
            Else
                lst_n.sw3(i) = 2
            End If
            lst_n.hb(i) = Val(Grid.Rows(i).Cells(8).Value)
            lst_n.rmd0(i) = Val(Grid.Rows(i).Cells(9).Value)
            If Grid.Rows(i).Cells(10).Value = "入力値" Then
                lst_n.rmd12_sw(i) = 0
            ElseIf Grid.Rows(i).Cells(10).Value = "計算値(通常)" Then
                lst_n.rmd12_sw(i) = 1
            Else
                lst_n.rmd12_sw(i) = 2
            End If
            lst_n.rmd1(i) = Val(Grid.Rows(i).Cells(11).Value)
            lst_n.rmd2(i) = Val(Grid.Rows(i).Cells(12).Value)
            lst_n.Ho(i) = Val(Grid.Rows(i).Cells(13).Value)
        Next
    End Sub

    ''' <summary>
    ''' Reads hy from cell 0; sw4 and the columns from hb to Ho stay as cloned in lst_n.
    ''' </summary>
    Private Sub Get_Grid_Wave_Data_KroHro(ByVal Grid As GARDENIA_GRID)
        For i = 0 To 3
            lst_n.hy(i) = Val(Grid.Rows(i).Cells(0).Value)
            lst_n.hd(i) = Val(Grid.Rows(i).Cells(1).Value)
            If Grid.Rows(i).Cells(2).Value = "Ｔ→Ｌ" Then
                lst_n.sw1(i) = 1
            Else
                lst_n.sw1(i) = 2
            End If
            lst_n.tt(i) = Val(Grid.Rows(i).Cells(3).Value)
            lst_n.ll(i) = Val(Grid.Rows(i).Cells(4).Value)
            lst_n.bt(i) = Val(Grid.Rows(i).Cells(5).Value)
            If Grid.Rows(i).Cells(6).Value = "検討する" Then
                lst_n.sw2(i) = 1
            Else
                lst_n.sw2(i) = 2
            End If
            If Grid.Rows(i).Cells(7).Value = "考慮する" Then
                lst_n.sw3(i) = 1
            Else
                lst_n.sw3(i) = 2
            End If
        Next
    End Sub

    ''' <summary>
    ''' Along-wave layout: bt is not read, and sw2 and sw3 come from cells 5 and 6.
    ''' </summary>
    Private Sub Get_Grid_Wave_Data_OkiNami(ByVal Grid As GARDENIA_GRID)
        For i = 0 To 3
            lst_n.hy(i) = Val(Grid.Rows(i).Cells(0).Value)
            lst_n.hd(i) = Val(Grid.Rows(i).Cells(1).Value)
            If Grid.Rows(i).Cells(2).Value = "Ｔ→Ｌ" Then
                lst_n.sw1(i) = 1
            Else
                lst_n.sw1(i) = 2
            End If
            lst_n.tt(i) = Val(Grid.Rows(i).Cells(3).Value)
            lst_n.ll(i) = Val(Grid.Rows(i).Cells(4).Value)
            If Grid.Rows(i).Cells(5).Value = "検討する" Then
                lst_n.sw2(i) = 1
            Else
                lst_n.sw2(i) = 2
            End If
            If Grid.Rows(i).Cells(6).Value = "考慮する" Then
                lst_n.sw3(i) = 1
            Else
                lst_n.sw3(i) = 2
            End If
        Next
    End Sub

    ''' <summary>
    ''' Counts the data rows as the leading run of rows with at least one cell not equal to an empty
    ''' string, then copies that many rows into Kju. For example, with rows 0 to 2 filled, row 3
    ''' blank and row 4 filled, ns becomes 3 and row 4 is ignored.
    ''' </summary>
    Private Sub Get_Grid_WPow_Data(ByVal Grid As GARDENIA_GRID,
                                   ByVal m As Integer,
                                   ByVal n As Integer)
        Grid.EndEdit()
        Dim i As Integer

        Dim j, k, l As Integer
        k = 0
        For i = 0 To Grid.Rows.Count - 1
            l = 0
            For j = 0 To Grid.Columns.Count - 1
                If Grid.Rows(i).Cells(j).Value <> "" Then
                    l = l + 1
                End If
            Next
            If l = 0 Then Exit For
            k = k + 1
        Next


        If k <> Eltenia.gpw(m, n).Kju.ns Then
            Eltenia.gpw(m, n).Kju.ns = k
        End If
        For i = 0 To Eltenia.gpw(m, n).Kju.ns - 1
            Eltenia.gpw(m, n).Kju.ci(i) = Val(Grid.Rows(i).Cells(0).Value)
            Eltenia.gpw(m, n).Kju.Qi(i) = Val(Grid.Rows(i).Cells(1).Value)
            Eltenia.gpw(m, n).Kju.cj(i) = Val(Grid.Rows(i).Cells(2).Value)
            Eltenia.gpw(m, n).Kju.Qj(i) = Val(Grid.Rows(i).Cells(3).Value)

        Next i
    End Sub

    ''' <summary>
    ''' Writes the allowed position range, or a missing-soil message, to Lbl_gm0100. The lower bound
    ''' is lv(0), or lv(1) for a pile row other than the first. The upper bound is lv(2) or lv(1)
    ''' when khat_sw is 0, and the first hh of the selected pile's soil data otherwise. The only
    ''' shown caller passes Cmb_n(1), so Index and Cmb_n(1) name the same pile.
    ''' </summary>
    Private Sub Set_Lbl_Hko(ByVal Index As Integer)
        If Index = 0 Then
            If Eltenia.kjk.bsw = 0 Then
                If Eltenia.kjk.sw_Cwl = 0 Then
                    If Eltenia.kjk.khat_sw = 0 Then
                        Lbl_gm0100.Text = Format(Eltenia.kjk.lv(0), "#0.000") & " m ～ " & Format(Eltenia.kjk.lv(2), "#0.000") & " m の範囲内で設定して下さい"
                    ElseIf Eltenia.jib(Index).ns > 0 Then
                        Lbl_gm0100.Text = Format(Eltenia.kjk.lv(0), "#0.000") & " m ～ " & Format(Eltenia.jib(Cmb_n(1)).hh(0), "#0.000") & " m の範囲内で設定して下さい"
                    Else
                        Lbl_gm0100.Text = CStr(Index + 1) & "列目の杭の土質条件が設定されていません"
                    End If
                Else
                    If Eltenia.kjk.khat_sw = 0 Then
                        Lbl_gm0100.Text = Format(Eltenia.kjk.lv(0), "#0.000") & " m ～ " & Format(Eltenia.kjk.lv(1), "#0.000") & " m の範囲内で設定して下さい"
                    ElseIf Eltenia.jib(Index).ns > 0 Then
                        Lbl_gm0100.Text = Format(Eltenia.kjk.lv(0), "#0.000") & " m ～ " & Format(Eltenia.jib(Cmb_n(1)).hh(0), "#0.000") & " m の範囲内で設定して下さい"
                    Else
                        Lbl_gm0100.Text = CStr(Index + 1) & "列目の杭の土質条件が設定されていません"
                    End If
                End If
            Else
                If Eltenia.jib(Index).ns > 0 Then
                    Lbl_gm0100.Text = Format(eltenia.kjk.lv(0), "#0.000") & " m ～ " & Format(Eltenia.jib(Cmb_n(1)).hh(0), "#0.000") & " m の範囲内で設定して下さい"
                Else
                    Lbl_gm0100.Text = "矢板の土質条件が設定されていません"
                End If
            End If
        Else
            If Eltenia.jib(Index).ns > 0 Then
                Lbl_gm0100.Text = Format(Eltenia.kjk.lv(1), "#0.000") & " m ～ " & Format(Eltenia.jib(Cmb_n(1)).hh(0), "#0.000") & " m の範囲内で設定して下さい"
            Else
                Lbl_gm0100.Text = CStr(Index + 1) & "列目の杭の土質条件が設定されていません"
            End If
        End If
    End Sub
    Private Sub Opt_gm0100_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0101.CheckedChanged, Opt_gm0100.CheckedChanged, Opt_gm0102.CheckedChanged
        Dim ar As RadioButton
        Dim ix, i As Integer
        ar = sender
        ' Characters 9 and 10 of the name give the method, so Opt_gm0101 gives 1.
        ix = Val(Mid(ar.Name, 9, 2))       '' 0:合田,1:黒田・広井,2:沿い波
        If ar.Checked = True Then
            nsw = ix
        End If

        ' This runs for the button being unchecked as well as the one being checked, so the enable
        ' state follows whichever button is checked at that moment.
        If Eltenia.kjk.bsw = 0 Then
            Gpb_gm0101.Enabled = Opt_gm01(1).Checked    '' 広・黒式

            Opt_gm01(3).Enabled = Opt_gm01(1).Checked
            Opt_gm01(4).Enabled = Opt_gm01(1).Checked

            Opt_gm01(5).Enabled = True

        Else
            Gpb_gm0101.Enabled = True

            Opt_gm01(3).Enabled = True
            Opt_gm01(4).Enabled = Opt_gm01(1).Checked

            Opt_gm01(5).Enabled = True
        End If

        If ELTENIA_SW(2) = 0 Then
            ' With ELTENIA_SW(2) at 0, the 港湾/漁港 choice is offered only for 黒田/広井 and 沿い波.
            Gpb_gm0105.Enabled = Opt_gm01(1).Checked Or Opt_gm01(2).Checked
        Else
            Gpb_gm0105.Enabled = True
        End If

        ' With bsw 0, psw becomes 1 only for Kuroda/Hiroi with Opt_gm01(4) or Opt_gm01(5) checked;
        ' every other case gives 0.
        If Eltenia.kjk.bsw = 0 Then
            If Not (Opt_gm01(1).Checked) Then
                psw = 0
            ElseIf Opt_gm01(3).Checked Then
                psw = 0     ''  0; 仮想海底面, 1:マウンドの天端まで, 1:マウンドを考慮して水深dまで作用 , 3:マウンドの水深hまで作用

            Else
                psw = 1
            End If
        End If

        ' The newly shown grid is filled from Eltenia.njk, so it shows the stored values rather
        ' than what was typed into the grid being hidden.
        If ar.Checked Then
            For i = 0 To GridofWv.Length - 1
                If i = ix Then
                    GridofWv(i).Visible = True
                    Set_Grid_Wave_Data(GridofWv(i), i)
                Else
                    GridofWv(i).Visible = False
                End If
            Next
        End If

        ' The frmTabGnk group is enabled only for the Goda method.
        If nsw = 0 Then
            frmTabGnk.Gpb_gm1054.Enabled = True
        Else
            frmTabGnk.Gpb_gm1054.Enabled = False
        End If

        If Eltenia.kjk.bsw = 0 And nsw = 0 Then
            Gpb_gm0106.Enabled = True
        Else
            Gpb_gm0106.Enabled = False
        End If

        Dsp_GmnPic.Draw_nami(frmMain.Pic_bm(1), frmMain.Pic_gm(1), nsw, psw, Eltenia.kjk.k_n, Eltenia.kjk.bsw + Eltenia.kjk.sw_Cwl)


    End Sub

    Private Sub Opt_gm0108_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0108.CheckedChanged, Opt_gm0109.CheckedChanged  '' 港湾方式 / 漁港方式
        Dim i As Integer
        Dim recalc0, recalc1 As Boolean   ''Graph 計算を行う場合のSW
        Dim clmn As Integer

        recalc0 = False : recalc1 = False
        If (recalc0 And recalc1) Then Exit Sub
        ' Nothing in the grids changes when ELTENIA_SW(2) is 0.
        If ELTENIA_SW(2) = 0 Then Exit Sub
        ' Checking Opt_gm0108 sets the Goda grid's λ method to 入力値 and λ1 and λ2 to 1.000;
        ' checking Opt_gm0109 resets only λ1 and λ2. The notice appears only with Goda chosen and
        ' rmdMsgSw 1.
        If sender Is Opt_gm0108 And recalc0 = False Then
            If Opt_gm0108.Checked Then
                For i = 0 To 3
                    GridofWv(0).Rows(i).Cells(10).Value = "入力値"
                    GridofWv(0).Rows(i).Cells(11).Value = Format(1.0, "##0.000")   '' 広／黒単独 λ1
                    GridofWv(0).Rows(i).Cells(12).Value = Format(1.0, "##0.000")   '' 広／黒単独 λ2

                Next i
                GridofWv(0).Set_GridofCellEditData()
                If Opt_gm0100.Checked = True And rmdMsgSw = 1 Then   ''合田の場合のみメッセージ表示
                    MessageBox.Show("波圧の補正係数は初期化されました。(λ1 = 1.000, λ2 = 1.000,)",
                                     "注意")
                End If
            End If
            recalc0 = True
        ElseIf sender Is Opt_gm0109 And recalc1 = False Then
            If Opt_gm0109.Checked Then
                For i = 0 To 3
                    GridofWv(0).Rows(i).Cells(11).Value = Format(1.0, "##0.000")   '' 広／黒単独 λ1
                    GridofWv(0).Rows(i).Cells(12).Value = Format(1.0, "##0.000")   '' 広／黒単独 λ2
                Next i
                GridofWv(0).Set_GridofCellEditData()
                If Opt_gm0100.Checked = True And rmdMsgSw = 1 Then   ''合田の場合のみメッセージ表示
                    MessageBox.Show("波圧の補正係数は初期化されました。(λ1 = 1.000, λ2 = 1.000,)",
                                     "注意")
                End If
            End If
            recalc1 = True
        End If


        ' The same column pairing as Set_Wave_Visible, with Opt_gm0108 in the role of kij_hHk
        ' True.
        If Opt_gm0108.Checked = True Then
            clmn = 13
        Else
            clmn = 11
        End If
        Set_Grid_Wave_Visible(GridofWv(0), 0, Opt_gm0108.Checked, clmn)    '' 検討条件
        Set_Grid_Wave_Visible(GridofWv(0), 9, Opt_gm0109.Checked, clmn)    '' 広/黒合成入力値
        Set_Grid_Wave_Visible(GridofWv(0), 10, Opt_gm0109.Checked, clmn)   '' 丸め処理
        Set_Grid_Wave_Visible(GridofWv(0), 13, Opt_gm0109.Checked, clmn)   '' 広／黒単独入力値

        clmn = frmTabGnk.GridofWsg(0).ColumnCount
        Set_Grid_Wave_Visible(frmTabGnk.GridofWsg(0), 0, Opt_gm0108.Checked, clmn) ''  地震・耐震用
        Set_Grid_Wave_Visible(frmTabGnk.GridofWsg(0), 7, Opt_gm0109.Checked, clmn)   '' 抗土圧 (港湾) 

        clmn = frmTabGnk.GridofWhg(0).ColumnCount
        Set_Grid_Wave_Visible(frmTabGnk.GridofWhg(0), 1, Opt_gm0108.Checked, clmn) ''  地震・重量
        Set_Grid_Wave_Visible(frmTabGnk.GridofWhg(0), 7, Opt_gm0109.Checked, clmn)   '' 抗土圧 (港湾) 

    End Sub

    Private Sub Tab_C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab_C001.SelectedIndexChanged
        Dim tc As TabControl
        Dim i As Integer
        tc = sender
        For i = 0 To 2
            If Opt_gm01(i).Checked Then
                Eltenia.njk.swa = i + 1
                Exit For
            End If
        Next

        ' Tab index 1 holds the pile-load combo and grid.
        If tc.SelectedIndex = 1 Then
            ' The wave grid is saved first because the combo list built next reads Eltenia.njk.sw2 to
            ' decide which trough entries exist.
            If Eltenia.njk.swa > 0 Then
                Get_Grid_Wave_Data(GridofWv(Eltenia.njk.swa - 1), Eltenia.njk.swa - 1)
            End If
            ' Passing 0 rebuilds the list only if its entries changed.
            Set_Cmb_Hko_WPow(Cmb_gm0100, 0)
        End If
    End Sub

    Private Sub Cmb_gm0100_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0100.SelectedIndexChanged, Cmb_gm0101.SelectedIndexChanged
        Dim ar As ComboBox
        Dim ix As Integer
        ar = sender

        If ar.Name = "Cmb_gm0100" Then
            ix = 0
        Else
            ix = 1
        End If
        ' The grid still holds the loads of the previous selection. They are saved under the old
        ' Cmb_n before it is overwritten, but only if that index still exists in the list. Moving
        ' combo 0 from 2 to 3 saves into gpw(Cmb_wv(2), Cmb_n(1)) and then loads from
        ' gpw(Cmb_wv(3), Cmb_n(1)).
        If Cmb_n(ix) <= ar.Items.Count - 1 Then
            If Cmb_n(ix) >= 0 Then
                If Cmb_n(0) >= 0 And Cmb_n(1) >= 0 Then
                    Get_Grid_WPow_Data(GridofWPow, Cmb_wv(Cmb_n(0)), Cmb_n(1))
                End If
            End If
        End If
        chk_Flg(ix) = 0
        Cmb_n(ix) = ar.SelectedIndex

        If Cmb_n(0) >= 0 And Cmb_n(1) >= 0 Then
            Set_Grid_WPow_Data(GridofWPow, Cmb_wv(Cmb_n(0)), Cmb_n(1))
            Dsp_GmnPic.Draw_Kui_Tkj(frmMain.Pic_bm(2), frmMain.Pic_gm(2), GridofWPow, Cmb_wv(Cmb_n(0)), Cmb_n(1))
            Set_Lbl_Hko(Cmb_n(1))
        End If
    End Sub

    ''' <summary>
    ''' Fills the first Kju.ns rows with three-decimal values and row numbers and blanks the rest,
    ''' so the blank row that follows the data ends the count in Get_Grid_WPow_Data.
    ''' </summary>
    Private Sub Set_Grid_WPow_Data(ByVal Grid As GARDENIA_GRID,
                                   ByVal m As Integer,
                                   ByVal n As Integer)
        Dim i, j As Integer
        ''
        For i = 0 To eltenia.gpw(m, n).Kju.ns - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)  '' 行番号
            Grid.Rows(i).Cells(0).Value = Format(eltenia.gpw(m, n).Kju.ci(i), "##0.000")
            Grid.Rows(i).Cells(1).Value = Format(eltenia.gpw(m, n).Kju.Qi(i), "##0.000")
            Grid.Rows(i).Cells(2).Value = Format(Eltenia.gpw(m, n).Kju.cj(i), "##0.000")
            Grid.Rows(i).Cells(3).Value = Format(Eltenia.gpw(m, n).Kju.Qj(i), "##0.000")
        Next
        For i = Eltenia.gpw(m, n).Kju.ns To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""  '' 行番号
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next
    End Sub

    Private Sub Opt_gm0103_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0103.CheckedChanged, Opt_gm0104.CheckedChanged, Opt_gm0105.CheckedChanged
        Dim ar As RadioButton
        Dim ix As Integer
        ar = sender
        ' Characters 9 onward minus 3 give the range: Opt_gm0103 gives 0, Opt_gm0104 gives 1 and
        ' Opt_gm0105 gives 2.
        ix = Val(Mid(ar.Name, 9)) - 3
        If ar.Checked = True Then
            psw = ix
        End If
        If Eltenia.kjk.bsw = 0 Then
            If Not (Opt_gm01(1).Checked) Then
                psw = 0     ''  0; 仮想海底面, 1:マウンドの天端まで, 1:マウンドを考慮して水深dまで作用 , 3:マウンドの水深hまで作用

            End If
        End If
        Dsp_GmnPic.Draw_nami(frmMain.Pic_bm(1), frmMain.Pic_gm(1), nsw, psw, Eltenia.kjk.k_n, Eltenia.kjk.bsw + Eltenia.kjk.sw_Cwl)

    End Sub

    ''' <summary>
    ''' The picture is drawn from the grid cells, so it follows edits before they are stored in gpw.
    ''' </summary>
    Private Sub GridofWPow_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofWPow.CellEndEdit
        If Cmb_n(0) >= 0 And Cmb_n(1) >= 0 Then
            Dsp_GmnPic.Draw_Kui_Tkj(frmMain.Pic_bm(2), frmMain.Pic_gm(2), GridofWPow, Cmb_wv(Cmb_n(0)), Cmb_n(1))
        End If
    End Sub

    Private Sub GridofWPow_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridofWPow.CellValueChanged
        If Cmb_n(0) >= 0 And Cmb_n(1) >= 0 Then
            Dsp_GmnPic.Draw_Kui_Tkj(frmMain.Pic_bm(2), frmMain.Pic_gm(2), GridofWPow, Cmb_wv(Cmb_n(0)), Cmb_n(1))
        End If
    End Sub


    Private Sub Cmb_gm0101_Leave(sender As Object, e As EventArgs) Handles Cmb_gm0101.Leave
        If Cmb_n(0) >= 0 And Cmb_n(1) >= 0 Then
            ' Redraws with -1 in place of the pile index after focus leaves the pile combo.
            Dsp_GmnPic.Draw_Kui_Tkj(frmMain.Pic_bm(2), frmMain.Pic_gm(2), GridofWPow, Cmb_wv(Cmb_n(0)), -1)
        End If

    End Sub
    Private Sub Btn_gm0100_Click(sender As Object, e As EventArgs) Handles Btn_gm0100.Click, Btn_gm0101.Click, Btn_gm0102.Click, Btn_gm0103.Click, Btn_gm0105.Click, Btn_gm0106.Click
        ''Cmb_gm01(4) Btn_gm01(x)が押された場合コンボボックスSeletedindexの操作の設定
        Dim ar As Button
        Dim s As Integer
        Dim ix, iy As Integer
        Dim n As Integer
        ar = sender
        ' The button number splits into a combo (ix = s \ 4) and an action (iy = s Mod 4):
        ' Btn_gm0102 moves combo 0 one step forward, and Btn_gm0105 moves combo 1 one step back.
        ' Setting SelectedIndex runs Cmb_gm0100_SelectedIndexChanged, which saves and reloads the
        ' grid.
        s = Val(Mid(ar.Name, 9))
        iy = s Mod 4                  '' 0; <<, 1; <, 2; >, 3; >>
        ix = (s - iy) / 4

        n = Cmb_gm01(ix).SelectedIndex
        Select Case iy
            Case 0
                n = 0
            Case 1
                n = n - 1
                If n < 0 Then n = 0
            Case 2
                n = n + 1
                If n > Cmb_gm01(ix).Items.Count - 1 Then n = Cmb_gm01(ix).Items.Count - 1

            Case 3
                n = Cmb_gm01(ix).Items.Count - 1
        End Select
        Cmb_gm01(ix).SelectedIndex = n
    End Sub

    Private Sub Opt_gm0000_Enter(sender As Object, e As EventArgs) Handles Opt_gm0101.Enter, Opt_gm0102.Enter, Opt_gm0103.Enter,
Opt_gm0104.Enter, Opt_gm0105.Enter, Opt_gm0106.Enter, Opt_gm0107.Enter, Opt_gm0100.Enter
        Dim ar As RadioButton
        Dim l, k As Integer

        ar = sender
        ' Characters 7-8 and 9-10 of the name give the two message indexes; Opt_gm0103 gives 1 and
        ' 3.
        l = Val(Mid(ar.Name, 7, 2))
        k = Val(Mid(ar.Name, 9, 2))
        frmMain.tssl1.Text = Msg_Lst.Disp_Msg(sender, l, k)
    End Sub


    Private Sub Gpb_gm0000_Enter(sender As Object, e As EventArgs) Handles Gpb_gm0100.Enter, Gpb_gm0104.Enter
        Dim ar As GroupBox
        Dim l, k As Integer
        ar = sender
        l = Val(Mid(ar.Name, 7, 2))
        k = Val(Mid(ar.Name, 9, 2))
        frmMain.tssl1.Text = Msg_Lst.Disp_Msg(sender, l, k)
    End Sub


    Private Sub Bt_Help000_Click(sender As Object, e As EventArgs) Handles Bt_Help010.Click, Bt_Help011.Click
        Dim ar As Button
        Dim l, k As Integer

        ar = sender
        ' For Bt_Help010 and Bt_Help011, l is 1 and k is 0 or 1; they select the help name passed
        ' to the help program.
        l = Val(Mid(ar.Name, 8, 2))
        k = Val(Mid(ar.Name, 10, 1))
        System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(l, k))
    End Sub


    Private Sub Gpb_gm0105_Enter(sender As Object, e As EventArgs) Handles Gpb_gm0105.Enter

    End Sub

End Class
