' Moves the per-step river data for three dam types (0, 1 and 2) between the Eltenia structures
' and the tab's grids, and copies the tab's other controls into Eltenia. Each "Set" routine
' formats stored values into grid cells, and the "Get" routine with the same suffix parses the
' same columns back. The fixed four-row Wsg grids use Eltenia.GNs, and the variable-row Whg grids
' use Eltenia.GNm, whose row count np is rebuilt on reading. GetTabData_Gnk reads only the grid
' pair chosen by Eltenia.njk.swa. Option Compare Text makes the label comparisons in the Get
' routines use text comparison rather than binary comparison.
Option Compare Text

Partial Public Class frmTabGnk
    Inherits System.Windows.Forms.Form


#Region " /// 河川データ設定 （各段データ）"

    ''' <summary>
    ''' Fills the fixed four-row grid for dam type 0 from Eltenia.GNs. Here column 0 is sw4, while the
    ''' type 0 Whg grid has sw4 in column 1. Get_Grid_Wsg_Data_Goda reads the same order back.
    ''' </summary>
    Private Sub Set_Grid_Wsg_Data_Goda(ByVal Grid As AEC_GRID)
        '// switch: 0=呉田, 1=黒淵, 2=大淵

        '// 河川データ設定 （呉田ダムの場合）

        For iy As Integer = 0 To 3

            ' A stored 1 shows "受けず" and any other value shows "受ける". Reading back maps "受けず" to 1
            ' and any other text to 2, so a stored value other than 1 or 2 becomes 2 after a round
            ' trip.
            If (Eltenia.GNs.sw4(iy) = 1) Then
                Grid.Rows(iy).Cells(0).Value = "受けず"
            Else
                Grid.Rows(iy).Cells(0).Value = "受ける"
            End If

            ' "##0.000" always gives at least one integer digit and three decimals. For example,
            ' 1.5 becomes "1.500" and 0.25 becomes "0.250". Val parses this back on reading.
            Grid.Rows(iy).Cells(1).Value = Format(Eltenia.GNs.hd(iy), "##0.000")

            ' A stored 1 shows "Ｔ→Ｌ" and anything else shows "直接入力". The Get routines store 1 for
            ' "Ｔ→Ｌ" and 2 for any other text.
            If (Eltenia.GNs.sw1(iy) = 1) Then
                Grid.Rows(iy).Cells(2).Value = "Ｔ→Ｌ"
            Else
                Grid.Rows(iy).Cells(2).Value = "直接入力"
            End If

            Grid.Rows(iy).Cells(3).Value = Format(Eltenia.GNs.tt(iy), "##0.000")
            Grid.Rows(iy).Cells(4).Value = Format(Eltenia.GNs.ll(iy), "##0.000")

            Grid.Rows(iy).Cells(5).Value = Format(Eltenia.GNs.bt(iy), "##0.000")
            Grid.Rows(iy).Cells(6).Value = Format(Eltenia.GNs.hb(iy), "##0.000")

            ' R0, R1 and R2 fill columns 7 to 9, the last three columns read back for type 0.
            Grid.Rows(iy).Cells(7).Value = Format(Eltenia.GNs.R0(iy), "##0.000")
            Grid.Rows(iy).Cells(8).Value = Format(Eltenia.GNs.R1(iy), "##0.000")
            Grid.Rows(iy).Cells(9).Value = Format(Eltenia.GNs.R2(iy), "##0.000")

        Next iy

    End Sub

    ''' <summary>
    ''' Dam type 1 uses the same four fixed rows, with hy in column 0, hd in column 1, the sw1 label
    ''' in column 2, and tt, ll and bt in columns 3 to 5. There are no sw4, hb or R columns.
    ''' Get_Grid_Wsg_Data_KroHro reads these six columns in the same order.
    ''' </summary>
    Private Sub Set_Grid_Wsg_Data_KroHro(ByVal Grid As AEC_GRID)
        '// swtich: 0=呉田, 1=黒淵, 2=大淵

        '//　黒淵ダムの場合

        For iy As Integer = 0 To 3

            Grid.Rows(iy).Cells(0).Value = Format(Eltenia.GNs.hy(iy), "##0.000")
            Grid.Rows(iy).Cells(1).Value = Format(Eltenia.GNs.hd(iy), "##0.000")

            If (Eltenia.GNs.sw1(iy) = 1) Then
                Grid.Rows(iy).Cells(2).Value = "Ｔ→Ｌ"
            Else
                Grid.Rows(iy).Cells(2).Value = "直接入力"
            End If

            Grid.Rows(iy).Cells(3).Value = Format(Eltenia.GNs.tt(iy), "##0.000")
            Grid.Rows(iy).Cells(4).Value = Format(Eltenia.GNs.ll(iy), "##0.000")
            Grid.Rows(iy).Cells(5).Value = Format(Eltenia.GNs.bt(iy), "##0.000")

        Next iy

    End Sub

    ''' <summary>
    ''' Dam type 2 matches type 1 without the bt column, so only columns 0 to 4 are filled and read
    ''' back.
    ''' </summary>
    Private Sub Set_Grid_Wsg_Data_OkiNami(ByVal Grid As AEC_GRID)
        '//　大淵ダムの場合

        For iy As Integer = 0 To 3

            Grid.Rows(iy).Cells(0).Value = Format(Eltenia.GNs.hy(iy), "##0.000")
            Grid.Rows(iy).Cells(1).Value = Format(Eltenia.GNs.hd(iy), "##0.000")

            If (Eltenia.GNs.sw1(iy) = 1) Then
                Grid.Rows(iy).Cells(2).Value = "Ｔ→Ｌ"
            Else
                Grid.Rows(iy).Cells(2).Value = "直接入力"
            End If

            Grid.Rows(iy).Cells(3).Value = Format(Eltenia.GNs.tt(iy), "##0.000")
            Grid.Rows(iy).Cells(4).Value = Format(Eltenia.GNs.ll(iy), "##0.000")

        Next iy

    End Sub

    ''' <summary>
    ''' Index picks the per-type fill, where 0, 1 and 2 are the dam types. Any other Index matches
    ''' no case and leaves the cells untouched, but Set_GridofCellEditData still runs.
    ''' </summary>
    Private Sub Set_Grid_Whg_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        '// swtich: 0=呉田, 1=黒淵, 2=大淵

        Select Case Index

            Case 0
                Set_Grid_Whg_Data_Goda(Grid)

            Case 1
                Set_Grid_Whg_Data_KroHro(Grid)

            Case 2
                Set_Grid_Whg_Data_OkiNami(Grid)

        End Select


        Grid.Set_GridofCellEditData()

    End Sub

    ''' <summary>
    ''' Fills one row per step for type 0, from row 0 up to GNm.np - 1, so the grid must have at
    ''' least np rows. It then blanks every row after those. The blanking matters because
    ''' Get_Grid_Whg_Data_Goda counts rows up to the first empty column 0. Leftover text from an
    ''' earlier, longer data set would otherwise be counted as steps.
    ''' </summary>
    Private Sub Set_Grid_Whg_Data_Goda(ByVal Grid As AEC_GRID)
        '// 呉田ダムの場合

        Dim iy As Integer
        Dim ix As Integer

        For iy = 0 To Eltenia.GNm.np - 1

            ' Row headers show 1-based step numbers, so step index 0 is labelled "1".
            Grid.Rows(iy).HeaderCell.Value = CStr(iy + 1)

            Grid.Rows(iy).Cells(0).Value = Format(Eltenia.GNm.hd(iy), "##0.000")

            If (Eltenia.GNm.sw4(iy) = 1) Then
                Grid.Rows(iy).Cells(1).Value = "受けず"
            Else
                Grid.Rows(iy).Cells(1).Value = "受ける"
            End If

            If (Eltenia.GNm.sw1(iy) = 1) Then
                Grid.Rows(iy).Cells(2).Value = "Ｔ→Ｌ"
            Else
                Grid.Rows(iy).Cells(2).Value = "直接入力"
            End If

            Grid.Rows(iy).Cells(3).Value = Format(Eltenia.GNm.tt(iy), "##0.000")
            Grid.Rows(iy).Cells(4).Value = Format(Eltenia.GNm.ll(iy), "##0.000")

            Grid.Rows(iy).Cells(5).Value = Format(Eltenia.GNm.bt(iy), "##0.000")
            Grid.Rows(iy).Cells(6).Value = Format(Eltenia.GNm.hb(iy), "##0.000")

            ' "#0.000" prints the same text as "##0.000". For example, 0.5 becomes "0.500".
            Grid.Rows(iy).Cells(7).Value = Format(Eltenia.GNm.ram0(iy), "#0.000")
            Grid.Rows(iy).Cells(8).Value = Format(Eltenia.GNm.ram1(iy), "#0.000")
            Grid.Rows(iy).Cells(9).Value = Format(Eltenia.GNm.ram2(iy), "#0.000")

            'ｎの入力領域を追加し値を張り付ける　2015/09/08
            Grid.Rows(iy).Cells(10).Value = Format(Eltenia.GNm.ni(iy), "#######0")

        Next iy

        ' Starts at the row just after the last step. For example, with np = 3 and 5 grid rows,
        ' rows 3 and 4 lose their header and every cell value. If np is 0, every row is blanked.
        For iy = Eltenia.GNm.np To Grid.Rows.Count - 1

            Grid.Rows(iy).HeaderCell.Value = ""

            For ix = 0 To Grid.ColumnCount - 1
                Grid.Rows(iy).Cells(ix).Value = ""
            Next ix

        Next iy

    End Sub

    ''' <summary>
    ''' Type 1 columns are hd, hy, the sw1 label, tt, ll, bt and then ni in column 6. There are no
    ''' sw4, hb or ram columns.
    ''' </summary>
    Private Sub Set_Grid_Whg_Data_KroHro(ByVal Grid As AEC_GRID)
        '// 黒淵ダムの場合

        Dim iy As Integer
        Dim ix As Integer

        For iy = 0 To Eltenia.GNm.np - 1

            Grid.Rows(iy).HeaderCell.Value = CStr(iy + 1)

            Grid.Rows(iy).Cells(0).Value = Format(Eltenia.GNm.hd(iy), "##0.000")
            ' In this grid hy comes after hd. In the type 1 Wsg grid, hy comes first.
            Grid.Rows(iy).Cells(1).Value = Format(Eltenia.GNm.hy(iy), "##0.000")

            If (Eltenia.GNm.sw1(iy) = 1) Then
                Grid.Rows(iy).Cells(2).Value = "Ｔ→Ｌ"
            Else
                Grid.Rows(iy).Cells(2).Value = "直接入力"
            End If

            Grid.Rows(iy).Cells(3).Value = Format(Eltenia.GNm.tt(iy), "##0.000")
            Grid.Rows(iy).Cells(4).Value = Format(Eltenia.GNm.ll(iy), "##0.000")

            Grid.Rows(iy).Cells(5).Value = Format(Eltenia.GNm.bt(iy), "##0.000")

            'ｎの入力領域を追加し値を張り付ける　2015/09/08
            Grid.Rows(iy).Cells(6).Value = Format(Eltenia.GNm.ni(iy), "#######0")

        Next iy

        ' Blanks the rows past np, for the same reason as the type 0 grid.
        For iy = Eltenia.GNm.np To Grid.Rows.Count - 1

            Grid.Rows(iy).HeaderCell.Value = ""

            For ix = 0 To Grid.ColumnCount - 1
                Grid.Rows(iy).Cells(ix).Value = ""
            Next ix

        Next iy

    End Sub

    ''' <summary>
    ''' Type 2 columns are hd, hy, the sw1 label, tt, ll and then ni in column 5. There is no bt
    ''' column.
    ''' </summary>
    Private Sub Set_Grid_Whg_Data_OkiNami(ByVal Grid As AEC_GRID)
        '// 大淵ダムの場合

        Dim iy As Integer
        Dim ix As Integer

        For iy = 0 To Eltenia.GNm.np - 1

            Grid.Rows(iy).HeaderCell.Value = CStr(iy + 1)

            Grid.Rows(iy).Cells(0).Value = Format(Eltenia.GNm.hd(iy), "##0.000")
            Grid.Rows(iy).Cells(1).Value = Format(Eltenia.GNm.hy(iy), "##0.000")

            If (Eltenia.GNm.sw1(iy) = 1) Then
                Grid.Rows(iy).Cells(2).Value = "Ｔ→Ｌ"
            Else
                Grid.Rows(iy).Cells(2).Value = "直接入力"
            End If

            Grid.Rows(iy).Cells(3).Value = Format(Eltenia.GNm.tt(iy), "##0.000")
            Grid.Rows(iy).Cells(4).Value = Format(Eltenia.GNm.ll(iy), "##0.000")

            'ｎの入力領域を追加し値を張り付ける　2015/09/08
            Grid.Rows(iy).Cells(5).Value = Format(Eltenia.GNm.ni(iy), "#######0")

        Next iy

        ' Blanks the rows past np, for the same reason as the type 0 grid.
        For iy = Eltenia.GNm.np To Grid.Rows.Count - 1

            Grid.Rows(iy).HeaderCell.Value = ""

            For ix = 0 To Grid.ColumnCount - 1
                Grid.Rows(iy).Cells(ix).Value = ""
            Next ix

        Next iy

    End Sub


    ''' <summary>
    ''' Copies every control on the tab into Eltenia.Azk, Eltenia.cal, Eltenia.GNs and Eltenia.GNm. Val gives 0 for
    ''' empty or non-numeric text, so a blank box stores 0.
    ''' </summary>
    Public Sub GetTabData_Gnk()
        Dim ix, iy As Integer

        '// 下層流入部
        With Eltenia.Azk
            ' Each of Gfa to Gfe takes four consecutive Txt_gm100 boxes. The first two fill (0,0)
            ' and (0,1), and the loop below puts the next two into (1,0) and (2,0). Stepping ix by
            ' 1 and then by 3 jumps from box 1 to box 4, so Gfb starts at box 4. Gfe ends up using
            ' boxes 16 to 19.
            ix = 0
            .Gfa(0, 0) = Val(Txt_gm100(ix).Text) : ix = ix + 1
            .Gfa(0, 1) = Val(Txt_gm100(ix).Text) : ix = ix + 3
            .Gfb(0, 0) = Val(Txt_gm100(ix).Text) : ix = ix + 1
            .Gfb(0, 1) = Val(Txt_gm100(ix).Text) : ix = ix + 3
            .Gfc(0, 0) = Val(Txt_gm100(ix).Text) : ix = ix + 1
            .Gfc(0, 1) = Val(Txt_gm100(ix).Text) : ix = ix + 3
            .Gfd(0, 0) = Val(Txt_gm100(ix).Text) : ix = ix + 1
            .Gfd(0, 1) = Val(Txt_gm100(ix).Text) : ix = ix + 3
            .Gfe(0, 0) = Val(Txt_gm100(ix).Text) : ix = ix + 1
            .Gfe(0, 1) = Val(Txt_gm100(ix).Text) : ix = ix + 3

            ' The offsets 1, 5, 9, 13 and 17 match the stride of four. For iy = 1 and 2, Gfa gets
            ' boxes 2 and 3, Gfb gets boxes 6 and 7, and so on.
            For iy = 1 To 2
                .Gfa(iy, 0) = Val(Txt_gm100(iy + 1).Text)
                .Gfb(iy, 0) = Val(Txt_gm100(iy + 5).Text)
                .Gfc(iy, 0) = Val(Txt_gm100(iy + 9).Text)
                .Gfd(iy, 0) = Val(Txt_gm100(iy + 13).Text)
                .Gfe(iy, 0) = Val(Txt_gm100(iy + 17).Text)
            Next iy

            '// 小堰堤流量
            For iy = 0 To 2
                ' Gmc takes boxes 20 to 22, and Gms takes boxes 23 to 25.
                .Gmc(iy) = Val(Txt_gm100(iy + 20).Text)
                .Gms(iy) = Val(Txt_gm100(iy + 23).Text)
            Next iy

            '// 魚道部
            ix = 26
            ' The stride-of-four layout resumes at box 26. Gba uses boxes 26 and 27 here and 28
            ' and 29 in the loop below. Gbb uses boxes 30 to 33, and Gia uses boxes 34 to 37.
            .Gba(0, 0) = Val(Txt_gm100(ix).Text) : ix = ix + 1
            .Gba(0, 1) = Val(Txt_gm100(ix).Text) : ix = ix + 3
            .Gbb(0, 0) = Val(Txt_gm100(ix).Text) : ix = ix + 1
            .Gbb(0, 1) = Val(Txt_gm100(ix).Text) : ix = ix + 3
            .Gia(0, 0) = Val(Txt_gm100(ix).Text) : ix = ix + 1
            .Gia(0, 1) = Val(Txt_gm100(ix).Text)

            For iy = 1 To 2
                .Gba(iy, 0) = Val(Txt_gm100(iy + 27).Text)
                .Gbb(iy, 0) = Val(Txt_gm100(iy + 31).Text)
                .Gia(iy, 0) = Val(Txt_gm100(iy + 35).Text)
            Next iy

            ' These three values come from separately named boxes, not from the Txt_gm100 array.
            .Ga_s = Val(Txt_gm1038.Text)
            .Gb_s = Val(Txt_gm1039.Text)
            .Gc_s = Val(Txt_gm1040.Text)

            ''  2018.03.01 鉛直方向流速の利用への対応

            For iy = 0 To 3
                ' The target is named in full because Kgb belongs to Eltenia.cal, not to the
                ' enclosing Eltenia.Azk.
                Eltenia.cal.Kgb(iy) = Val(Txt_gm102(iy).Text)
            Next iy

        End With

        With Eltenia.GNs

            .EpF = Val(Txt_gm101(0).Text)
            .Wlim = Val(Txt_gm101(1).Text)   '川幅（上流端）
            .TKsg = Val(Txt_gm101(2).Text)
            .mdK2 = Val(Txt_gm101(3).Text)

            .W_C = Val(Txt_gm101(4).Text)
            .Ganmacb = Val(Txt_gm101(5).Text)
            .Betae = Val(Txt_gm101(6).Text)
            .Ganmae = Val(Txt_gm101(7).Text)
            .Cb_C = Val(Txt_gm101(8).Text)
            .Cbr_Ck = Val(Txt_gm101(9).Text)


            For iy = 0 To 1
                ' Each option pair (0/1, 2/3, 4/5, 6/7, 8/9) sets its field to the index of the
                ' checked button. If neither button in a pair is checked, the field keeps its
                ' previous value. sw5 is stored 1-based, as 1 or 2.
                If Opt_gm100(iy + 0).Checked = True Then .SW_CAL = iy
                If Opt_gm100(iy + 2).Checked = True Then .SW_DDCAL = iy
                If Opt_gm100(iy + 4).Checked = True Then .SW_Ckval = iy
                If Opt_gm100(iy + 6).Checked = True Then .SW_DKCAL = iy
                If Opt_gm100(iy + 8).Checked = True Then .sw5 = iy + 1
            Next iy

            ' Each check box stores 2 when checked and 1 when unchecked.
            If Chk_gm1000.Checked = True Then .sw_eg(0) = 2 Else .sw_eg(0) = 1
            If Chk_gm1001.Checked = True Then .sw_eg(1) = 2 Else .sw_eg(1) = 1

            If Chk_gm1010.Checked = True Then .sw_sg(0) = 2 Else .sw_sg(0) = 1
            If Chk_gm1011.Checked = True Then .sw_sg(1) = 2 Else .sw_sg(1) = 1

            If Chk_gm1020.Checked = True Then .sw_hg(0) = 2 Else .sw_hg(0) = 1
            If Chk_gm1021.Checked = True Then .sw_hg(1) = 2 Else .sw_hg(1) = 1
            If Chk_gm1022.Checked = True Then .sw_hg(2) = 2 Else .sw_hg(2) = 1

            .Clim = Val(Txt_gm101(10).Text)
            .C0 = Val(Txt_gm101(11).Text)
            .D0 = Val(Txt_gm101(12).Text)
            .Dk = Val(Txt_gm101(13).Text)
            .Kk_a = Val(Txt_gm101(14).Text)
            .Ganmasp = Val(Txt_gm101(15).Text)
            .Ganmacl = Val(Txt_gm101(16).Text)

        End With

        ' Wl goes to GNm, the structure behind the variable-row grids, unlike the GNs values
        ' above.
        Eltenia.GNm.Wl = Val(Txt_gm1072.Text)

        '// 各段形式

        iy = Eltenia.njk.swa - 1
        ' swa is 1-based and selects both the grid pair and the Index. For example, swa = 2 reads
        ' GridofWsg(1) and GridofWhg(1) as dam type 1. Only the active type's grids are stored.
        Get_Grid_Wsg_Data(GridofWsg(iy), iy)
        Get_Grid_Whg_Data(GridofWhg(iy), iy)

    End Sub

    ''' <summary>
    ''' The grid first finishes any cell edit in progress, so a value still being typed is included
    ''' in what is read. Any Index other than 0 to 2 reads nothing.
    ''' </summary>
    Private Sub Get_Grid_Wsg_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        '// swtich: 0=呉田, 1=黒淵, 2=大淵

        Grid.EndEdit()

        Select Case Index

            Case 0
                Get_Grid_Wsg_Data_Goda(Grid)

            Case 1
                Get_Grid_Wsg_Data_KroHro(Grid)

            Case 2
                Get_Grid_Wsg_Data_OkiNami(Grid)

        End Select


    End Sub

    ''' <summary>
    ''' Reads back the four fixed rows in the column order used by Set_Grid_Wsg_Data_Goda. A blank
    ''' label cell counts as "not 受けず" and stores sw4 = 2.
    ''' </summary>
    Private Sub Get_Grid_Wsg_Data_Goda(ByVal Grid As AEC_GRID)
        '// 呉田ダムの場合


        For iy As Integer = 0 To 3

            If Grid.Rows(iy).Cells(0).Value = "受けず" Then
                Eltenia.GNs.sw4(iy) = 1
            Else
                Eltenia.GNs.sw4(iy) = 2
            End If

            ' Val stores 0 for empty or non-numeric cell text.
            Eltenia.GNs.hd(iy) = Val(Grid.Rows(iy).Cells(1).Value)

            If Grid.Rows(iy).Cells(2).Value = "Ｔ→Ｌ" Then
                Eltenia.GNs.sw1(iy) = 1
            Else
                Eltenia.GNs.sw1(iy) = 2
            End If

            Eltenia.GNs.tt(iy) = Val(Grid.Rows(iy).Cells(3).Value)
            Eltenia.GNs.ll(iy) = Val(Grid.Rows(iy).Cells(4).Value)
            Eltenia.GNs.bt(iy) = Val(Grid.Rows(iy).Cells(5).Value)
            Eltenia.GNs.hb(iy) = Val(Grid.Rows(iy).Cells(6).Value)
            Eltenia.GNs.R0(iy) = Val(Grid.Rows(iy).Cells(7).Value)
            Eltenia.GNs.R1(iy) = Val(Grid.Rows(iy).Cells(8).Value)
            Eltenia.GNs.R2(iy) = Val(Grid.Rows(iy).Cells(9).Value)

        Next iy

    End Sub


    ''' <summary>
    ''' Reads back type 1's six columns into GNs, matching Set_Grid_Wsg_Data_KroHro.
    ''' </summary>
    Private Sub Get_Grid_Wsg_Data_KroHro(ByVal Grid As AEC_GRID)
        '// 黒淵ダムの場合


        For iy As Integer = 0 To 3

            Eltenia.GNs.hy(iy) = Val(Grid.Rows(iy).Cells(0).Value)
            Eltenia.GNs.hd(iy) = Val(Grid.Rows(iy).Cells(1).Value)

            If Grid.Rows(iy).Cells(2).Value = "Ｔ→Ｌ" Then
                Eltenia.GNs.sw1(iy) = 1
            Else
                Eltenia.GNs.sw1(iy) = 2
            End If

            Eltenia.GNs.tt(iy) = Val(Grid.Rows(iy).Cells(3).Value)
            Eltenia.GNs.ll(iy) = Val(Grid.Rows(iy).Cells(4).Value)
            Eltenia.GNs.bt(iy) = Val(Grid.Rows(iy).Cells(5).Value)

        Next iy

    End Sub

    ''' <summary>
    ''' Reads back type 2's five columns into GNs, matching Set_Grid_Wsg_Data_OkiNami.
    ''' </summary>
    Private Sub Get_Grid_Wsg_Data_OkiNami(ByVal Grid As AEC_GRID)
        '// 大淵ダムの場合


        For iy As Integer = 0 To 3

            Eltenia.GNs.hy(iy) = Val(Grid.Rows(iy).Cells(0).Value)
            Eltenia.GNs.hd(iy) = Val(Grid.Rows(iy).Cells(1).Value)

            If Grid.Rows(iy).Cells(2).Value = "Ｔ→Ｌ" Then
                Eltenia.GNs.sw1(iy) = 1
            Else
                Eltenia.GNs.sw1(iy) = 2
            End If

            Eltenia.GNs.tt(iy) = Val(Grid.Rows(iy).Cells(3).Value)
            Eltenia.GNs.ll(iy) = Val(Grid.Rows(iy).Cells(4).Value)

        Next iy

    End Sub


    ''' <summary>
    ''' Like the Wsg version, it finishes the current edit first and then reads the variable-row
    ''' grid for the given dam type.
    ''' </summary>
    Private Sub Get_Grid_Whg_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        '// swtich: 0=呉田, 1=黒淵, 2=大淵

        Grid.EndEdit()

        Select Case Index

            Case 0
                Get_Grid_Whg_Data_Goda(Grid)

            Case 1
                Get_Grid_Whg_Data_KroHro(Grid)

            Case 2
                Get_Grid_Whg_Data_OkiNami(Grid)

        End Select


    End Sub

    Private Sub Get_Grid_Whg_Data_Goda(ByVal Grid As AEC_GRID)
        '// 呉田ダムの場合

        Dim iy As Integer
        Dim gNp As Integer

        gNp = 0
        ' The scan counts rows until the first one whose column 0 is empty. For example, hd cells
        ' "1.0", "2.0", "" and "3.0" give gNp = 2, and the row after the gap is ignored. The step
        ' count therefore depends only on column 0, and a row with only other cells filled ends
        ' the data.
        For iy = 0 To Grid.Rows.Count - 1
            If Not (Grid.Rows(iy).Cells(0).Value <> "") Then Exit For
            gNp = gNp + 1
        Next iy
        ' np is always set to the counted rows. Array entries at index np and above keep whatever
        ' they held before.
        If Eltenia.GNm.np <> gNp Then Eltenia.GNm.np = gNp

        ' Rebuilds each step from its row, in the same column order the Set routine wrote. If np
        ' is 0, nothing is stored.
        For iy = 0 To Eltenia.GNm.np - 1
            Eltenia.GNm.hd(iy) = Val(Grid.Rows(iy).Cells(0).Value)


            If Grid.Rows(iy).Cells(1).Value = "受けず" Then
                Eltenia.GNm.sw4(iy) = 1
            Else
                Eltenia.GNm.sw4(iy) = 2
            End If

            If Grid.Rows(iy).Cells(2).Value = "Ｔ→Ｌ" Then
                Eltenia.GNm.sw1(iy) = 1
            Else
                Eltenia.GNm.sw1(iy) = 2
            End If

            Eltenia.GNm.tt(iy) = Val(Grid.Rows(iy).Cells(3).Value)
            Eltenia.GNm.ll(iy) = Val(Grid.Rows(iy).Cells(4).Value)
            Eltenia.GNm.bt(iy) = Val(Grid.Rows(iy).Cells(5).Value)
            Eltenia.GNm.hb(iy) = Val(Grid.Rows(iy).Cells(6).Value)
            Eltenia.GNm.ram0(iy) = Val(Grid.Rows(iy).Cells(7).Value)
            Eltenia.GNm.ram1(iy) = Val(Grid.Rows(iy).Cells(8).Value)
            Eltenia.GNm.ram2(iy) = Val(Grid.Rows(iy).Cells(9).Value)

            'ｎの入力を追加　2015/09/08
            Eltenia.GNm.ni(iy) = Val(Grid.Rows(iy).Cells(10).Value)

        Next iy

    End Sub


#End Region

End Class
