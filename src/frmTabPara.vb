' Edits the parameters for the 総当たり calculation by moving stored flags in Eltenia.Prst into
' checked lists and text boxes, and back again. SetTabData_Para fills the form from the shared
' Eltenia data. GetTabData_Para and the MouseLeave and SelectedIndexChanged handlers write the
' on-screen checks back into the same structures, so lists and flags stay in step through these
' paired reads and writes. The diameter combo box, with ActivePrstKeiIndex as its shared cursor,
' decides which diameter's thickness flags the thickness lists show. Mk_Para_List expands the
' chosen diameters, thicknesses and materials into the case array Prst.Cs, and Set_Prst_Jkn later
' loads one case into the working pile, superstructure and curtain data.
Option Compare Text

Imports System.IO

Public Class frmTabPara

    ''' <summary>
    ''' Slots 0 to 2 hold the label and checked-list controls for each pile row, and only those
    ''' slots are assigned. Set_Control_Para fills them, so every other method depends on it having
    ''' run first.
    ''' </summary>
    Dim Lbl_Atsu(3) As Label
    Dim Lbl_Zai(3) As Label
    Dim ChkList_Atsu(3) As CheckedListBox
    Dim ChkList_Zai(3) As CheckedListBox

#Region "カーテン版のタイプ図表示関連"
    ''' <summary>
    ''' Type diagrams of the curtain wall, indexed by Eltenia.cwl.tp - 1, so tp 1 to 5 map to
    ''' entries 0 to 4, and entries 0 and 1 load the same image. Pic_Cwl_bm draws into the bitmap
    ''' held by Pic_Ktn_Type.
    ''' </summary>
    Dim Bmp_prcwl() As Bitmap
    Dim Pic_Cwl_bm As Graphics
