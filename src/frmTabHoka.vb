' Binds the "other external force" tab to Eltenia.gai: two load-distribution grids (index 0 =
' back, 1 = front) of 8 rows each, plus per-row checkboxes and row-clear buttons. Set_Control_Gyk
' must run first, because it fills the control arrays that every other method indexes.
' SetTabData_Gyk then copies gai into the grids and checkboxes, and GetTabData_Gyk writes the
' edits back. The checkbox and button handlers find the side and row from the control's name. A
' hidden grid column 5 holds "0"/"1" per row, and Set_GridofCellEditData reads it to decide
' whether the row can be edited.
Imports System.Windows.Forms
Imports VELNONIA.Dsp_GmnPic
Imports VELNONIA.FILE_IO
Imports VELNONIA.Include

Partial Public Class frmTabHoka
    '=== 【他外力】の各タブのコントロール ==========================================
    Dim GridofGpow() As AEC_GRID            '分布のグリッド
    ''' <summary>
    ''' Indexed (side, category 0–3, 0/1); each category owns two grid rows, so box (i, j, k)
    ''' belongs to row j*2+k.
    ''' </summary>
    Dim Chk_gm07(,,) As CheckBox
    ''' <summary>
    ''' Indexed (side, grid row 0–7): one clear button per row.
    ''' </summary>
    Dim Btn_gm07(,) As Button

    '===================================================================
    '　処理内容：他外力のコントロールを設定
    '===================================================================
    Public Sub Set_Control_Gyk()
        ReDim GridofGpow(1)												'GridPOW				（添え字：0=背面,1=前面）
        GridofGpow(0) = GridofGPow0
        GridofGpow(1) = GridofGPow1
        For i As Integer = 0 To 1
            Set_Grid_GPow(GridofGpow(i))								'グリッドの表示設定
        Next
        ReDim Chk_gm07(1, 3, 1)
        Chk_gm07(0, 0, 0) = Chk_gm0700        'CheckBox[0:背面 1:前面, 0~3, 0:山 1:谷(浮上) or 0:山 1:谷(摩擦)]
        Chk_gm07(0, 0, 1) = Chk_gm0701
        Chk_gm07(0, 1, 0) = Chk_gm0702
        Chk_gm07(0, 1, 1) = Chk_gm0703
        Chk_gm07(0, 2, 0) = Chk_gm0704
        Chk_gm07(0, 2, 1) = Chk_gm0705
        Chk_gm07(0, 3, 0) = Chk_gm0706
        Chk_gm07(0, 3, 1) = Chk_gm0707

        Chk_gm07(1, 0, 0) = Chk_gm0720
        Chk_gm07(1, 0, 1) = Chk_gm0721
        Chk_gm07(1, 1, 0) = Chk_gm0722
        Chk_gm07(1, 1, 1) = Chk_gm0723
        Chk_gm07(1, 2, 0) = Chk_gm0724
        Chk_gm07(1, 2, 1) = Chk_gm0725
        Chk_gm07(1, 3, 0) = Chk_gm0726
        Chk_gm07(1, 3, 1) = Chk_gm0727
        ' These four boxes are kept out of Chk_gm07 and are not in the CheckedChanged handler
        ' list, so they are only hidden.
        Chk_gm0710.Visible = False
        Chk_gm0711.Visible = False
        Chk_gm0730.Visible = False
        Chk_gm0731.Visible = False
        ReDim Btn_gm07(1, 7)
        Btn_gm07(0, 0) = Btn_gm0700
        Btn_gm07(0, 1) = Btn_gm0701
        Btn_gm07(0, 2) = Btn_gm0702
        Btn_gm07(0, 3) = Btn_gm0703
        Btn_gm07(0, 4) = Btn_gm0704
        Btn_gm07(0, 5) = Btn_gm0705
        Btn_gm07(0, 6) = Btn_gm0706
        Btn_gm07(0, 7) = Btn_gm0707
        Btn_gm07(1, 0) = Btn_gm0710
        Btn_gm07(1, 1) = Btn_gm0711
        Btn_gm07(1, 2) = Btn_gm0712
        Btn_gm07(1, 3) = Btn_gm0713
        Btn_gm07(1, 4) = Btn_gm0714
        Btn_gm07(1, 5) = Btn_gm0715
        Btn_gm07(1, 6) = Btn_gm0716
        Btn_gm07(1, 7) = Btn_gm0717

        'チェックボックス初期設定
        For i As Integer = 0 To 1                             '0:背面 1:前面
            For j As Integer = 0 To 3                         '0:変動 1:水中(剛体) 2:浮上 3:まさつ(剛体)
                For k As Integer = 0 To 1                     '0:山 1:谷 or 0:海側 1:陸側
                    ' Setting True then False raises CheckedChanged even for a box that was
                    ' already unchecked, so the handler runs for every box, disabling its button
                    ' and marking its row "0".
                    Chk_gm07(i, j, k).Checked = True
                    Chk_gm07(i, j, k).Checked = False
                Next
            Next
        Next

        Pnl_dm0700.Visible = False
        Pnl_dm0701.Visible = False

    End Sub

    '===================================================================
    '　処理内容：分布(波圧)のグリッドの表示設定
    '　　8行（潮位×波の山/谷）× 6列（名称, 鉛直力の作用位置・作用力, 水平力の作用位置・作用力,
    '　　隠し列5 = 行の使用 "0"/"1"）。見出しは Panel62 のラベル（グリッドの外）
    '===================================================================
    Private Sub Set_Grid_GPow(ByVal Grid As AEC_GRID)
        Grid.AEC_LineMenuFlag = True                  '行の挿入・削除メニューなし
        ' 列幅・行高は外のラベルの升目に合わせる：デザイナの大きさ 590×177 = (133 + 4×114 + 1)×(8×22 + 1)
        ' を、フォントによる拡大（AutoScale）後の大きさに比例させる
        Dim sx As Double = Grid.Width / 590, sy As Double = Grid.Height / 177
        ' The designer size is 133 + 4×114 + 1 = 590 wide and 8×22 + 1 = 177 high. If AutoScale
        ' grows the grid to 737.5×221.25, sx = sy = 1.25 and CInt gives widths 166 and 142 (142.5
        ' rounds to even) and row height 28 (27.5 rounds to even).
        Set_Grid_Cols(Grid, {"名称", "鉛直力 作用位置(m)", "鉛直力 作用力(kN/m)", "水平力 作用位置(m)", "水平力 作用力(kN/m)", ""},
                      {CInt(133 * sx), CInt(114 * sx)}, {"", "##0.000", "##0.000", "##0.000", "##0.000", ""}, 8, CInt(22 * sy))
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersVisible = False
        Grid.BorderStyle = BorderStyle.None
        ' Column 5 holds the row-use flag that Set_GridofCellEditData reads; it stays in the grid
        ' but out of sight.
        Grid.Columns(5).Visible = False
        For i As Integer = 0 To 4
            Grid.Set_CellTVal(i, 5, "0")              '使わない行は入力不可
        Next
    End Sub

    '===================================================================
    '　処理内容：表示データを表示タブにセット
    '===================================================================
    Public Sub SetTabData_Gyk()
        Dim ERR_No As Integer
        Dim i As Integer, j As Integer, k As Integer

        frmMain.tssl1.Text = ""
        frmMain.tssl2.Text = ""

        'チェックボックス初期設定
        For i = 0 To 1                             '0:背面 1:前面
            For j = 0 To 3                         '0:変動 1:水中(剛体) 2:浮上 3:まさつ(剛体)
                For k = 0 To 1                     '0:山 1:谷 or 0:海側 1:陸側
                    Chk_gm07(i, j, k).Enabled = True
                Next
            Next
        Next
        ' Only the second tab's caption depends on kjk.ssw; the first is the same in both
        ' branches.
        If Eltenia.kjk.ssw = 2 Then
            Tab_P060.Text = "波圧作用時"
            Tab_P061.Text = "レベル1地震動"
        Else
            Tab_P060.Text = "波圧作用時"
            Tab_P061.Text = "   地震時    "
        End If

        '=== (変動波浪)ディレクトリーとファイルの検索 =============================	
        Call Set_Hko_WPow(1)
        'チェックボックス初期設定
        For i = 0 To 1                             '0:背面 1:前面
            For j = 0 To 3                         '0:変動 1:水中(剛体) 2:浮上 3:まさつ(剛体)
                k = 0                                 '0:山 1:谷 or 0:海側 1:陸側
                ' Row j*2+k takes its use flag from gai(i).sw(j, k); for j = 2, k = 1 that is row
                ' 5. A zero flag also disables the matching checkbox.
                If Eltenia.gai(i).sw(j, k) = 0 Then
                    Chk_gm07(i, j, k).Enabled = False
                    GridofGpow(i).Rows(j * 2 + k).Cells(5).Value = "0"
                Else
                    Chk_gm07(i, j, k).Enabled = True
                    GridofGpow(i).Rows(j * 2 + k).Cells(5).Value = "1"
                End If
                k = 1                                 '0:山 1:谷 or 0:海側 1:陸側
                If Eltenia.gai(i).sw(j, k) = 0 Then
                    Chk_gm07(i, j, k).Enabled = False
                    GridofGpow(i).Rows(j * 2 + k).Cells(5).Value = "0"
                Else
                    Chk_gm07(i, j, k).Enabled = True
                    GridofGpow(i).Rows(j * 2 + k).Cells(5).Value = "1"
                End If
            Next
            ' Applies the column 5 flags just written to the grid's editability.
            GridofGpow(i).Set_GridofCellEditData()
        Next

        'チェックボックス初期設定
        For i = 0 To 1                             '0:背面 1:前面
            For j = 0 To 3                         '0:変動 1:水中(剛体) 2:浮上 3:まさつ(剛体)
                For k = 0 To 1                     '0:山 1:谷 or 0:海側 1:陸側
                    ' This reset sets every row back to "0" through the handler, overriding the
                    ' sw-based flags above. The Checked assignments in Set_Grid_GPow_Data then
                    ' turn on only the rows whose boxes are set.
                    Chk_gm07(i, j, k).Checked = True
                    Chk_gm07(i, j, k).Checked = False
                Next
            Next
        Next

        '-- 模式図・背面図・前面図 --
        For i = 0 To 1
            ' Picture boxes 8 and 9 serve the back and front sides.
            Draw_Gryk(frmMain.Pic_bm(i + 8), frmMain.Pic_gm(i + 8), i, Eltenia.kjk.k_n, Eltenia.kjk.bsw + Eltenia.kjk.sw_Cwl)
            Set_Grid_GPow_Data(GridofGpow(i), i)
        Next
    End Sub

    '=== 分布(波圧)のグリッドに表示 ============================================
    Private Sub Set_Grid_GPow_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim i As Integer, j As Integer
        Dim Gno As Integer

        Gno = 0
        For i = 0 To 3
            For j = 0 To 1
                ' Gno walks rows 0–7 in order: category i, then sub-row j.
                Grid.Rows(Gno).Cells(0).Value = Eltenia.gai(Index).NM(i, j)
                Grid.Rows(Gno).Cells(1).Value = Format(Eltenia.gai(Index).xx(i, j), "##0.000")
                Grid.Rows(Gno).Cells(2).Value = Format(Eltenia.gai(Index).vv(i, j), "##0.000")
                Grid.Rows(Gno).Cells(3).Value = Format(Eltenia.gai(Index).yy(i, j), "##0.000")
                Grid.Rows(Gno).Cells(4).Value = Format(Eltenia.gai(Index).hh(i, j), "##0.000")
                Gno = Gno + 1
            Next
            ' CBool turns any nonzero flag into a checked box. Because the box was just reset to
            ' False, setting True fires the handler, which re-enables the row's button and marks
            ' the row "1", even when the box itself is disabled.
            Chk_gm07(Index, i, 0).Checked = CBool(Eltenia.gai(Index).ny_sw(i))
            Chk_gm07(Index, i, 1).Checked = CBool(Eltenia.gai(Index).nt_sw(i))
        Next

    End Sub


    ''' <summary>
    ''' Copies both grids and their checkboxes back into gai(0) and gai(1); GridofGpow must already
    ''' be filled by Set_Control_Gyk.
    ''' </summary>
    Public Sub GetTabData_Gyk()
        For i As Integer = 0 To 1
            Get_Grid_GPow_Data(GridofGpow(i), i)
        Next
    End Sub


    Private Sub Get_Grid_GPow_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Dim i As Integer, j As Integer
        Dim Gno As Integer

        ' Commits the cell still being typed in; without this its new text would not be read.
        Grid.EndEdit()

        Gno = 0
        For i = 0 To 3
            For j = 0 To 1
                Eltenia.gai(Index).NM(i, j) = CStr(Grid.Rows(Gno).Cells(0).Value)
                ' Val gives 0 for empty or non-numeric text, so a blank cell is stored as 0.
                Eltenia.gai(Index).xx(i, j) = Val(Grid.Rows(Gno).Cells(1).Value)
                Eltenia.gai(Index).vv(i, j) = Val(Grid.Rows(Gno).Cells(2).Value)
                Eltenia.gai(Index).yy(i, j) = Val(Grid.Rows(Gno).Cells(3).Value)
                Eltenia.gai(Index).hh(i, j) = Val(Grid.Rows(Gno).Cells(4).Value)
                Gno = Gno + 1
            Next
            ' CInt(True) is -1 in VB, so the test is against 0 and a checked box stores 1.
            If CInt(Chk_gm07(Index, i, 0).Checked) = 0 Then
                Eltenia.gai(Index).ny_sw(i) = 0
            Else
                Eltenia.gai(Index).ny_sw(i) = 1
            End If
            If CInt(Chk_gm07(Index, i, 1).Checked) = 0 Then
                Eltenia.gai(Index).nt_sw(i) = 0
            Else
                Eltenia.gai(Index).nt_sw(i) = 1
            End If
        Next
    End Sub

    Private Sub Btn_gm0700_Click(sender As Object, e As EventArgs) Handles _
        Btn_gm0700.Click, Btn_gm0701.Click, Btn_gm0702.Click, Btn_gm0703.Click, Btn_gm0704.Click, Btn_gm0705.Click, Btn_gm0706.Click, Btn_gm0707.Click, Btn_gm0710.Click, Btn_gm0711.Click, Btn_gm0712.Click, Btn_gm0713.Click, Btn_gm0714.Click, Btn_gm0715.Click, Btn_gm0716.Click, Btn_gm0717.Click
        Dim Btn_Gm As Button = CType(sender, Button)
        Dim i As Integer
        Dim ip As Integer, jg As Integer

        ' Characters 9 and 10 follow "Btn_gm07". For "Btn_gm0712" they give ip = 1 (front) and jg
        ' = 2 (row 2).
        ip = Val(Mid(Btn_Gm.Name, 9, 1))
        jg = Val(Mid(Btn_Gm.Name, 10, 1))

        GridofGpow(ip).Rows(jg).Cells(0).Value = ""
        ' Blanks the name and writes "0.000" into every later column up to ColumnCount - 1.
        For i = 1 To GridofGpow(ip).ColumnCount - 1
            GridofGpow(ip).Rows(jg).Cells(i).Value = "0.000"
        Next


    End Sub
    Private Sub Chk_gm0700_CheckedChanged(sender As Object, e As EventArgs) Handles _
        Chk_gm0700.CheckedChanged, Chk_gm0701.CheckedChanged, Chk_gm0702.CheckedChanged, Chk_gm0703.CheckedChanged, Chk_gm0704.CheckedChanged, Chk_gm0705.CheckedChanged, Chk_gm0706.CheckedChanged, Chk_gm0707.CheckedChanged, Chk_gm0720.CheckedChanged, Chk_gm0721.CheckedChanged, Chk_gm0722.CheckedChanged, Chk_gm0723.CheckedChanged, Chk_gm0724.CheckedChanged, Chk_gm0725.CheckedChanged, Chk_gm0726.CheckedChanged, Chk_gm0727.CheckedChanged
        Dim Chk_Gm As CheckBox
        Dim ip As Integer, jg As Integer

        Chk_Gm = CType(sender, CheckBox)
        ' Checkbox names use 0x for back and 2x for front. "Chk_gm0725" gives ip = 2/2 = 1 and jg
        ' = 5; "Chk_gm0705" gives ip = 0 and jg = 5. The tenth character is therefore the grid row
        ' itself.
        ip = CInt(Val(Mid(Chk_Gm.Name, 9, 1)) / 2)   '0 or 1
        jg = Val(Mid(Chk_Gm.Name, 10, 1))
        ' The row's clear button is usable only while its box is checked, and column 5 follows the
        ' same state.
        Btn_gm07(ip, jg).Enabled = Chk_Gm.Checked
        If Chk_Gm.Checked = False Then
            GridofGpow(ip).Rows(jg).Cells(5).Value = "0"
        Else
            GridofGpow(ip).Rows(jg).Cells(5).Value = "1"
        End If
        GridofGpow(ip).Set_GridofCellEditData()

    End Sub

    Private Sub Bt_Help000_Click(sender As Object, e As EventArgs) Handles Bt_Help070.Click, Bt_Help071.Click
        Dim BT_Help As Button = DirectCast(sender, Button)
        Dim i As Integer
        Dim j As Integer

        ' For "Bt_Help071", characters 8–9 give i = 7 and character 10 gives j = 1, so HlpEXE is
        ' started with HlpNm(7, 1) as its argument.
        i = Val(Mid(BT_Help.Name, 8, 2))
        j = Val(Mid(BT_Help.Name, 10, 1))
        Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(i, j))
    End Sub
End Class