#End Region
    ''' <summary>
    ''' Extents of the superstructure points, found by Set_Jbk_Zahyo_Scl. x_min and y_min are also
    ''' the origin of the point-to-pixel mapping that Disp_Zahyo_No and Pic_Para_Jbk_MouseDown
    ''' share, so both must use values from the same scale pass.
    ''' </summary>
    Private x_max As Double
    Private x_min As Double
    Private y_max As Double
    Private y_min As Double
    ''' <summary>
    ''' zx_max and zy_max hold the client width and height, not the right and bottom edges; the
    ''' scale computation reads the rectangle directly.
    ''' </summary>
    Private zx_min, zx_max As Integer
    Private zy_min, zy_max As Integer

    ''' <summary>
    ''' Puts the numbered controls into the arrays and empties every list this form fills. The
    ''' diameter list gets one item per entry of Eltenia.kus.Kt_Kui from 0 to Kt_Num inclusive, so
    ''' item i always stands for table entry i, which GetTabData_Para and ChkList_Kei_MouseLeave
    ''' depend on. It also replaces the type-diagram bitmap and reloads the diagram images,
    ''' disposing the previous ones first because SetTabData_Para calls this on every refill.
    ''' </summary>
    Sub Set_Control_Para()

        Lbl_Atsu(0) = Lbl_Atsu_Kui0
        Lbl_Atsu(1) = Lbl_Atsu_Kui1
        Lbl_Atsu(2) = Lbl_Atsu_Kui2

        Lbl_Zai(0) = Lbl_Zai_Kokn0
        Lbl_Zai(1) = Lbl_Zai_Kokn1
        Lbl_Zai(2) = Lbl_Zai_Kokn2

        ChkList_Atsu(0) = ChkList_Atsu_Kui0
        ChkList_Atsu(1) = ChkList_Atsu_Kui1
        ChkList_Atsu(2) = ChkList_Atsu_Kui2

        ChkList_Zai(0) = ChkList_Zai_Kokn0
        ChkList_Zai(1) = ChkList_Zai_Kokn1
        ChkList_Zai(2) = ChkList_Zai_Kokn2

        ChkList_Kei.Items.Clear()

        Dim i As Integer
        For i = 0 To Eltenia.kus.Kt_Num
            ' The diameter shows with one decimal, e.g. 800 becomes " 800.0", with the same
            ' leading space as the thickness items.
            ChkList_Kei.Items.Add(" " & Format$(Eltenia.kus.Kt_Kui(i).Kuikei, "#0.0"))
        Next i

        Cmb_Kei.Items.Clear()

        For i = 0 To 2
            ChkList_Atsu(i).Items.Clear()
        Next i
        For i = 0 To 2
            ChkList_Zai(i).Items.Clear()
        Next i

        ' Default items for row 0: two names when bsw is 1, four otherwise. SetTabData_Para clears
        ' and refills these lists again with the stored checks applied.
        If Eltenia.kjk.bsw = 1 Then
            ChkList_Zai(0).Items.Add("SKY400")
            ChkList_Zai(0).Items.Add("SKY490")
        Else
            ChkList_Zai(0).Items.Add("SKK400")
            ChkList_Zai(0).Items.Add("SKK490")
            ChkList_Zai(0).Items.Add("SM490Y相当")
            ChkList_Zai(0).Items.Add("SM570相当")
        End If

        ' The old image is held and disposed only after the new one is assigned, so the picture
        ' box never shows a disposed image. The Graphics is recreated because it was bound to the
        ' old bitmap.
        Dim old_img As Image = Pic_Ktn_Type.Image
        Pic_Ktn_Type.Image = New Bitmap(Pic_Ktn_Type.ClientRectangle.Width, Pic_Ktn_Type.ClientRectangle.Height)
        If old_img IsNot Nothing Then old_img.Dispose()
        If Me.Pic_Cwl_bm IsNot Nothing Then Me.Pic_Cwl_bm.Dispose()
        Me.Pic_Cwl_bm = Graphics.FromImage(Pic_Ktn_Type.Image)

        ' Earlier diagram bitmaps are disposed before ReDim drops the references to them.
        If Bmp_prcwl IsNot Nothing Then
            For Each bm As Bitmap In Bmp_prcwl
                If bm IsNot Nothing Then bm.Dispose()
            Next
        End If
        ReDim Bmp_prcwl(4)
        ' New Bitmap throws if the file is missing from ELTENIA_PATH.
        Bmp_prcwl(0) = New Bitmap(IO.Path.Combine(ELTENIA_PATH, "prcwl12.png"))    'プレテン版1自動調節図
        Bmp_prcwl(1) = New Bitmap(IO.Path.Combine(ELTENIA_PATH, "prcwl12.png"))    'プレテン版1自動調節図
        Bmp_prcwl(2) = New Bitmap(IO.Path.Combine(ELTENIA_PATH, "prcwl3.png"))     'プレテン版3自動調節図
        Bmp_prcwl(3) = New Bitmap(IO.Path.Combine(ELTENIA_PATH, "prcwl4.png"))     'プレテン版4自動調節図
        Bmp_prcwl(4) = New Bitmap(IO.Path.Combine(ELTENIA_PATH, "prcwl5.png"))     'プレテン版5自動調節図

    End Sub

    ''' <summary>
    ''' Fills both tabs from Eltenia.Prst, the pile table and the superstructure points.
    ''' </summary>
    Public Sub SetTabData_Para()

        Dim Zai(40) As Double
        Dim i As Integer
        Dim slc_kei_cnt As Integer = 0
        Dim index As Integer
        ' Material names in list order. The position of a name, not its text, is what chkFlg and
        ' slct_Zai store, so this order must match the item counts (2 or 4) that GetTabData_Para
        ' assumes.
        Dim h_Zai As String() = New String(2) {}
        Dim t_Zai As String() = New String(4) {}
        t_Zai(0) = "SKK400"
        t_Zai(1) = "SKK490"
        t_Zai(2) = "SM490Y相当"
        t_Zai(3) = "SM570相当"
        h_Zai(0) = "SKY400"
        h_Zai(1) = "SKY490"

        ' Every list is emptied and rebuilt before the stored flags are applied below, so checks
        ' made on screen but not yet saved are replaced here.
        Set_Control_Para()

        ' Assigning Checked raises Chk_Buzai_Auto_CheckedChanged when the state changes; the
        ' handler writes the same value back to BziAutoFlg and enables or disables
        ' Grp_AutoChg_Bzi.
        If Eltenia.Prst.khn.BziAutoFlg = 0 Then
            Chk_Buzai_Auto.Checked = False
        Else
            Chk_Buzai_Auto.Checked = True
        End If

        '-----肉厚-----
        If Eltenia.Prst.khn.ItaDifFlg = 0 Then
            ' Assigning Checked can raise Chk_Same_t_CheckedChanged, which calls SetTabData_Para
            ' again. That handler sets ItaDifFlg to the value it already has, so the nested call
            ' assigns the same Checked value, no further event fires, and the recursion stops
            ' after one level.
            Chk_Dif_t.Checked = False
            For i = 0 To 2
                If i = 0 Then
                    Lbl_Atsu(i).Visible = True
                    ChkList_Atsu(i).Visible = True
                Else
                    Lbl_Atsu(i).Visible = False
                    ChkList_Atsu(i).Visible = False
                End If
            Next
        Else
            Chk_Dif_t.Checked = True
            For i = 0 To 2
                ' With separate thicknesses there is one list per pile row; for k_n = 2, lists 0
                ' and 1 are shown and list 2 is hidden.
                If i < Eltenia.kjk.k_n Then
                    Lbl_Atsu(i).Visible = True
                    ChkList_Atsu(i).Visible = True
                Else
                    Lbl_Atsu(i).Visible = False
                    ChkList_Atsu(i).Visible = False
                End If
            Next
        End If
        '-----杭径コンボボックス-----
        For i = 0 To Eltenia.kus.Kt_Num

            ' slct_KeiID is rebuilt from chkFlg in table order, e.g. flags 0,1,0,1 give
            ' slct_KeiID(0) = 1 and slct_KeiID(1) = 3. slct_Kei and slct_n are left as stored, so
            ' the combo below shows the values last saved by GetTabData_Para or
            ' ChkList_Kei_MouseLeave.
            If Eltenia.Prst.khn.Kei.chkFlg(i) = 1 Then
                ChkList_Kei.SetItemChecked(i, True)
                Eltenia.Prst.khn.Kei.slct_KeiID(slc_kei_cnt) = i
                slc_kei_cnt += 1
            Else
                ChkList_Kei.SetItemChecked(i, False)
            End If

        Next i

        '-----杭径コンボボックス及びリストフォーム初期化-----
        If slc_kei_cnt > 0 Then
            Cmb_Kei.Items.Clear()
            ' Combo position n corresponds to slct_KeiID(n), which is how ActivePrstKeiIndex
            ' becomes a pile table index below.
            For i = 0 To Eltenia.Prst.khn.Kei.slct_n - 1
                Cmb_Kei.Items.Add(Eltenia.Prst.khn.Kei.slct_Kei(i))
            Next

            ' -1 marks "no active diameter", set when every diameter was unchecked. It is moved to
            ' the first entry so that slct_KeiID can be indexed.
            If ActivePrstKeiIndex = -1 Then
                ActivePrstKeiIndex = 0
            End If
            index = Eltenia.Prst.khn.Kei.slct_KeiID(ActivePrstKeiIndex) '選択された杭の順番

            If Eltenia.Prst.khn.ItaDifFlg = 0 Then
                '-----肉厚チェックリスト初期化-----
                ChkList_Atsu(0).Items.Clear()
                ' Item 0 is the select-all entry, so thickness j of the pile sits at item j + 1.
                ' Every read and write of these lists keeps that offset.
                ChkList_Atsu(0).Items.Add("全選択")
                If Eltenia.Prst.khn.Atsu(index).AllSlctFlg = 1 Then
                    ChkList_Atsu(0).SetItemChecked(0, True)
                Else
                    ChkList_Atsu(0).SetItemChecked(0, False)
                End If
                For i = 0 To Eltenia.kus.Kt_Kui(index).ns - 1
                    ChkList_Atsu(0).Items.Add(" " & Format$(Eltenia.kus.Kt_Kui(index).Atsu(i), "#0.0"))
                    If Eltenia.Prst.khn.Atsu(index).chkFlg(i) = 1 Then
                        ChkList_Atsu(0).SetItemChecked(i + 1, True)
                    Else
                        ChkList_Atsu(0).SetItemChecked(i + 1, False)
                    End If
                Next
            Else
                ' Each visible row list gets the full thickness range of the active diameter, with
                ' checks taken from that row's own flags.
                For i = 0 To Eltenia.kjk.k_n - 1
                    '-----肉厚チェックリスト初期化-----
                    ChkList_Atsu(i).Items.Clear()
                    ChkList_Atsu(i).Items.Add("全選択")

                    ' kAtsu is indexed by pile row first and pile table entry second, so each row
                    ' keeps its own thickness flags for the same diameter.
                    If Eltenia.Prst.khn.kAtsu(i, index).AllSlctFlg = 1 Then
                        ChkList_Atsu(i).SetItemChecked(0, True)
                    Else
                        ChkList_Atsu(i).SetItemChecked(0, False)
                    End If

                    For j = 0 To Eltenia.kus.Kt_Kui(index).ns - 1
                        ChkList_Atsu(i).Items.Add(" " & Format$(Eltenia.kus.Kt_Kui(index).Atsu(j), "#0.0"))
                        If Eltenia.Prst.khn.kAtsu(i, index).chkFlg(j) = 1 Then
                            ChkList_Atsu(i).SetItemChecked(j + 1, True)
                        Else
                            ChkList_Atsu(i).SetItemChecked(j + 1, False)
                        End If
                    Next j
                Next

            End If

            ' Setting the index raises Cmb_Atsu_Kei_SelectedIndexChanged when the index changes.
            ' That handler saves the lists just built back into the same flags and rebuilds them,
            ' so the stored state does not change.
            Cmb_Kei.SelectedIndex = ActivePrstKeiIndex

        End If
        '\\----- 材質 -----//
        If Eltenia.Prst.khn.ZaiDifFlg = 0 Then
            Chk_Dif_Zai.Checked = False
            For i = 0 To 2
                If i = 0 Then
                    Lbl_Zai(i).Visible = True
                    ChkList_Zai(i).Visible = True
                Else
                    Lbl_Zai(i).Visible = False
                    ChkList_Zai(i).Visible = False
                End If
            Next
        Else
            Chk_Dif_Zai.Checked = True
            For i = 0 To 2
                If i < Eltenia.kjk.k_n Then
                    Lbl_Zai(i).Visible = True
                    ChkList_Zai(i).Visible = True
                Else
                    Lbl_Zai(i).Visible = False
                    ChkList_Zai(i).Visible = False
                End If
            Next
        End If

        If Eltenia.Prst.khn.ZaiDifFlg = 0 Then
            ChkList_Zai(0).Items.Clear()

            ' In shared mode, chkFlg positions 0 and 1 stand for different names depending on bsw,
            ' because the list contents switch with it.
            If Eltenia.kjk.bsw = 1 Then
                For i = 0 To 1
                    ChkList_Zai(0).Items.Add(h_Zai(i))
                    If Eltenia.Prst.khn.Zai.chkFlg(i) = 1 Then
                        ChkList_Zai(0).SetItemChecked(i, True)
                    Else
                        ChkList_Zai(0).SetItemChecked(i, False)
                    End If
                Next i
            Else
                For i = 0 To 3
                    ChkList_Zai(0).Items.Add(t_Zai(i))
                    If Eltenia.Prst.khn.Zai.chkFlg(i) = 1 Then
                        ChkList_Zai(0).SetItemChecked(i, True)
                    Else
                        ChkList_Zai(0).SetItemChecked(i, False)
                    End If
                Next

            End If

        Else

            For i = 0 To Eltenia.kjk.k_n - 1
                ChkList_Zai(i).Items.Clear()
                ' Only row 0 gets the two-item list when bsw is 1. The other rows, and every row
                ' when bsw is 0, get the four-item list.
                If i = 0 And Eltenia.kjk.bsw = 1 Then
                    For index = 0 To 1
                        ChkList_Zai(i).Items.Add(h_Zai(index))
                        If Eltenia.Prst.khn.kZai(i).chkFlg(index) = 1 Then
                            ChkList_Zai(i).SetItemChecked(index, True)

                        Else
                            ChkList_Zai(i).SetItemChecked(index, False)

                        End If
                    Next

                Else
                    For index = 0 To 3
                        ChkList_Zai(i).Items.Add(t_Zai(index))
                        If Eltenia.Prst.khn.kZai(i).chkFlg(index) = 1 Then
                            ChkList_Zai(i).SetItemChecked(index, True)

                        Else
                            ChkList_Zai(i).SetItemChecked(index, False)

                        End If
                    Next

                End If

            Next i

        End If

        ' Redraws picture 11 of the main form for the current row count and cut setting.
        Dsp_GmnPic.Draw_KuiSun(frmMain.Pic_bm(11), frmMain.Pic_gm(11), Eltenia.kjk.k_n, Eltenia.kus.CutSw, 2)

        ' The labels show which spans the a coefficients cover. a2 appears from two rows and a3
        ' from three, and a4 always runs from the last row to the right edge. This matches the
        ' sums in Set_Prst_Jkn and the checks in Chk_PrstData.
        If Eltenia.kjk.k_n = 1 Then
            Lbl_Jbk_a2.Text = ""
            Pnl_Jbk_a2.Visible = False
            Pnl_Jbk_a3.Visible = False
            Lbl_Jbk_a4.Text = "a4：杭軸(1列目)～上部工右端"
            Txt_Jbk_a4.Enabled = True
        ElseIf Eltenia.kjk.k_n = 2 Then
            Pnl_Jbk_a2.Visible = True
            Lbl_Jbk_a2.Text = "a2：杭軸(1列目)～杭軸(2列目)"
            Pnl_Jbk_a3.Visible = False
            Lbl_Jbk_a4.Text = "a4：杭軸(2列目)～上部工右端"
            Txt_Jbk_a4.Enabled = True
        Else
            Pnl_Jbk_a2.Visible = True
            Lbl_Jbk_a2.Text = "a2：杭軸(1列目)～杭軸(2列目)"
            Pnl_Jbk_a3.Visible = True
            Lbl_Jbk_a3.Text = "a3：杭軸(2列目)～杭軸(3列目)"
            Lbl_Jbk_a4.Text = "a4：杭軸(3列目)～上部工右端"
            Txt_Jbk_a4.Enabled = True
        End If

        ' Two decimals, the same format the Leave handlers write, so refilling the tab does not
        ' change what the user typed.
        Txt_Jbk_a1.Text = Format$(Eltenia.Prst.Std.Jbk.ksu_a(0), "#0.00")
        Txt_Jbk_a2.Text = Format$(Eltenia.Prst.Std.Jbk.ksu_a(1), "#0.00")
        Txt_Jbk_a3.Text = Format$(Eltenia.Prst.Std.Jbk.ksu_a(2), "#0.00")
        Txt_Jbk_a4.Text = Format$(Eltenia.Prst.Std.Jbk.ksu_a(3), "#0.00")

        Txt_Kui_Ume.Text = Format$(Eltenia.Prst.Std.Kui.ksu_d, "#0.00")

        Txt_Kui_Marume.Text = Format$(Eltenia.Prst.Std.Kui.marume, "#0.00")

        ' The grid must be filled before Draw_JBK uses it. Set_Jbk_Zahyo_Scl must set sd.scl,
        ' x_min and y_min before Disp_Zahyo_No maps points to pixels.
        frmTabJbko.Set_Grid_Jbk_Data(frmTabJbko.GridofJbk)

        Set_Jbk_Zahyo_Scl()
        Dsp_GmnPic.Draw_JBK(frmMain.Pic_bm(12), frmMain.Pic_gm(12), frmTabJbko.GridofJbk)

        ' While EditPrstJbkNoFlg is 0 (no point toggled by mouse), every refill recomputes the
        ' flags to the rightmost points. After a mouse edit, the manual choice is kept.
        If EditPrstJbkNoFlg = 0 Then
            Auto_Zahyo_No(frmMain.Pic_bm(12), frmMain.Pic_gm(12))
        End If
        Call Disp_Zahyo_No(frmMain.Pic_bm(12), frmMain.Pic_gm(12), Eltenia.jbk)

        ' The curtain wall inputs are editable only when bsw and sw_Cwl are both 0. Chk_PrstData
        ' checks them and Set_Prst_Jkn rescales the wall under that same condition.
        If Eltenia.kjk.bsw = 1 Or Eltenia.kjk.sw_Cwl = 1 Then
            Grp_Shp_Ktn.Enabled = False

        Else
            Grp_Shp_Ktn.Enabled = True
        End If

        If Pic_Cwl_bm IsNot Nothing Then Pic_Cwl_bm.Dispose()
        Pic_Cwl_bm = Graphics.FromImage(Pic_Ktn_Type.Image)
        ' The diagram is chosen by curtain type, e.g. tp 3 draws Bmp_prcwl(2). tp has to lie
        ' between 1 and 5 for the index to be valid.
        Pic_Cwl_bm.DrawImage(Bmp_prcwl(Eltenia.cwl.tp - 1), 0, 0, Bmp_prcwl(Eltenia.cwl.tp - 1).Width, Bmp_prcwl(Eltenia.cwl.tp - 1).Height)
        Pic_Ktn_Type.Invalidate()

        Txt_Ktn_Kaburi1.Text = Format$(Eltenia.Prst.Std.Ctn.Kaburi1, "#0.000")
        Txt_Ktn_Kaburi2.Text = Format$(Eltenia.Prst.Std.Ctn.Kaburi2, "#0.000")
        Txt_Ktn_Slope.Text = Format$(Eltenia.Prst.Std.Ctn.Slope, "#0.000")

        ' With IchiFlg 1, Set_Prst_Jkn computes the first cover for each case as diameter × (a1 -
        ' 0.5), so its box is disabled.
        If Eltenia.Prst.Std.Ctn.IchiFlg = 1 Then
            Chk_Ktn_Kaburi.Checked = True
            Txt_Ktn_Kaburi1.Enabled = False
        Else
            Chk_Ktn_Kaburi.Checked = False
            Txt_Ktn_Kaburi1.Enabled = True
        End If

        ' The enabled boxes follow what Set_Prst_Jkn reads for each type: types 1 and 2 use cover
        ' 2 and the slope, type 3 uses neither, and the other types use cover 2 only.
        If Eltenia.cwl.tp = 1 Or Eltenia.cwl.tp = 2 Then
            Txt_Ktn_Kaburi2.Enabled = True
            Txt_Ktn_Slope.Enabled = True

        ElseIf Eltenia.cwl.tp = 3 Then
            Txt_Ktn_Kaburi2.Enabled = False
            Txt_Ktn_Slope.Enabled = False

        Else
            Txt_Ktn_Kaburi2.Enabled = True
            Txt_Ktn_Slope.Enabled = False

        End If
    End Sub

    '上部工座標番号表示用のスケール設定
    Public Sub Set_Jbk_Zahyo_Scl()

        Dim wx As Double
        Dim wy As Double
        Dim sclx, scly, scl_max As Double

        ' Finds the point extents and chooses one scale, in pixels per model unit, for both axes,
        ' so the drawing keeps its aspect ratio.
        zx_min = Pic_Para_Jbk.ClientRectangle.Left
        zx_max = Pic_Para_Jbk.ClientRectangle.Width
        zy_min = Pic_Para_Jbk.ClientRectangle.Top
        zy_max = Pic_Para_Jbk.ClientRectangle.Height
        wx = zx_max - zx_min
        wy = zy_max - zy_min

        Dim Zahyo_Cnt As Integer
        Dim Zx(0) As Double
        Dim Zy(0) As Double

        ' The extents start at x_max = -1 and x_min = 0 rather than at the first point, so the
        ' minimum side always includes 0. With no points, the range is -1 to 0 on both axes.
        x_max = -1.0
        x_min = 0.0
        y_max = -1.0
        y_min = 0.0

        For i As Integer = 0 To Eltenia.jbk.np - 1
            ReDim Preserve Zx(i)
            ReDim Preserve Zy(i)
            Zx(i) = Eltenia.jbk.xx(i)
            Zy(i) = Eltenia.jbk.yy(i)
            Zahyo_Cnt += 1
            If Zx(i) > x_max Then
                x_max = Zx(i)
            End If
            If Zx(i) < x_min Then
                x_min = Zx(i)
            End If
            If Zy(i) > y_max Then
                y_max = Zy(i)
            End If
            If Zy(i) < y_min Then
                y_min = Zy(i)
            End If
        Next i

        ' Model units per pixel on each axis, with 4/3 of a unit added to the range as margin; the
        ' larger ratio marks the tighter axis. Example: x from 0 to 10 on 400 pixels gives (10 +
        ' 4/3) / 400 = 0.0283, and y from 0 to 5 on 300 pixels gives 0.0211. scl_max is then
        ' 0.0283, and sd.scl becomes CInt(35.3) = 35.
        sclx = Math.Abs(x_max - x_min + 4 / 3) / (Pic_Para_Jbk.ClientRectangle.Width - Pic_Para_Jbk.ClientRectangle.Left)
        scly = Math.Abs(y_max - y_min + 4 / 3) / (Pic_Para_Jbk.ClientRectangle.Height - Pic_Para_Jbk.ClientRectangle.Top)

        If sclx > scly Then
            scl_max = sclx
        Else
            scl_max = scly
        End If

        ' sd.scl is shared with Disp_Zahyo_No, Pic_Para_Jbk_MouseDown and Sel_Zahyo_No, rounded to
        ' a whole number of pixels per unit.
        sd.scl = CInt(1 / scl_max)

    End Sub

    'コントロールラインの通る座標定義点番号の自動設定
    Public Sub Auto_Zahyo_No(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        ' Flags every point whose x is within 0.0001 of the largest x, i.e. the right edge of the
        ' superstructure, and clears all others. Set_Prst_Jkn moves exactly the flagged points
        ' when it rescales the width. Example: x values 0, 5, 5.00005 and 3 flag the second and
        ' third points. With np = 0, the flags are left unchanged.
        Dim sx As Double = -999.0
        Dim i As Integer

        If Eltenia.jbk.np > 0 Then
            For i = 0 To Eltenia.jbk.np - 1
                If Eltenia.jbk.xx(i) > sx Then
                    sx = Eltenia.jbk.xx(i)
                End If
            Next i
            For i = 0 To Eltenia.jbk.np - 1
                If Math.Abs(Eltenia.jbk.xx(i) - sx) < 0.0001 Then
                    Eltenia.Prst.Std.Jbk.ZahyoFlg(i) = 1
                Else
                    Eltenia.Prst.Std.Jbk.ZahyoFlg(i) = 0
                End If
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Writes the on-screen checks and text back into Eltenia.Prst, the reverse of SetTabData_Para.
    ''' Diameter flags are rebuilt for the whole table. Thickness flags are saved only for the
    ''' diameter active in the combo box, so checks for other diameters rely on having been saved
    ''' when the combo last changed.
    ''' </summary>
    Public Sub GetTabData_Para()

        Dim i As Integer
        Dim z_rng As Integer = 0
        Dim slct_KeiID_slct As Integer = 0
        i = 0
        ' Example: with four diameters and items 1 and 3 checked, chkFlg becomes 0,1,0,1,
        ' slct_KeiID becomes 1,3, slct_Kei holds those two diameters, and slct_n is 2.
        For j As Integer = 0 To Eltenia.kus.Kt_Num
            If ChkList_Kei.GetItemChecked(j) = True Then
                Eltenia.Prst.khn.Kei.chkFlg(j) = 1
                Eltenia.Prst.khn.Kei.slct_KeiID(i) = j
                Eltenia.Prst.khn.Kei.slct_Kei(i) = Eltenia.kus.Kt_Kui(j).Kuikei
                i = i + 1
            Else
                Eltenia.Prst.khn.Kei.chkFlg(j) = 0
            End If
        Next
        Eltenia.Prst.khn.Kei.slct_n = i

        ' ActivePrstKeiIndex, not the combo's live index, chooses the diameter, so the lists are
        ' stored under the diameter they were built for.
        If Cmb_Kei.SelectedIndex > -1 Then
            slct_KeiID_slct = Eltenia.Prst.khn.Kei.slct_KeiID(ActivePrstKeiIndex)
            If Chk_Dif_t.Checked = False Then
                Eltenia.Prst.khn.ItaDifFlg = 0
                ' A list with nothing checked, including the select-all item, resets that
                ' diameter's entry through Init rather than storing its flags item by item.
                If ChkList_Atsu(0).CheckedItems.Count = 0 Then
                    Eltenia.Prst.khn.Atsu(slct_KeiID_slct).Init()
                Else
                    If ChkList_Atsu(0).GetItemChecked(0) = True Then
                        Eltenia.Prst.khn.Atsu(slct_KeiID_slct).AllSlctFlg = 1
                    Else
                        Eltenia.Prst.khn.Atsu(slct_KeiID_slct).AllSlctFlg = 0
                    End If
                    i = 0
                    For j As Integer = 0 To Eltenia.kus.Kt_Kui(slct_KeiID_slct).ns - 1
                        ' Item j + 1 is thickness j. Checked thicknesses are packed into slct_Atsu
                        ' in list order, e.g. items 2 and 4 checked store thicknesses 1 and 3 at
                        ' slct_Atsu(0) and (1), giving slct_n = 2.
                        If ChkList_Atsu(0).GetItemChecked(j + 1) = True Then
                            Eltenia.Prst.khn.Atsu(slct_KeiID_slct).chkFlg(j) = 1
                            Eltenia.Prst.khn.Atsu(slct_KeiID_slct).slct_Atsu(i) = Eltenia.kus.Kt_Kui(slct_KeiID_slct).Atsu(j)
                            i = i + 1
                        Else
                            Eltenia.Prst.khn.Atsu(slct_KeiID_slct).chkFlg(j) = 0
                        End If
                    Next j
                    Eltenia.Prst.khn.Atsu(slct_KeiID_slct).slct_n = i
                End If

            Else
                Eltenia.Prst.khn.ItaDifFlg = 1

                For k As Integer = 0 To Eltenia.kjk.k_n - 1
                    If ChkList_Atsu(k).CheckedItems.Count = 0 Then
                        Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).Init()

                    Else
                        If ChkList_Atsu(k).GetItemChecked(0) = True Then
                            Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).AllSlctFlg = 1
                        Else
                            Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).AllSlctFlg = 0
                        End If
                        i = 0
                        For j As Integer = 0 To Eltenia.kus.Kt_Kui(slct_KeiID_slct).ns - 1
                            If ChkList_Atsu(k).GetItemChecked(j + 1) = True Then
                                Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).chkFlg(j) = 1
                                Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).slct_Atsu(i) = Eltenia.kus.Kt_Kui(slct_KeiID_slct).Atsu(j)
                                i = i + 1

                            Else
                                Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).chkFlg(j) = 0

                            End If

                        Next
                        Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).slct_n = i
                    End If

                Next

            End If
        End If

        '\\----- 材質 -----//
        If Chk_Dif_Zai.Checked = False Then

            Eltenia.Prst.khn.ZaiDifFlg = 0
            ' z_rng is the item count SetTabData_Para put in the list: 2 when bsw is 1, 4
            ' otherwise. slct_Zai stores the list position j, which Set_Prst_Jkn later turns into
            ' a material type by adding 1.
            If Eltenia.kjk.bsw = 1 Then
                z_rng = 2
            Else
                z_rng = 4
            End If

            i = 0
            For j = 0 To z_rng - 1

                If ChkList_Zai(0).GetItemChecked(j) = True Then
                    Eltenia.Prst.khn.Zai.chkFlg(j) = 1
                    Eltenia.Prst.khn.Zai.slct_Zai(i) = j
                    i = i + 1
                Else
                    Eltenia.Prst.khn.Zai.chkFlg(j) = 0
                End If
            Next
            Eltenia.Prst.khn.Zai.slct_n = i
        Else
            Eltenia.Prst.khn.ZaiDifFlg = 1
            For k = 0 To Eltenia.kjk.k_n - 1
                ' As in SetTabData_Para, only row 0 uses the two-item list when bsw is 1.
                If k = 0 And Eltenia.kjk.bsw = 1 Then
                    z_rng = 2
                Else
                    z_rng = 4
                End If
                i = 0
                For j = 0 To z_rng - 1

                    If ChkList_Zai(k).GetItemChecked(j) = True Then
                        Eltenia.Prst.khn.kZai(k).chkFlg(j) = 1
                        Eltenia.Prst.khn.kZai(k).slct_Zai(i) = j
                        i = i + 1
                    Else
                        Eltenia.Prst.khn.kZai(k).chkFlg(j) = 0
                    End If
                Next
                Eltenia.Prst.khn.kZai(k).slct_n = i

            Next


        End If

        If Chk_Buzai_Auto.Checked = True Then
            Eltenia.Prst.khn.BziAutoFlg = 1
        Else
            Eltenia.Prst.khn.BziAutoFlg = 0
        End If
        ' ReDim without Preserve replaces the array with four new elements, all assigned below, so
        ' Chk_PrstData and Set_Prst_Jkn can always read indices 0 to 3.
        ReDim Eltenia.Prst.Std.Jbk.ksu_a(3)
        ' Val reads empty or non-numeric text as 0, the same way the Leave handlers rewrite these
        ' boxes.
        Eltenia.Prst.Std.Jbk.ksu_a(0) = Val(Txt_Jbk_a1.Text)
        Eltenia.Prst.Std.Jbk.ksu_a(1) = Val(Txt_Jbk_a2.Text)
        Eltenia.Prst.Std.Jbk.ksu_a(2) = Val(Txt_Jbk_a3.Text)
        Eltenia.Prst.Std.Jbk.ksu_a(3) = Val(Txt_Jbk_a4.Text)

        Eltenia.Prst.Std.Kui.ksu_d = Val(Txt_Kui_Ume.Text)
        Eltenia.Prst.Std.Kui.marume = Val(Txt_Kui_Marume.Text)

        Eltenia.Prst.Std.Ctn.Kaburi1 = Val(Txt_Ktn_Kaburi1.Text)
        Eltenia.Prst.Std.Ctn.Kaburi2 = Val(Txt_Ktn_Kaburi2.Text)
        Eltenia.Prst.Std.Ctn.Slope = Val(Txt_Ktn_Slope.Text)

        If Chk_Ktn_Kaburi.Checked = True Then
            Eltenia.Prst.Std.Ctn.IchiFlg = 1
        Else
            Eltenia.Prst.Std.Ctn.IchiFlg = 0
        End If

    End Sub

    ''' <summary>
    ''' Changing diameter first saves the lists under the previous diameter, which
    ''' ActivePrstKeiIndex still holds. It then moves ActivePrstKeiIndex to the new position and
    ''' rebuilds the lists from that diameter's flags. Doing the steps in the other order would
    ''' store one diameter's checks under another.
    ''' </summary>
    Private Sub Cmb_Atsu_Kei_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Kei.SelectedIndexChanged
        Dim index As Integer
        Dim sender_org As ComboBox = CType(sender, ComboBox)

        Dim slct_KeiID_slct As Integer = 0

        Dim j As Integer
        ' Here index counts the packed thicknesses, not a table position.
        index = 0
        If Cmb_Kei.SelectedIndex > -1 Then
            slct_KeiID_slct = Eltenia.Prst.khn.Kei.slct_KeiID(ActivePrstKeiIndex)
            If Chk_Dif_t.Checked = False Then
                Eltenia.Prst.khn.ItaDifFlg = 0
                If ChkList_Atsu(0).CheckedItems.Count = 0 Then
                    Eltenia.Prst.khn.Atsu(slct_KeiID_slct).Init()
                Else
                    For j = 0 To Eltenia.kus.Kt_Kui(slct_KeiID_slct).ns - 1
                        If ChkList_Atsu(0).GetItemChecked(j + 1) = True Then
                            Eltenia.Prst.khn.Atsu(slct_KeiID_slct).chkFlg(j) = 1
                            Eltenia.Prst.khn.Atsu(slct_KeiID_slct).slct_Atsu(index) = Eltenia.kus.Kt_Kui(slct_KeiID_slct).Atsu(j)
                            index = index + 1
                        Else
                            Eltenia.Prst.khn.Atsu(slct_KeiID_slct).chkFlg(j) = 0
                        End If
                    Next j
                    Eltenia.Prst.khn.Atsu(slct_KeiID_slct).slct_n = index
                End If

            Else
                Eltenia.Prst.khn.ItaDifFlg = 1

                For k As Integer = 0 To Eltenia.kjk.k_n - 1
                    If ChkList_Atsu(k).CheckedItems.Count = 0 Then
                        Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).Init()

                    Else
                        index = 0
                        For j = 0 To Eltenia.kus.Kt_Kui(slct_KeiID_slct).ns - 1
                            If ChkList_Atsu(k).GetItemChecked(j + 1) = True Then
                                Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).chkFlg(j) = 1
                                Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).slct_Atsu(index) = Eltenia.kus.Kt_Kui(slct_KeiID_slct).Atsu(j)
                                index = index + 1

                            Else
                                Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).chkFlg(j) = 0

                            End If

                        Next
                        Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).slct_n = index

                    End If

                Next

            End If
        End If

        ' From this point the new selection is active. When the combo has just been emptied,
        ' SelectedIndex is -1 and the rebuild below is skipped.
        ActivePrstKeiIndex = sender_org.SelectedIndex

        If Cmb_Kei.SelectedIndex > -1 Then
            slct_KeiID_slct = Eltenia.Prst.khn.Kei.slct_KeiID(ActivePrstKeiIndex)
            If Eltenia.Prst.khn.ItaDifFlg = 0 Then
                '-----肉厚チェックリスト初期化-----
                ChkList_Atsu(0).Items.Clear()
                ChkList_Atsu(0).Items.Add("全選択")
                If Eltenia.Prst.khn.Atsu(slct_KeiID_slct).AllSlctFlg = 1 Then
                    ChkList_Atsu(0).SetItemChecked(0, True)
                Else
                    ChkList_Atsu(0).SetItemChecked(0, False)
                End If
                For j = 0 To Eltenia.kus.Kt_Kui(slct_KeiID_slct).ns - 1
                    ChkList_Atsu(0).Items.Add(" " & Format$(Eltenia.kus.Kt_Kui(slct_KeiID_slct).Atsu(j), "#0.0"))
                    If Eltenia.Prst.khn.Atsu(slct_KeiID_slct).chkFlg(j) = 1 Then
                        ChkList_Atsu(0).SetItemChecked(j + 1, True)
                    Else
                        ChkList_Atsu(0).SetItemChecked(j + 1, False)
                    End If
                Next
            Else
                For k As Integer = 0 To Eltenia.kjk.k_n - 1
                    ChkList_Atsu(k).Items.Clear()
                    ChkList_Atsu(k).Items.Add("全選択")
                    If Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).AllSlctFlg = 1 Then
                        ChkList_Atsu(k).SetItemChecked(0, True)
                    Else
                        ChkList_Atsu(k).SetItemChecked(0, False)
                    End If

                    For j = 0 To Eltenia.kus.Kt_Kui(slct_KeiID_slct).ns - 1
                        ChkList_Atsu(k).Items.Add(" " & Format$(Eltenia.kus.Kt_Kui(slct_KeiID_slct).Atsu(j), "#0.0"))
                        If Eltenia.Prst.khn.kAtsu(k, slct_KeiID_slct).chkFlg(j) = 1 Then
                            ChkList_Atsu(k).SetItemChecked(j + 1, True)

                        Else
                            ChkList_Atsu(k).SetItemChecked(j + 1, False)

                        End If

                    Next
                Next

            End If

        End If

    End Sub
    ''' <summary>
    ''' Opens the result form modally, without the file comparison done by Btn_Dis_ParaRlst_Click.
    ''' </summary>
    Private Sub 結果画面ToolStripMenuItem_Click(sender As Object, e As EventArgs)

        frmRslt_Para.ShowDialog()

    End Sub
    ''' <summary>
    ''' Saves the diameter checks whenever the pointer leaves the list, then rebuilds what depends
    ''' on them. The combo restarts at the first selected diameter, and the thickness lists are
    ''' refilled from its flags. On-screen thickness checks are not saved here; the thickness lists'
    ''' own MouseLeave handler writes them.
    ''' </summary>
    Private Sub ChkList_Kei_MouseLeave(sender As Object, e As EventArgs) Handles ChkList_Kei.MouseLeave
        Dim i As Integer
        Dim slct_KeiID As Integer = 0
        i = 0
        For j As Integer = 0 To Eltenia.kus.Kt_Num
            If ChkList_Kei.GetItemChecked(j) = True Then
                Eltenia.Prst.khn.Kei.chkFlg(j) = 1
                Eltenia.Prst.khn.Kei.slct_KeiID(i) = j
                Eltenia.Prst.khn.Kei.slct_Kei(i) = Eltenia.kus.Kt_Kui(j).Kuikei
                i += 1
            Else
                Eltenia.Prst.khn.Kei.chkFlg(j) = 0
            End If
        Next
        Eltenia.Prst.khn.Kei.slct_n = i

        If Eltenia.Prst.khn.Kei.slct_n > 0 Then
            ActivePrstKeiIndex = 0

            Cmb_Kei.Items.Clear()
            For j = 0 To Eltenia.Prst.khn.Kei.slct_n - 1
                Cmb_Kei.Items.Add(Eltenia.Prst.khn.Kei.slct_Kei(j))

            Next
            slct_KeiID = Eltenia.Prst.khn.Kei.slct_KeiID(ActivePrstKeiIndex)

            If Eltenia.Prst.khn.ItaDifFlg = 0 Then
                '-----肉厚チェックリスト初期化-----
                ChkList_Atsu(0).Items.Clear()
                ChkList_Atsu(0).Items.Add("全選択")
                If Eltenia.Prst.khn.Atsu(slct_KeiID).AllSlctFlg = 1 Then
                    ChkList_Atsu(0).SetItemChecked(0, True)
                Else
                    ChkList_Atsu(0).SetItemChecked(0, False)
                End If
                For j = 0 To Eltenia.kus.Kt_Kui(slct_KeiID).ns - 1
                    ChkList_Atsu(0).Items.Add(" " & Format$(Eltenia.kus.Kt_Kui(slct_KeiID).Atsu(j), "#0.0"))
                    If Eltenia.Prst.khn.Atsu(slct_KeiID).chkFlg(j) = 1 Then
                        ChkList_Atsu(0).SetItemChecked(j + 1, True)
                    Else
                        ChkList_Atsu(0).SetItemChecked(j + 1, False)
                    End If
                Next
            Else
                For i = 0 To Eltenia.kjk.k_n - 1
                    '-----肉厚チェックリスト初期化-----
                    ChkList_Atsu(i).Items.Clear()
                    ChkList_Atsu(i).Items.Add("全選択")

                    If Eltenia.Prst.khn.kAtsu(i, slct_KeiID).AllSlctFlg = 1 Then
                        ChkList_Atsu(i).SetItemChecked(0, True)

                    Else
                        ChkList_Atsu(i).SetItemChecked(0, False)
                    End If
                    For j = 0 To Eltenia.kus.Kt_Kui(slct_KeiID).ns - 1
                        ChkList_Atsu(i).Items.Add(" " & Format$(Eltenia.kus.Kt_Kui(slct_KeiID).Atsu(j), "#0.0"))
                        If Eltenia.Prst.khn.kAtsu(i, slct_KeiID).chkFlg(j) = 1 Then
                            ChkList_Atsu(i).SetItemChecked(j + 1, True)

                        Else
                            ChkList_Atsu(i).SetItemChecked(j + 1, False)

                        End If
                    Next j
                Next

            End If
        Else
            ' With no diameter selected, the combo and the visible thickness lists are emptied,
            ' and -1 marks the empty state; SetTabData_Para later turns it back into 0.
            Cmb_Kei.Items.Clear()
            ActivePrstKeiIndex = -1
            Cmb_Kei.SelectedIndex = ActivePrstKeiIndex
            If Eltenia.Prst.khn.ItaDifFlg = 0 Then
                '-----肉厚チェックリスト初期化---
                ChkList_Atsu(0).Items.Clear()

            Else
                For i = 0 To Eltenia.kjk.k_n - 1
                    '-----肉厚チェックリスト初期化-----
                    ChkList_Atsu(i).Items.Clear()
                Next

            End If

        End If
        ' Assigning the index raises the combo's change handler when it differs. Because the lists
        ' were just rebuilt from the stored flags of slct_KeiID(0), its save step writes the same
        ' values back.
        Cmb_Kei.SelectedIndex = ActivePrstKeiIndex


    End Sub

    ''' <summary>
    ''' Changes to any thickness list are saved through the full GetTabData_Para as soon as the
    ''' pointer leaves that list.
    ''' </summary>
    Private Sub ChkList_Atsu_Kui_MouseLeave(sender As Object, e As EventArgs) Handles ChkList_Atsu_Kui0.MouseLeave, ChkList_Atsu_Kui1.MouseLeave, ChkList_Atsu_Kui2.MouseLeave
        GetTabData_Para()
    End Sub

    ''' <summary>
    ''' Keeps the select-all item in step. Selecting item 0 copies its check to every thickness, and
    ''' a thickness left unchecked clears item 0. Checking the last thickness by hand does not set
    ''' item 0 again.
    ''' </summary>
    Private Sub ChkList_Atsu_SelectedValueChanged(sender As Object, e As EventArgs) Handles ChkList_Atsu_Kui0.SelectedValueChanged, ChkList_Atsu_Kui1.SelectedValueChanged, ChkList_Atsu_Kui2.SelectedValueChanged
        Dim chkbx As CheckedListBox = CType(sender, CheckedListBox)
        Dim c As Integer

        If chkbx.SelectedIndex = 0 Then
            If chkbx.GetItemChecked(chkbx.SelectedIndex) = True Then
                For c = 1 To chkbx.Items.Count - 1
                    chkbx.SetItemChecked(c, True)

                Next
            Else
                For c = 1 To chkbx.Items.Count - 1
                    chkbx.SetItemChecked(c, False)

                Next
            End If

        Else
            If chkbx.GetItemChecked(chkbx.SelectedIndex) = False Then
                chkbx.SetItemChecked(0, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Material checks are saved through GetTabData_Para when the pointer leaves any material list.
    ''' </summary>
    Private Sub ChkList_Zai_Kokn_MouseLeave(sender As Object, e As EventArgs) Handles ChkList_Zai_Kokn0.MouseLeave, ChkList_Zai_Kokn1.MouseLeave, ChkList_Zai_Kokn2.MouseLeave
        GetTabData_Para()

    End Sub
    ''' <summary>
    ''' This button sets PRSTRSLTFLG to 1, and Btn_Cal_Para_Click sets it to 0 before opening the
    ''' same form, so the result form can tell the two paths apart.
    ''' </summary>
    Private Sub Btn_Dis_ParaRlst_Click(sender As Object, e As EventArgs) Handles Btn_Dis_ParaRlst.Click
        Dim tab_ptn_base As Integer
        Dim tab_ptn As Integer
        PRSTRSLTFLG = 1 '(0:設定画面から結果処理画面が呼び出された。1:次のパターン)

        '----- 総当たり計算結果処理へのパラメータ設定 start -----//
        If File.Exists(ELTENIA_PATH & "\CW_PRST_KEKKA.DAT") Then ' ケース用のデータファイルが存在する。
            SaveFileAs("ELTENIA_WIN_NOW.INP", 1)
            ' Compares the current data, saved as ELTENIA_WIN_NOW.INP, with the base and case files
            ' written by the run. The return-code combination below is treated as a mismatch, and
            ' the user is asked, with No as the default.
            tab_ptn_base = OpenFileAs_CHK(ELTENIA_PATH & "\ELTENIA_WIN_BASEPRST.CAL", ELTENIA_PATH & "\ELTENIA_WIN_NOW.INP")
            tab_ptn = OpenFileAs_CHK(ELTENIA_PATH & "\ELTENIA_WIN_CASEPRST.CAL", ELTENIA_PATH & "\ELTENIA_WIN_NOW.INP")
            ' If the user answers Yes, or the codes do not form this combination, execution falls
            ' through to open the result form.
            If (tab_ptn_base = 3 And tab_ptn = 4) Or tab_ptn = 3 Then
                Dim msg As String = "現在のデータと総当たり計算を行ったデータが異なります" & Chr(13) & Chr(13) & "計算結果を表示しますか？"
                Dim style As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2
                Dim title As String = "確認"
                Dim result As MsgBoxResult = MsgBox(msg, style, title)
                If result = MsgBoxResult.No Then
                    Exit Sub
                End If

            End If

        Else  ' 総当たり計算が行われた結果ファイルが存在しない。
            ' The Er* globals are read by frmMsgError, so all of them are set before ShowDialog.
            ErrIndex = 0
            ErType = 1
            ErNumber = 17
            ErMsgMoji = "総当たり計算の結果ファイルがありません"
            ErMsgTitl = "エラー"
            frmMsgError.ShowDialog()
            Exit Sub

        End If

        frmRslt_Para.ShowDialog()

    End Sub

    ''' <summary>
    ''' Maps the click back to model coordinates using the inverse of Disp_Zahyo_No's mapping. The
    ''' point is shifted 5 pixels right and 7.5 pixels down toward the drawn label, and the flag of
    ''' the nearest point within 10 pixels is toggled.
    ''' </summary>
    Private Sub Pic_Para_Jbk_MouseDown(sender As Object, e As MouseEventArgs) Handles Pic_Para_Jbk.MouseDown
        Dim X_temp As Double
        Dim Y_temp As Double
        Dim gr_x As Double
        Dim gr_y As Double

        If X_temp = e.X And Y_temp = e.Y Then Exit Sub
        X_temp = e.X
        Y_temp = e.Y
        ' Example: with sd.scl = 35 and x_min = 0, a click at X = 100 gives (100 + 5 - 35) / 35 =
        ' 2.0 units.
        gr_x = (X_temp + 2.5 * 2 - sd.scl) / sd.scl + x_min
        gr_y = (Pic_Para_Jbk.ClientRectangle.Height - sd.scl * 0.5 - (Y_temp + 7.5)) / sd.scl + y_min
        ' 左クリックでのオプション (1)

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' 最も近い点を取り出し
            Dim ck_jbk_no As Integer = Sel_Zahyo_No(Eltenia.jbk, gr_x, gr_y, 10 / sd.scl)
            ' The tolerance 10 / sd.scl is 10 pixels expressed in model units. A result of -1
            ' means no point was close enough, and nothing changes.
            If ck_jbk_no >= 0 Then
                ' The superstructure is drawn again before the labels are painted with the toggled
                ' flag.
                Call Dsp_GmnPic.Draw_JBK(frmMain.Pic_bm(12), frmMain.Pic_gm(12), frmTabJbko.GridofJbk)

                If Eltenia.Prst.Std.Jbk.ZahyoFlg(ck_jbk_no) = 0 Then
                    Eltenia.Prst.Std.Jbk.ZahyoFlg(ck_jbk_no) = 1
                Else
                    Eltenia.Prst.Std.Jbk.ZahyoFlg(ck_jbk_no) = 0
                End If

                Call Disp_Zahyo_No(frmMain.Pic_bm(12), frmMain.Pic_gm(12), Eltenia.jbk)

                ' Marks the flags as edited by hand, so SetTabData_Para stops replacing them with
                ' Auto_Zahyo_No's choice.
                EditPrstJbkNoFlg = 1

                Pic_Para_Jbk.Refresh()

            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the index of the point nearest to (mx, my) within distance gos, or -1 if there is
    ''' none. A square test against the current best radius filters first, then the squared distance
    ''' decides. Each hit shrinks the radius to its own distance, and ties go to the later point
    ''' because the test is &lt;=. Example: with gos = 0.3 and points at distances 0.2 and then 0.1,
    ''' the second point is returned.
    ''' </summary>
    Private Function Sel_Zahyo_No(ByVal jbk As jyobukou, ByVal mx As Double, ByVal my As Double, ByVal gos As Double) As Integer
        Dim sno As Integer
        Dim i As Integer
        Dim dx, dy, length As Double
        Dim temp_no As Integer
        Dim temp_gos As Double
        Dim temp_length As Double


        temp_gos = gos
        temp_length = gos * gos
        temp_no = -1

        For i = 0 To jbk.np - 1
            dx = Math.Abs(mx - jbk.xx(i))
            dy = Math.Abs(my - jbk.yy(i))
            If dx <= temp_gos AndAlso dy <= temp_gos Then
                length = dx * dx + dy * dy
                If length <= temp_length Then
                    temp_no = i
                    temp_gos = Math.Sqrt(length)
                    temp_length = length
                End If
            End If
        Next i

        sno = temp_no
        Sel_Zahyo_No = sno
        Exit Function
    End Function

    ''' <summary>
    ''' Paints each point's 1-based number near its pixel position: yellow when unflagged, pink with
    ''' a red 6-pixel dot when flagged. x_min sits one scale unit right of the left edge and y_min
    ''' half a unit above the bottom, with y growing upward. Example: sd.scl = 35, x_min = 0 and x =
    ''' 2 give xw = 35 + 70 = 105, and the label starts 10 pixels per digit left and 20 pixels up.
    ''' </summary>
    Private Sub Disp_Zahyo_No(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal jbk As jyobukou)

        Dim i As Integer
        Dim xw As Single
        Dim yw As Single

        Dim font2 As New Font("ＭＳ ゴシック", 14)


        For i = 0 To jbk.np - 1

            xw = Pic_gm.ClientRectangle.Left + sd.scl + CInt((jbk.xx(i) - x_min) * sd.scl)
            yw = Pic_gm.ClientRectangle.Height - sd.scl * 0.5 - CInt((jbk.yy(i) - y_min) * sd.scl)

            If Eltenia.Prst.Std.Jbk.ZahyoFlg(i) = 0 Then
                Pic_bm.DrawString((i + 1).ToString(), font2, Brushes.Yellow, xw - 10 * Len(((i + 1).ToString)), yw - 20)

            Else
                Pic_bm.DrawString((i + 1).ToString(), font2, Brushes.Pink, xw - 10 * Len(((i + 1).ToString)), yw - 20)

                Pic_bm.FillEllipse(Brushes.Red, xw - 3, yw - 3, 6, 6)
            End If

        Next i

        ' The font is created per call and released here. Invalidate makes the picture box repaint
        ' from the bitmap.
        font2.Dispose()
        Pic_gm.Invalidate()

    End Sub

    ''' <summary>
    ''' Switches between one thickness list for every row (labelled 全杭列) and one list per row. The
    ''' flag is written before SetTabData_Para rebuilds the tab from stored data, so the layout
    ''' follows the new mode, and on-screen checks not yet saved are replaced by the stored flags.
    ''' </summary>
    Private Sub Chk_Same_t_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Dif_t.CheckedChanged
        If CType(sender, CheckBox).Checked = False Then
            Eltenia.Prst.khn.ItaDifFlg = 0
            Lbl_Atsu(0).Text = "全杭列"
            For i As Integer = 1 To 2
                Lbl_Atsu(i).Visible = False
                ChkList_Atsu(i).Visible = False

            Next
        Else
            Eltenia.Prst.khn.ItaDifFlg = 1
            For i As Integer = 0 To Eltenia.kjk.k_n - 1
                Lbl_Atsu(i).Text = ("杭" & (i + 1) & "列目")

            Next
            For i As Integer = 0 To Eltenia.kjk.k_n - 1
                Lbl_Atsu(i).Visible = True
                ChkList_Atsu(i).Visible = True

            Next
        End If

        SetTabData_Para()

    End Sub
    ''' <summary>
    ''' Same switch for the material lists, keyed on ZaiDifFlg.
    ''' </summary>
    Private Sub Chk_Same_Zai_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Dif_Zai.CheckedChanged

        If CType(sender, CheckBox).Checked = False Then
            Eltenia.Prst.khn.ZaiDifFlg = 0
            Lbl_Zai(0).Text = "全杭列"
            For i As Integer = 1 To 2
                Lbl_Zai(i).Visible = False
                ChkList_Zai(i).Visible = False

            Next
        Else
            Eltenia.Prst.khn.ZaiDifFlg = 1
            For i As Integer = 0 To Eltenia.kjk.k_n - 1
                Lbl_Zai(i).Text = ("杭" & (i + 1) & "列目")
            Next
            For i As Integer = 0 To Eltenia.kjk.k_n - 1
                Lbl_Zai(i).Visible = True
                ChkList_Zai(i).Visible = True

            Next
        End If

        SetTabData_Para()

    End Sub

    ''' <summary>
    ''' Chk_Settei_Para must run first, because the three flags it sets decide between the case
    ''' preview and the error list. Mk_Para_List then rebuilds Prst.Cs for frmChkParaCase to show.
    ''' </summary>
    Private Sub Btn_Chk_Para_Click(sender As Object, e As EventArgs) Handles Btn_Chk_Para.Click
        Chk_Settei_Para()
        If Eltenia.Prst.KeiFlg = 1 And Eltenia.Prst.AtsuFlg = 1 And Eltenia.Prst.ZaiFlg = 1 Then
            Mk_Para_List()
            frmChkParaCase.ShowDialog()
        Else
            ErrIndex = 0
            ErType = 1
            ErNumber = 18
            ErMsgMoji = "以下のパラメータが設定されていません"

            ' Each missing parameter adds its own line, so with diameter and material both missing
            ' the message has two bullet lines under the heading.
            If Eltenia.Prst.KeiFlg = 0 Then
                ErMsgMoji = ErMsgMoji & (Chr(13) & "・杭径")
            End If

            If Eltenia.Prst.AtsuFlg = 0 Then
                ErMsgMoji = ErMsgMoji & (Chr(13) & "・肉厚")
            End If

            If Eltenia.Prst.ZaiFlg = 0 Then
                ErMsgMoji = ErMsgMoji & (Chr(13) & "・材質")
            End If

            ErMsgTitl = "入力エラー"

            frmMsgError.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Recomputes KeiFlg, AtsuFlg and ZaiFlg from the stored selection counts, starting from 0 so
    ''' that no earlier value survives. AtsuFlg and ZaiFlg are evaluated only when at least one
    ''' diameter is selected. Each becomes 1 if any selected diameter, or any row in per-row mode,
    ''' has at least one choice.
    ''' </summary>
    Private Sub Chk_Settei_Para()
        Dim slct_KeiID_slct As Integer = 0
        Eltenia.Prst.KeiFlg = 0
        Eltenia.Prst.AtsuFlg = 0
        Eltenia.Prst.ZaiFlg = 0

        If Eltenia.Prst.khn.Kei.slct_n > 0 Then
            Eltenia.Prst.KeiFlg = 1

            For i As Integer = 0 To Eltenia.Prst.khn.Kei.slct_n - 1
                slct_KeiID_slct = Eltenia.Prst.khn.Kei.slct_KeiID(i)
                If Eltenia.Prst.khn.ItaDifFlg = 0 Then
                    For k As Integer = 0 To Eltenia.Prst.khn.Atsu(slct_KeiID_slct).slct_n - 1
                        If Eltenia.Prst.khn.Atsu(slct_KeiID_slct).slct_n > 0 Then
                            Eltenia.Prst.AtsuFlg = 1
                        End If
                    Next

                Else
                    For j As Integer = 0 To Eltenia.kjk.k_n - 1
                        If Eltenia.Prst.khn.kAtsu(j, slct_KeiID_slct).slct_n > 0 Then
                            Eltenia.Prst.AtsuFlg = 1
                        End If
                    Next
                End If
            Next

            ' Material readiness uses the shared count or, in per-row mode, any row that has a
            ' choice.
            If Eltenia.Prst.khn.ZaiDifFlg = 0 Then
                If Eltenia.Prst.khn.Zai.slct_n > 0 Then
                    Eltenia.Prst.ZaiFlg = 1
                End If
            Else

                For l As Integer = 0 To Eltenia.kjk.k_n - 1
                    If Eltenia.Prst.khn.kZai(l).slct_n > 0 Then
                        Eltenia.Prst.ZaiFlg = 1
                    End If
                Next
            End If

        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Builds one case for every combination of selected diameter, thickness choice and material
    ''' choice. Cases are appended to Eltenia.Prst.Cs through Mk_Para_List_Data, with slct_Kei as
    ''' the running count that ends up in CalNum. Example: two diameters, three shared thicknesses
    ''' and two shared materials give 2 × 3 × 2 = 12 cases.
    ''' </summary>
    Private Sub Mk_Para_List()

        Dim slct_KeiID_slct As Integer = 0
        Dim Para_Case(3) As Double
        Dim slct_Kei As Integer = 0

        For i As Integer = 0 To Eltenia.Prst.khn.Kei.slct_n - 1
            slct_KeiID_slct = Eltenia.Prst.khn.Kei.slct_KeiID(i)
            If Eltenia.Prst.khn.ItaDifFlg = 0 Then
                For j As Integer = 0 To Eltenia.Prst.khn.Atsu(slct_KeiID_slct).slct_n - 1
                    ' With shared thickness, the one selected thickness is copied into every row's
                    ' slot of Para_Case.
                    For k As Integer = 0 To Eltenia.kjk.k_n - 1
                        Para_Case(k) = Eltenia.Prst.khn.Atsu(slct_KeiID_slct).slct_Atsu(j)
                    Next
                    Call Mk_Para_List_Data(Eltenia.Prst.khn.ZaiDifFlg, Eltenia.Prst.khn.Zai, Eltenia.Prst.khn.kZai, Eltenia.Prst.khn.Kei.slct_Kei(i), Para_Case, Eltenia.Prst.Cs, slct_Kei)

                Next
            Else
                ' Per-row nesting for one, two or three rows; the last branch, taken for any other
                ' row count, nests rows 0 to 2. If any nested row has no thickness chosen, its
                ' loop runs zero times, and that diameter adds no cases.
                If Eltenia.kjk.k_n = 1 Then
                    For j As Integer = 0 To Eltenia.Prst.khn.kAtsu(0, slct_KeiID_slct).slct_n - 1
                        Para_Case(0) = Eltenia.Prst.khn.kAtsu(0, slct_KeiID_slct).slct_Atsu(j)
                        Call Mk_Para_List_Data(Eltenia.Prst.khn.ZaiDifFlg, Eltenia.Prst.khn.Zai, Eltenia.Prst.khn.kZai, Eltenia.Prst.khn.Kei.slct_Kei(i), Para_Case, Eltenia.Prst.Cs, slct_Kei)

                    Next
                ElseIf Eltenia.kjk.k_n = 2 Then
                    For j As Integer = 0 To Eltenia.Prst.khn.kAtsu(0, slct_KeiID_slct).slct_n - 1
                        For k As Integer = 0 To Eltenia.Prst.khn.kAtsu(1, slct_KeiID_slct).slct_n - 1
                            Para_Case(0) = Eltenia.Prst.khn.kAtsu(0, slct_KeiID_slct).slct_Atsu(j)
                            Para_Case(1) = Eltenia.Prst.khn.kAtsu(1, slct_KeiID_slct).slct_Atsu(k)
                            Call Mk_Para_List_Data(Eltenia.Prst.khn.ZaiDifFlg, Eltenia.Prst.khn.Zai, Eltenia.Prst.khn.kZai, Eltenia.Prst.khn.Kei.slct_Kei(i), Para_Case, Eltenia.Prst.Cs, slct_Kei)
                        Next


                    Next
                Else

                    For j As Integer = 0 To Eltenia.Prst.khn.kAtsu(0, slct_KeiID_slct).slct_n - 1
                        For k As Integer = 0 To Eltenia.Prst.khn.kAtsu(1, slct_KeiID_slct).slct_n - 1
                            For l As Integer = 0 To Eltenia.Prst.khn.kAtsu(2, slct_KeiID_slct).slct_n - 1
                                Para_Case(0) = Eltenia.Prst.khn.kAtsu(0, slct_KeiID_slct).slct_Atsu(j)
                                Para_Case(1) = Eltenia.Prst.khn.kAtsu(1, slct_KeiID_slct).slct_Atsu(k)
                                Para_Case(2) = Eltenia.Prst.khn.kAtsu(2, slct_KeiID_slct).slct_Atsu(l)
                                Call Mk_Para_List_Data(Eltenia.Prst.khn.ZaiDifFlg, Eltenia.Prst.khn.Zai, Eltenia.Prst.khn.kZai, Eltenia.Prst.khn.Kei.slct_Kei(i), Para_Case, Eltenia.Prst.Cs, slct_Kei)
                            Next
                        Next
                    Next
                End If
            End If

        Next
        ' CalNum is the case count. Since ReDim Preserve in Mk_Para_List_Data sets Cs's upper
        ' bound to the last case, Cs holds exactly CalNum entries whenever at least one case was
        ' added.
        Eltenia.Prst.CalNum = slct_Kei
    End Sub
    ''' <summary>
    ''' Validates the data, clears old work files, builds the case list and runs the calculation
    ''' behind the progress dialog. Chk_Settei_Para must refresh the flags before Chk_PrstData reads
    ''' them, and Mk_Para_List runs before SaveCheck and the base save.
    ''' </summary>
    Private Sub Btn_Cal_Para_Click(sender As Object, e As EventArgs) Handles Btn_Cal_Para.Click

        frmMain.ChkElteniaData()

        Chk_Settei_Para()
        ' When Chk_PrstData returns nonzero, it has already filled the error globals that
        ' frmMsgError shows.
        If Chk_PrstData() Then
            frmMsgError.ShowDialog()
            Exit Sub
        End If

        frmMain.ChkElteniaData()

        ' エラーの場合、エラー画面を表示する。
        If Chk_Data(2) <> 0 Then
            frmMsgError.ShowDialog()
            Exit Sub
        End If
        '----入力データチェック終了-----

        'Wstデータ計算中フラグON
        Eltenia.blg.Cal_sw = 2

        ' キルフォルダ
        ChDrive(ELTENIA_PATH)
        ' Dir$ and Kill work on patterns relative to the current directory, so the current
        ' directory is moved to ELTENIA_PATH first.
        ChDir(ELTENIA_PATH)

        ' Leftover work files are removed from the current directory. Dir is checked first because
        ' Kill raises an error when no file matches.
        If Dir$("*.sik") <> "" Then
            Kill("*.sik")
        End If
        If Dir$("*.qqq") <> "" Then
            Kill("*.qqq")
        End If
        If Dir("kui_elm") <> "" Then
            Kill("kui_elm")
        End If
        If Dir("kui_fsk") <> "" Then
            Kill("kui_fsk")
        End If
        If Dir("kui_kjpw") <> "" Then
            Kill("kui_kjpw")
        End If
        Mk_Para_List()
        '----- 計算(プレスト計算)処理へのパラメータ設定 start -----//

        If SaveCheck() <> 2 Then
            ' A SaveCheck result of 2 cancels the run. Otherwise the previous result, case, base
            ' and Excel files are deleted when the result file exists, and a new base file is
            ' written.
            If File.Exists(ELTENIA_PATH & "\CW_PRST_KEKKA.DAT") Then
                Del_Prst_File()

            End If
            SaveFileAs("ELTENIA_WIN_BASEPRST.CAL", 1)
            Save_TIME_AND_CAL_DATA()
            VELNONIA.FState.Cal = 0

            ' The form is disabled for the run. The result form is closed and shown again
            ' modeless, so it is reopened behind the modal progress dialog.
            Me.Enabled = False
            Set_Prst_CalJkn(Eltenia.Prst)
            PRSTRSLTFLG = 0
            frmRslt_Para.Close()
            frmRslt_Para.Show()
            frmProgBar.ShowDialog()

        End If

    End Sub
    ''' <summary>
    ''' Deletes the result file, the case and base data, and the exported Excel workbook under
    ''' ELTENIA_PATH. All four deletions share one Try, so an error on one file shows its message
    ''' and leaves the files after it in place.
    ''' </summary>
    Sub Del_Prst_File()
        Try
            Dim Del_FileName As String = ELTENIA_PATH & "\CW_PRST_KEKKA.DAT"
            If System.IO.File.Exists(Del_FileName) Then
                System.IO.File.Delete(Del_FileName)
            End If
            'ケースデータ削除
            Del_FileName = ELTENIA_PATH & "\ELTENIA_WIN_CASEPRST.CAL"
            If System.IO.File.Exists(Del_FileName) Then
                System.IO.File.Delete(Del_FileName)
            End If
            'ベースデータ削除
            Del_FileName = ELTENIA_PATH & "\ELTENIA_WIN_BASEPRST.CAL"
            If System.IO.File.Exists(Del_FileName) Then
                System.IO.File.Delete(Del_FileName)
            End If
            'excelファイル削除
            Del_FileName = ELTENIA_PATH & "\総当たり計算の結果.xlsx"
            If System.IO.File.Exists(Del_FileName) Then
                System.IO.File.Delete(Del_FileName)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the row count, the switches and the selected diameters into prst, which is passed
    ''' ByRef. Slct_Kei is sized KeiNum + 1, one more element than is filled.
    ''' </summary>
    Private Sub Set_Prst_CalJkn(ByRef prst As Prst_data)
        prst.ski_sw = Eltenia.kjk.ssw
        prst.KuiNum = Eltenia.kjk.k_n
        prst.b_sw = Eltenia.kjk.bsw

        prst.KeiNum = Eltenia.Prst.khn.Kei.slct_n
        ReDim prst.Slct_Kei(prst.KeiNum)

        For i As Integer = 0 To prst.KeiNum - 1
            prst.Slct_Kei(i) = Eltenia.Prst.khn.Kei.slct_Kei(i)
        Next

    End Sub
    ''' <summary>
    ''' Returns 1 at the first broken rule, after filling ErrIndex, ErType, ErNumber, ErMsgMoji and
    ''' ErMsgTitl. Returns 0, the Integer default, when every rule passes. Unsupported setups are
    ''' checked first, then the three parameter flags, and only when BziAutoFlg is 1 the shape
    ''' inputs used by Set_Prst_Jkn.
    ''' </summary>
    Private Function Chk_PrstData() As Integer

        If Eltenia.kjk.Kei_sw = 1 Then 'H形鋼杭
            ErrIndex = 0
            ErType = 1
            ErNumber = 0
            ErMsgMoji = "H形鋼杭の総当たり計算はできません"
            ErMsgTitl = "入力エラー"
            Return (1)

        ElseIf Eltenia.kjk.ssw = 2 AndAlso Eltenia.snd.sw_snd <> 0 Then '加速度応答スペクトルより計算

            ErrIndex = 0
            ErType = 1
            ErNumber = 1
            ErMsgMoji = "総当たり計算の設計震度は「加速度応答スペクトルより計算」に対応しておりません。"
            ErMsgMoji &= Chr(13) & "「直接入力」で設定して下さい"
            ErMsgTitl = "入力エラー"
            Return (1)

        ElseIf Eltenia.kjk.sw_Hky = 1 Then '補強・補剛の詳細検討

            ErrIndex = 0
            ErType = 1
            ErNumber = 2
            ErMsgMoji = "総当たり計算は杭の補強・補修の検討はできません"
            ErMsgTitl = "入力エラー"
            Return (1)

        ElseIf Eltenia.kjk.ssw = 2 And Eltenia.GNs.sw_hg(2) = 2 Then '詳細検討における継手間の列車荷重同時載荷
            ErrIndex = 0
            ErType = 1
            ErNumber = 3
            ErMsgMoji = "継手溶接部の疲労検討は計算できません。"
            ErMsgTitl = "入力エラー"
            Return (1)

            '-----パラメータが設定されていない場合-----
        ElseIf Eltenia.Prst.KeiFlg = 0 Then
            ErrIndex = 0
            ErType = 1
            ErNumber = 4
            ErMsgMoji = "総当たり計算のパラメータの内、杭径が設定されておりません。"
            ErMsgMoji &= (Chr(13) & "「総当たり－基本条件－パラメータ設定」")
            ErMsgTitl = "入力エラー"
            Return (1)
        ElseIf Eltenia.Prst.AtsuFlg = 0 Then
            ErrIndex = 0
            ErType = 1
            ErNumber = 5
            ErMsgMoji = "総当たり計算のパラメータの内、肉厚が設定されておりません。"
            ErMsgMoji &= (Chr(13) & "「総当たり－基本条件－パラメータ設定」")

            ErMsgTitl = "入力エラー"
            Return (1)
        ElseIf Eltenia.Prst.ZaiFlg = 0 Then
            ErrIndex = 0
            ErType = 1
            ErNumber = 6
            ErMsgMoji = "総当たり計算のパラメータの内、材質が設定されておりません。"
            ErMsgMoji &= (Chr(13) & "「総当たり－基本条件－パラメータ設定」")
            ErMsgTitl = "入力エラー"
            Return (1)

        ElseIf Eltenia.Prst.khn.BziAutoFlg = 1 Then
            '-----部材調節の自動化が設定されている場合-----
            If Eltenia.kjk.k_n = 1 Then
                ' Only the coefficients that Set_Prst_Jkn adds up for this row count are checked:
                ' a1 and a4 for one row, a1, a2 and a4 for two, and all four otherwise. a1 and a4
                ' must exceed 0.5, and a2 and a3 must exceed 1.0.
                If Eltenia.Prst.Std.Jbk.ksu_a(0) <= 0.5 Then
                    ErrIndex = 0
                    ErType = 1
                    ErNumber = 7
                    ErMsgMoji = "上部工のa1の杭径に対する係数は0.5より大きい数値を設定してください"
                    ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－上部工」")
                    ErMsgTitl = "入力エラー"
                    Return (1)
                Else
                    If Eltenia.Prst.Std.Jbk.ksu_a(3) <= 0.5 Then
                        ErrIndex = 0
                        ErType = 1
                        ErNumber = 10
                        ErMsgMoji = "上部工のa4の杭径に対する係数は0.5より大きい数値を設定してください"
                        ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－上部工」")
                        ErMsgTitl = "入力エラー"
                        Return (1)
                    End If
                End If
            ElseIf Eltenia.kjk.k_n = 2 Then

                If Eltenia.Prst.Std.Jbk.ksu_a(0) <= 0.5 Then
                    ErrIndex = 0
                    ErType = 1
                    ErNumber = 7
                    ErMsgMoji = "上部工のa1の杭径に対する係数は0.5より大きい数値を設定してください"
                    ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－上部工」")

                    ErMsgTitl = "入力エラー"
                    Return (1)

                ElseIf Eltenia.Prst.Std.Jbk.ksu_a(1) <= 1.0 Then

                    ErrIndex = 0
                    ErType = 1
                    ErNumber = 8
                    ErMsgMoji = "上部工のa2の杭径に対する係数は1.0より大きい数値を設定してください"
                    ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－上部工」")
                    ErMsgTitl = "入力エラー"
                    Return (1)

                Else
                    If Eltenia.Prst.Std.Jbk.ksu_a(3) <= 0.5 Then
                        ErrIndex = 0
                        ErType = 1
                        ErNumber = 10
                        ErMsgMoji = "上部工のa4の杭径に対する係数は0.5より大きい数値を設定してください"
                        ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－上部工」")
                        ErMsgTitl = "入力エラー"
                        Return (1)
                    End If

                End If
            Else
                If Eltenia.Prst.Std.Jbk.ksu_a(0) <= 0.5 Then
                    ErrIndex = 0
                    ErType = 1
                    ErNumber = 7
                    ErMsgMoji = "上部工のa1の杭径に対する係数は0.5より大きい数値を設定してください"
                    ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－上部工」")
                    ErMsgTitl = "入力エラー"
                    Return (1)
                ElseIf Eltenia.Prst.Std.Jbk.ksu_a(1) <= 1.0 Then
                    ErrIndex = 0
                    ErType = 1
                    ErNumber = 8
                    ErMsgMoji = "上部工のa2の杭径に対する係数は1.0より大きい数値を設定してください"
                    ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－上部工」")
                    ErMsgTitl = "入力エラー"
                    Return (1)
                ElseIf Eltenia.Prst.Std.Jbk.ksu_a(2) <= 1.0 Then
                    ErrIndex = 0
                    ErType = 1
                    ErNumber = 9
                    ErMsgMoji = "上部工のa3の杭径に対する係数は1.0より大きい数値を設定してください"
                    ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－上部工」")
                    ErMsgTitl = "入力エラー"
                    Return (1)
                ElseIf Eltenia.Prst.Std.Jbk.ksu_a(3) <= 0.5 Then
                    ErrIndex = 0
                    ErType = 1
                    ErNumber = 10
                    ErMsgMoji = "上部工のa4の杭径に対する係数は0.5より大きい数値を設定してください"
                    ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－上部工」")
                    ErMsgTitl = "入力エラー"
                    Return (1)
                End If

            End If
            ' ksu_d must be positive to give an embedment length. marume must be positive because
            ' Set_Prst_Jkn raises the pile length in steps of marume until it clears the top
            ' level, and a zero step would never reach it.
            If Eltenia.Prst.Std.Kui.ksu_d <= 0.0 Then
                ErrIndex = 0
                ErType = 1
                ErNumber = 11
                ErMsgMoji = "杭埋め込み長(鉛直方向長さ)のbの杭径に対する係数は0.0より大きい数値を設定してください"
                ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－杭」")
                ErMsgTitl = "入力エラー"
                Return (1)
            ElseIf Eltenia.Prst.Std.Kui.marume <= 0.0 Then
                ErrIndex = 0
                ErType = 1
                ErNumber = 12
                ErMsgMoji = "杭長延長時の杭長丸め単位は0.00(m)より大きい数値を設定してください"
                ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－杭」")
                ErMsgTitl = "入力エラー"
                Return (1)
            Else
                Dim i As Integer
                Dim Zahyo_Num As Integer = 0
                ' At least one superstructure point must be flagged, otherwise the width rescaling
                ' in Set_Prst_Jkn would move none.
                For i = 0 To Eltenia.jbk.np - 1
                    If Eltenia.Prst.Std.Jbk.ZahyoFlg(i) = 1 Then
                        Zahyo_Num += 1
                    End If
                Next
                If Zahyo_Num = 0 Then
                    ErrIndex = 0
                    ErType = 1
                    ErNumber = 13
                    ErMsgMoji = "杭径により上部工幅伸縮に連動する上部工座標番号を指定してください"
                    ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－上部工座標番号指定」")
                    ErMsgTitl = "入力エラー"
                    Return (1)
                ElseIf Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0 Then

                    ' Cover 1 is checked only when it is typed in (IchiFlg 0). Cover 2 and the
                    ' slope are checked per type, matching the enabled boxes of SetTabData_Para,
                    ' with type 3 needing neither.
                    If Eltenia.Prst.Std.Ctn.IchiFlg = 0 And Eltenia.Prst.Std.Ctn.Kaburi1 <= 0.0 Then
                        ErrIndex = 0
                        ErType = 1
                        ErNumber = 14
                        ErMsgMoji = "カーテン版のかぶり厚さ1は0.0より大きい数値を設定してください"
                        ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－カーテン版」")
                        ErMsgTitl = "入力エラー"
                        Return (1)
                    ElseIf Eltenia.cwl.tp = 1 Or Eltenia.cwl.tp = 2 Then

                        If Eltenia.Prst.Std.Ctn.Kaburi2 <= 0.0 Then
                            ErrIndex = 0
                            ErType = 1
                            ErNumber = 15
                            ErMsgMoji = "カーテン版のかぶり厚さ2は0.0より大きい数値を設定してください"
                            ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－カーテン版」")
                            ErMsgTitl = "入力エラー"
                            Return (1)
                        ElseIf Eltenia.Prst.Std.Ctn.Slope <= 0.0 Then
                            ErrIndex = 0
                            ErType = 1
                            ErNumber = 16
                            ErMsgMoji = "カーテン版の勾配比率は0.0より大きい数値を設定してください"
                            ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－カーテン版」")
                            ErMsgTitl = "入力エラー"
                            Return (1)
                        End If
                    ElseIf Eltenia.cwl.tp = 4 Or Eltenia.cwl.tp = 5 Then
                        If Eltenia.Prst.Std.Ctn.Kaburi2 <= 0.0 Then
                            ErrIndex = 0
                            ErType = 1
                            ErNumber = 15
                            ErMsgMoji = "カーテン版のかぶり厚さ2は0.0より大きい数値を設定してください"
                            ErMsgMoji &= (Chr(13) & "「総当たり－杭径毎の形状－カーテン版」")
                            ErMsgTitl = "入力エラー"
                            Return (1)
                        End If


                    End If

                End If

            End If

        End If

    End Function
    ''' <summary>
    ''' Loads case no from Prst.Cs into the working pile data. When BziAutoFlg is 1, it also
    ''' rescales the superstructure, pile lengths and curtain wall to that diameter. Eltenia.kus,
    ''' Eltenia.jbk, Eltenia.cwl and Ctn.Kaburi1 are overwritten in place.
    ''' </summary>
    Public Shared Sub Set_Prst_Jkn(ByVal no As Integer)
        Dim cy, tn, sinSd, cosSd As Double
        Dim x As Double
        Dim X_temp As Double
        ' Every case sets each row's diameter, thickness and material. The material type is the
        ' stored list position plus 1, e.g. position 0 becomes tp 1, and tl is reset to 0.
        For i = 0 To Eltenia.kjk.k_n - 1
            Eltenia.kus.sg(i) = Eltenia.Prst.Cs(no).Kei
            Eltenia.kus.ta(i) = Eltenia.Prst.Cs(no).Atsu(i)
            Eltenia.kus.tp(i) = Eltenia.Prst.Cs(no).ZaiFlg(i) + 1
            Eltenia.kus.tl(i) = 0
        Next
        If Eltenia.Prst.khn.BziAutoFlg = 1 Then
            '-----部材調節が自動化された時-----
            For i = 0 To Eltenia.kjk.k_n - 1
                ' Example: Kei = 800 and ksu_a(0) = 1.25 give sa(0) = 0.8 × 1.25 = 1.0. Row i uses
                ' coefficient i, so a4 at index 3 is not used here.
                Eltenia.kus.sa(i) = (Eltenia.Prst.Cs(no).Kei / 1000) * Eltenia.Prst.Std.Jbk.ksu_a(i)
                cosSd = Math.Cos(Eltenia.kus.sd(i) * Math.PI / 180)
                sinSd = Math.Sin(Eltenia.kus.sd(i) * Math.PI / 180)
                ' Embedment length along the pile is Kei/1000 × ksu_d divided by the cosine of the
                ' inclination sd, given in degrees. With CutSw not 0, half the diameter times sin
                ' sd is added before dividing. Example: Kei = 800, ksu_d = 1.0 and sd = 0 give sc
                ' = 0.8 either way.
                If Eltenia.kus.CutSw = 0 Then
                    Eltenia.kus.sc(i) = Eltenia.Prst.Cs(no).Kei / 1000 * Eltenia.Prst.Std.Kui.ksu_d / cosSd
                Else
                    Eltenia.kus.sc(i) = (Eltenia.Prst.Cs(no).Kei / 1000 * Eltenia.Prst.Std.Kui.ksu_d + Math.Abs(Eltenia.Prst.Cs(no).Kei / 1000 * 0.5 * sinSd)) / cosSd
                End If

                '-----a4の調節は、上部工海側最外径位置を調節する-----

                cy = Eltenia.kjk.lv(1) - (Eltenia.kus.sb(i) - Eltenia.kus.sc(i)) * Math.Cos(Eltenia.kus.sd(i) * Math.PI / 180)

                ' cy is the level reached with the current sb and the new sc. If cy is at or above
                ' the last level of jib(i), within 0.00001, sb is lengthened. X_temp starts at sb
                ' rounded down to a multiple of marume, and cy = 999 makes the loop body run at
                ' least once. Example: sb = 12.3 and marume = 0.5 start at 12.0, then try 12.5,
                ' 13.0 and so on until the level is more than 0.00001 below hh.
                If cy >= Eltenia.jib(i).hh(Eltenia.jib(i).ns - 1) Or Math.Abs(cy - Eltenia.jib(i).hh(Eltenia.jib(i).ns - 1)) < 0.00001 Then
                    X_temp = Eltenia.kus.sb(i) - Eltenia.kus.sb(i) Mod Eltenia.Prst.Std.Kui.marume
                    cy = 999

                    Do Until Eltenia.jib(i).hh(Eltenia.jib(i).ns - 1) - cy > 0.00001   '縁端距離について、杭天端と干渉するとき
                        X_temp = X_temp + Eltenia.Prst.Std.Kui.marume
                        cy = Eltenia.kjk.lv(1) - (X_temp - Eltenia.kus.sc(i)) * Math.Cos(Eltenia.kus.sd(i) * Math.PI / 180)
                    Loop
                    Eltenia.kus.sb(i) = X_temp
                End If

            Next

            ' Flagged points move to the total width from the first row to the right edge:
            ' Kei/1000 × (a1 + a4) for one row, adding a2 for two rows and a3 for three. Example:
            ' Kei = 1000 with a1 = 1.0, a2 = 2.5 and a4 = 1.0 on two rows puts them at x = 4.5.
            For i = 0 To Eltenia.jbk.np - 1
                If Eltenia.Prst.Std.Jbk.ZahyoFlg(i) = 1 Then
                    Eltenia.jbk.xx(i) = 0
                    If Eltenia.kjk.k_n = 1 Then
                        Eltenia.jbk.xx(i) = (Eltenia.Prst.Cs(no).Kei / 1000) * (Eltenia.Prst.Std.Jbk.ksu_a(0) + Eltenia.Prst.Std.Jbk.ksu_a(3))
                    ElseIf Eltenia.kjk.k_n = 2 Then
                        Eltenia.jbk.xx(i) = (Eltenia.Prst.Cs(no).Kei / 1000) * (Eltenia.Prst.Std.Jbk.ksu_a(0) + Eltenia.Prst.Std.Jbk.ksu_a(1) + Eltenia.Prst.Std.Jbk.ksu_a(3))
                    Else
                        Eltenia.jbk.xx(i) = (Eltenia.Prst.Cs(no).Kei / 1000) * (Eltenia.Prst.Std.Jbk.ksu_a(0) + Eltenia.Prst.Std.Jbk.ksu_a(1) + Eltenia.Prst.Std.Jbk.ksu_a(2) + Eltenia.Prst.Std.Jbk.ksu_a(3))
                    End If
                End If
            Next i

            If (Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0) Then
                ' Kaburi1 in the shared Std data is overwritten for this case as Kei/1000 × (a1 -
                ' 0.5), e.g. 0.8 × (1.0 - 0.5) = 0.4. Every type below then sets kGx to Kaburi1 +
                ' half the diameter.
                If Eltenia.Prst.Std.Ctn.IchiFlg = 1 Then
                    Eltenia.Prst.Std.Ctn.Kaburi1 = (Eltenia.Prst.Cs(no).Kei / 1000) * (Eltenia.Prst.Std.Jbk.ksu_a(0) - 0.5)
                End If

                If Eltenia.cwl.tp = 1 Then
                    ' sp(1) is sized so that sp(0) + sp(1) equals Kaburi1 + Kaburi2 + Kei/1000,
                    ' and sp(5) takes the slope.
                    Eltenia.cwl.sp(1) = Eltenia.Prst.Std.Ctn.Kaburi1 + Eltenia.Prst.Std.Ctn.Kaburi2 + (Eltenia.Prst.Cs(no).Kei / 1000) - Eltenia.cwl.sp(0)
                    Eltenia.cwl.sp(5) = Eltenia.Prst.Std.Ctn.Slope
                    Eltenia.cwl.kGx = Eltenia.Prst.Std.Ctn.Kaburi1 + (Eltenia.Prst.Cs(no).Kei / 2) / 1000

                ElseIf Eltenia.cwl.tp = 2 Then
                    tn = Eltenia.Prst.Std.Ctn.Slope
                    Eltenia.cwl.sp(1) = Eltenia.Prst.Std.Ctn.Kaburi1 + Eltenia.Prst.Std.Ctn.Kaburi2 + (Eltenia.Prst.Cs(no).Kei / 1000) - Eltenia.cwl.sp(0)
                    ' Since sp(0) + sp(1) was just set to Kaburi1 + Kaburi2 + D (D = Kei/1000),
                    ' the term divided by tn reduces to (Kaburi2 + D/2) / tn, and cos(π/2 - atan
                    ' tn) equals sin(atan tn). Example: Kaburi2 = 0.1, D = 0.8 and tn = 1 give x =
                    ' 0.5 / 0.7071 = 0.7071 and sp(3) = 2 × (0.7071 - 0.5) = 0.4142. Chk_PrstData
                    ' requires Slope > 0 under the same conditions that lead here.
                    x = (Eltenia.Prst.Std.Ctn.Kaburi2 + Eltenia.Prst.Cs(no).Kei / 1000 / 2) / Math.Cos(Math.PI / 2 - Math.Atan(tn))
                    Eltenia.cwl.sp(3) = 2 * (x - (Eltenia.cwl.sp(0) + Eltenia.cwl.sp(1) - (Eltenia.Prst.Std.Ctn.Kaburi1 + (Eltenia.Prst.Cs(no).Kei / 2) / 1000)) / tn)
                    Eltenia.cwl.sp(4) = Eltenia.cwl.sp(1) / tn
                    Eltenia.cwl.kGx = Eltenia.Prst.Std.Ctn.Kaburi1 + (Eltenia.Prst.Cs(no).Kei / 2) / 1000

                ElseIf Eltenia.cwl.tp = 3 Then
                    Eltenia.cwl.kGx = Eltenia.Prst.Std.Ctn.Kaburi1 + (Eltenia.Prst.Cs(no).Kei / 2) / 1000

                ElseIf Eltenia.cwl.tp = 4 Then
                    Eltenia.cwl.sp(1) = Eltenia.Prst.Std.Ctn.Kaburi1 + Eltenia.Prst.Std.Ctn.Kaburi2 + (Eltenia.Prst.Cs(no).Kei / 1000) - Eltenia.cwl.sp(0)
                    ' Type 4 keeps sp(4) and solves for sp(3) so that sp(3) + 2 × sp(4) equals 2 ×
                    ' Kaburi2 + Kei/1000.
                    Eltenia.cwl.sp(3) = Eltenia.Prst.Std.Ctn.Kaburi2 * 2 + (Eltenia.Prst.Cs(no).Kei / 1000) - Eltenia.cwl.sp(4) * 2

                    Eltenia.cwl.kGx = Eltenia.Prst.Std.Ctn.Kaburi1 + (Eltenia.Prst.Cs(no).Kei / 2) / 1000

                Else
                    ' The remaining types subtract both sp(0) and sp(2), so that sp(0) + sp(1) +
                    ' sp(2) equals Kaburi1 + Kaburi2 + Kei/1000, and set sp(4) to 2 × Kaburi2 +
                    ' Kei/1000.
                    Eltenia.cwl.sp(1) = Eltenia.Prst.Std.Ctn.Kaburi1 + Eltenia.Prst.Std.Ctn.Kaburi2 + (Eltenia.Prst.Cs(no).Kei / 1000) - (Eltenia.cwl.sp(0) + Eltenia.cwl.sp(2))
                    Eltenia.cwl.sp(4) = Eltenia.Prst.Std.Ctn.Kaburi2 * 2 + (Eltenia.Prst.Cs(no).Kei / 1000)

                    Eltenia.cwl.kGx = Eltenia.Prst.Std.Ctn.Kaburi1 + (Eltenia.Prst.Cs(no).Kei / 2) / 1000

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Cover 1 is typed only when the automatic position is off. The flag itself is stored later by
    ''' GetTabData_Para.
    ''' </summary>
    Private Sub Chk_Ktn_Kaburi_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Ktn_Kaburi.CheckedChanged
        If CType(sender, CheckBox).Checked = False Then
            Txt_Ktn_Kaburi1.Enabled = True
        Else
            Txt_Ktn_Kaburi1.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Unlike the cover checkbox, this writes BziAutoFlg immediately and enables the group of
    ''' automatic-adjustment inputs.
    ''' </summary>
    Private Sub Chk_Buzai_Auto_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Buzai_Auto.CheckedChanged
        If CType(sender, CheckBox).Checked = False Then
            Eltenia.Prst.khn.BziAutoFlg = 0
            Grp_AutoChg_Bzi.Enabled = False
        Else
            Eltenia.Prst.khn.BziAutoFlg = 1
            Grp_AutoChg_Bzi.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Appends one case per material choice, or per combination of row material choices, for the
    ''' given diameter and thickness set. Cs grows one element at a time with ReDim Preserve, and
    ''' cnt always holds the next free index. IDs are 1-based. Example: two rows with 2 and 3
    ''' material choices produce 6 cases, with row 0's choice varying slowest.
    ''' </summary>
    Private Sub Mk_Para_List_Data(ByVal zaiDifFlg As Integer, ByVal Zai As Prst_data.khn_data.Zai_data, ByVal kZai() As Prst_data.khn_data.Zai_data, ByVal slct_Kei As Double, ByVal slct_Atsu() As Double, ByRef Cs() As Prst_data.Case_data, ByRef cnt As Integer)

        If zaiDifFlg = 0 Then
            ' Shared materials: every row of a case gets the same material position from the
            ' shared selection.
            For i = 0 To Zai.slct_n - 1

                ' Setting the upper bound to cnt grows the array by one and drops any entries left
                ' from an earlier, longer list.
                ReDim Preserve Cs(cnt)
                Cs(cnt).Init()
                For j = 0 To Eltenia.kjk.k_n - 1
                    Cs(cnt).ID = cnt + 1
                    Cs(cnt).Kei = slct_Kei
                    Cs(cnt).Atsu(j) = slct_Atsu(j)
                    Cs(cnt).ZaiFlg(j) = Eltenia.Prst.khn.Zai.slct_Zai(i)

                Next
                cnt += 1
            Next
        Else
            If Eltenia.kjk.k_n = 1 Then
                ' A single row takes its materials from kZai(0) only.
                For i = 0 To kZai(0).slct_n - 1
                    ReDim Preserve Cs(cnt)
                    Cs(cnt).Init()
                    Cs(cnt).ID = cnt + 1
                    Cs(cnt).Kei = slct_Kei
                    For j = 0 To Eltenia.kjk.k_n - 1
                        Cs(cnt).Atsu(j) = slct_Atsu(j)
                        Cs(cnt).ZaiFlg(j) = kZai(j).slct_Zai(i)

                    Next
                    cnt += 1
                Next

            ElseIf Eltenia.kjk.k_n = 2 Then
                ' Row 0's choice is the outer loop and row 1's the inner, so cases for one row-0
                ' material are contiguous.
                For i = 0 To kZai(0).slct_n - 1
                    For j = 0 To kZai(1).slct_n - 1
                        ReDim Preserve Cs(cnt)
                        Cs(cnt).Init()
                        Cs(cnt).ID = cnt + 1
                        Cs(cnt).Kei = slct_Kei

                        For k = 0 To Eltenia.kjk.k_n - 1
                            Eltenia.Prst.Cs(cnt).Atsu(k) = slct_Atsu(k)

                            If k = 0 Then
                                Cs(cnt).ZaiFlg(k) = kZai(k).slct_Zai(i)

                            Else
                                Cs(cnt).ZaiFlg(k) = kZai(k).slct_Zai(j)

                            End If
                        Next
                        cnt += 1

                    Next

                Next

            Else
                ' Three rows nest their choices in row order, giving the product of the three
                ' selection counts.
                For i = 0 To kZai(0).slct_n - 1
                    For j = 0 To kZai(1).slct_n - 1
                        For k = 0 To kZai(2).slct_n - 1
                            ReDim Preserve Cs(cnt)
                            Cs(cnt).Init()
                            Cs(cnt).ID = cnt + 1
                            Cs(cnt).Kei = slct_Kei

                            For l = 0 To Eltenia.kjk.k_n - 1
                                Cs(cnt).Atsu(l) = slct_Atsu(l)

                                If l = 0 Then
                                    Cs(cnt).ZaiFlg(l) = kZai(l).slct_Zai(i)
                                ElseIf l = 1 Then
                                    Cs(cnt).ZaiFlg(l) = kZai(l).slct_Zai(j)

                                Else

                                    Cs(cnt).ZaiFlg(l) = kZai(l).slct_Zai(k)

                                End If
                            Next
                            cnt += 1

                        Next
                    Next
                Next

            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps the active diameter one entry left or right and stops at the ends. The assignment
    ''' raises the combo's change handler, which saves and reloads the thickness lists. At an end
    ''' the index does not change, so no event fires; e.g. at index 0 the left button keeps 0.
    ''' </summary>
    Private Sub Btn_Kei_Click(sender As Object, e As EventArgs) Handles Btn_Kei_L.Click, Btn_Kei_R.Click
        Dim btn As Button = CType(sender, Button)

        Dim switch As Integer
        Dim change_Index As Integer

        If Cmb_Kei.Items.Count <> 0 Then

            If btn.Name = "Btn_Kei_L" Then
                switch = 0
            Else

                switch = 1
            End If

            change_Index = Cmb_Kei.SelectedIndex
            Select Case switch
                Case 0
                    change_Index -= 1
                    If change_Index < 0 Then
                        change_Index = 0
                    End If
                Case 1
                    change_Index += 1
                    If change_Index > Cmb_Kei.Items.Count - 1 Then
                        change_Index = Cmb_Kei.Items.Count - 1
                    End If

            End Select

            Cmb_Kei.SelectedIndex = change_Index
        End If

    End Sub
    Private Sub Bt_Help130_Click(sender As Object, e As EventArgs) Handles Bt_Help130.Click,
                                                                           Bt_Help131.Click
        Dim cliced_btn As Button = CType(sender, Button)

        Dim idx1 As Integer
        Dim idx2 As Integer
        Dim Nmp As String

        ' The help keys come from the button name. For Bt_Help131, characters 8 and 9 give 13 and
        ' character 10 gives 1, so HlpNm(13, 1) is passed to HlpEXE.
        idx1 = Val(Mid(cliced_btn.Name, 8, 2))
        idx2 = Val(Mid(cliced_btn.Name, 10, 1))
        Nmp = HlpNm(idx1, idx2)
        System.Diagnostics.Process.Start(HlpEXE, Nmp)


    End Sub
    Private Sub Txt_gm_Leave2(sender As Object, e As EventArgs) Handles Txt_Jbk_a1.Leave,
                                                                        Txt_Jbk_a2.Leave,
                                                                        Txt_Jbk_a3.Leave,
                                                                        Txt_Jbk_a4.Leave,
                                                                        Txt_Kui_Ume.Leave,
                                                                        Txt_Kui_Marume.Leave

        Dim TxtBx_Sender As TextBox = CType(sender, TextBox)


        ' Val reads the leading number and gives 0 for text without one, so "1.5abc" becomes
        ' "1.50" and GetTabData_Para reads the same value.
        TxtBx_Sender.Text = Format(Val(TxtBx_Sender.Text), "0.00")

    End Sub
    ''' <summary>
    ''' Three decimals, the format SetTabData_Para uses for the cover and slope boxes. Val turns
    ''' text with no leading number into 0.000.
    ''' </summary>
    Private Sub Txt_gm_Leave3(sender As Object, e As EventArgs) Handles Txt_Ktn_Kaburi1.Leave,
                                                                        Txt_Ktn_Kaburi2.Leave,
                                                                        Txt_Ktn_Slope.Leave

        Dim TxtBx_Sender As TextBox = CType(sender, TextBox)

        TxtBx_Sender.Text = Format(Val(TxtBx_Sender.Text), "0.000")

    End Sub

    ''' <summary>
    ''' Resets the select-on-click toggle so the first click after focusing selects all the text. It
    ''' also asks the main form to check its tab state and clears the status bar text.
    ''' </summary>
    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) Handles Txt_Jbk_a1.Enter,
                                                                       Txt_Jbk_a2.Enter,
                                                                       Txt_Jbk_a3.Enter,
                                                                       Txt_Jbk_a4.Enter,
                                                                       Txt_Kui_Ume.Enter,
                                                                       Txt_Kui_Marume.Enter,
                                                                       Txt_Ktn_Kaburi1.Enter,
                                                                       Txt_Ktn_Kaburi2.Enter,
                                                                       Txt_Ktn_Slope.Enter
        Dim idx1, idx2 As Integer
        Dim TxtBx_Sender As TextBox = CType(sender, TextBox)

        idx1 = Val(Mid(TxtBx_Sender.Name, 7, 2))
        idx2 = Val(Mid(TxtBx_Sender.Name, 9, 2))

        MD_TXT_SEL_FLG = False
        frmMain.tab_control_chk()
        frmMain.tssl1.Text = ""

    End Sub

    '数値入力の1/2段目
    Private Sub Txt_gm_MouseDown(sender As Object, e As MouseEventArgs) _
                                                Handles Txt_Jbk_a1.MouseDown,
                                                        Txt_Jbk_a2.MouseDown,
                                                        Txt_Jbk_a3.MouseDown,
                                                        Txt_Jbk_a4.MouseDown,
                                                        Txt_Kui_Ume.MouseDown,
                                                        Txt_Kui_Marume.MouseDown,
                                                        Txt_Ktn_Kaburi1.MouseDown,
                                                        Txt_Ktn_Kaburi2.MouseDown,
                                                        Txt_Ktn_Slope.MouseDown
        ' The toggle flips on each click. The first click after Enter selects all, so typing
        ' replaces the old value; the next click places the caret, and the two alternate after
        ' that.
        Dim TxtBx_Sender As TextBox = CType(sender, TextBox)

        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        'テキストボックス選択
        If MD_TXT_SEL_FLG = True Then
            TxtBx_Sender.SelectAll()
        End If
    End Sub



End Class
