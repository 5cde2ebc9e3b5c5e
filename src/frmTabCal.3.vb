' Moves the calculation-settings tab between the shared Eltenia data and this form's controls, in
' both directions. SetTabData_Cal reads stored switches and arrays and checks the matching option
' buttons. It fills four grids through the Set_Grid_* helpers and SetTabData_Dst, and enables or
' disables group boxes and buttons from kjk.ssw, kjk.jkt, kuk.Bane and kuk.dsw. GetTabData_Cal
' runs the same path backwards through the Get_* helpers. Many settings share the Opt_gm090 and
' frmMain.Opt_gm00 arrays at fixed index offsets, so each setter/getter pair must keep the same
' offset. Option Compare Text makes the comparisons of cell text against fixed labels
' case-insensitive.
Option Compare Text

Imports VELNONIA.ExtentionMethods
Imports BridgeAppDate
Imports GirderAnalysis

Partial Public Class frmTabCal
    Inherits Form

    'フォームにデータを展開
    Public Sub SetTabData_Cal()
        ' Set to 1 when any of kjk.Ksw(0) to (3) holds 2 or 6; it then decides whether Gpb_gm0911
        ' is enabled.
        Dim sw As Integer
        '------------------------------------
        frmMain.tssl1.Text = ""
        ' Both status-strip labels on frmMain are blanked before the tab is refilled;
        ' SetTabData_Dst repeats this when it is called further down.
        frmMain.tssl2.Text = ""
        '「照査用変位」のグリッドに展開
        Call Set_Grid_CalJoken_Data(Me.GridofCalJoken)

        '設計断面力の計算を行うバリメータ荷重で、準拠規格のいずれかが改正道示Ⅳ以降の場合(0911,0912を許容)
        '杭種類が鋼管、H鋼なら照査用震度の最大を行うよう選択可能にする
        sw = 0
        ' The scan stops at the first entry equal to 2 or 6, so a single match among the four is
        ' enough to enable the group box.
        For i As Integer = 0 To 3
            '荷重状態I～IVで設計断面力の計算を行う場合で0912単一杭の場合
            If Eltenia.kjk.Ksw(i) = 2 Or Eltenia.kjk.Ksw(i) = 6 Then
                sw = 1
                Exit For
            End If
        Next i
        If sw = 1 Then
            Me.Gpb_gm0911.Enabled = True
        Else
            Me.Gpb_gm0911.Enabled = False
        End If

        '「等価為替のオプション」展開
        If Eltenia.cal.ssw > 0 Then
            ' cal.ssw is stored one-based: 1 checks Opt_gm090(0) and 2 checks Opt_gm090(1), while
            ' zero or less falls back to Opt_gm0900. GetTabData_Cal writes i + 1 for whichever of
            ' the first two buttons is checked.
            Opt_gm090(Eltenia.cal.ssw - 1).Checked = True
        Else
            Opt_gm0900.Checked = True
        End If
        '重複荷重状態の組合せが地震時の場合、補正係数、有効応力について設定可能にする
        If Eltenia.kuk.Bane = 1 Then        ' 地震時なら
            ' Bane is read here from the stored data, before SetTabData_Dst re-checks its four
            ' option buttons.
            Me.Gpb_gm0900.Enabled = False
        Else
            Me.Gpb_gm0900.Enabled = True
        End If


        '「橋軸直角方向の地震時動的解析による方法で死荷重を考慮する場合」
        frmMain.Opt_gm00(Eltenia.kjk.Cw_jiku_Sw + 19).Checked = True
        '「杭軸全長の固定方法」
        Opt_gm090(Eltenia.kjk.Kui_jiku_Sw + 24).Checked = True
        ' Kui_jiku_Sw runs 0 to 2, matching Opt_gm090(24) to (26) in GetTabData_Cal; only 0
        ' enables Gpb_gm0011.
        If Eltenia.kjk.Kui_jiku_Sw = 0 Then
            Me.Gpb_gm0011.Enabled = True
        Else
            Me.Gpb_gm0011.Enabled = False
        End If
        '動的解析は活荷重を考慮しない
        If Eltenia.kjk.ssw = 2 And Eltenia.kjk.Kui_jiku_Sw <> 0 Then
            ' Gpb_gm0906 is disabled only when both conditions hold: ssw 2 with Kui_jiku_Sw 1
            ' disables it, but ssw 2 with Kui_jiku_Sw 0 leaves it enabled.
            Me.Gpb_gm0906.Enabled = False
        Else
            Me.Gpb_gm0906.Enabled = True
        End If
        '「死荷重による荷重の作用状態」
        frmMain.Opt_gm00(Eltenia.kjk.sw_Hky + 23).Checked = True
        '「杭基礎の固定条件」
        frmMain.Opt_gm00(Eltenia.kjk.Fix_Pin_Sw + 15).Checked = True

        '「基礎の支持力」
        If Eltenia.kuk.sw_Kv = 0 Then
            ' sw_Kv 0 checks Opt_gm0507 and any other value checks Opt_gm0508; GetTabData_Dst
            ' writes back only 0 or 1.
            Me.Opt_gm0507.Checked = True
        Else
            Me.Opt_gm0508.Checked = True
        End If
        '「せん断照査位置に作用する軸方向力」
        Opt_gm090(Eltenia.cal.sw_Cal_Fsk + 18).Checked = True
        '変位データを展開
        Call Set_Grid_D_Pos_Data(Me.GridofD_Pos)
        ' jkt 0, 1 or 2 enables Gpb_gm0903, but only 0 and 1 enable Gpb_gm0905; any other jkt
        ' disables both.
        Me.Gpb_gm0903.Enabled = (Eltenia.kjk.jkt = 0 Or Eltenia.kjk.jkt = 1 Or Eltenia.kjk.jkt = 2)        '3点固定以外なら
        Me.Gpb_gm0905.Enabled = (Eltenia.kjk.jkt = 0 Or Eltenia.kjk.jkt = 1)        ' 上端、下端固定の場合
        '「起動力など」展開
        Opt_gm090(Eltenia.cal.cal_ork + 4).Checked = True

        ' Any non-zero chk_soh_pic shows as checked.
        If Eltenia.cal.chk_soh_pic = 0 Then
            Chk_gm0904.Checked = False
        Else
            Chk_gm0904.Checked = True
        End If

        ' Offset 20 here must match the Opt_gm090(i + 20) scan in GetTabData_Cal.
        Opt_gm090(Eltenia.cal.sw_KKa_Fsk + 20).Checked = True

        '土質に関するデータ展開
        'H10改正
        Opt_gm090(Eltenia.cal.ZktlSw + 2).Checked = True

        '「小ブロック」展開
        Opt_gm090(Eltenia.cal.nre_sw + 6).Checked = True
        For i As Integer = 0 To 1
            ' Format rounds to two places, and GetTabData_Cal parses the text back with Val. A
            ' stored 1.234 is shown as "1.23" and is saved as 1.23 even if the user never edits
            ' it.
            Txt_gm090(i).Text = Format(Eltenia.cal.Xb_nre(i), "0.00")
        Next i

        '基礎の固定設定位置のデータ展開（砂堆積線からの長さなど）
        Call SetTabData_Dst()

        '杭種類が「場所打ち杭」で使用限界状態の場合
        If Eltenia.kjk.ssw = 0 Or Eltenia.kjk.ssw = 1 Then
            ' 「基礎の照査・支持力」が「全体系」または「杭本体」場合で
            '「バネ定数算定モデル」が「杭体をMFVM」または「道路橋示方書」場合
            If (Eltenia.kuk.Bane = 0 Or Eltenia.kuk.Bane = 3) Then
                ' With ssw 0 or 1 and Bane 0 or 3, the first four Opt_gm050 buttons are enabled
                ' and the fifth is disabled. The loop runs i from 1 to 5 and indexes i - 1, so the
                ' array needs at least five buttons.
                For i As Integer = 1 To 5
                    If i = 5 Then
                        Opt_gm050(i - 1).Enabled = False
                    Else
                        Opt_gm050(i - 1).Enabled = True
                    End If
                Next i
            ElseIf Eltenia.kuk.Bane = 1 Then        ' 地震時なら
                ' Bane 1 inverts the previous case: only the fifth button stays enabled.
                For i As Integer = 1 To 5
                    If i = 5 Then
                        Opt_gm050(i - 1).Enabled = True
                    Else
                        Opt_gm050(i - 1).Enabled = False
                    End If
                Next i
            Else      '  'それ以外の場合、つまり緊急対応
                ' Any other Bane value, for example 2, enables all five buttons.
                For i As Integer = 1 To 5
                    Opt_gm050(i - 1).Enabled = True
                Next i
            End If
        Else    '杭種類が「場所打ち杭」以外で終局限界状態の場合
            ' 「基礎の照査・支持力」が「全体系」または「杭本体」の場合
            If (Eltenia.kuk.Bane = 0 Or Eltenia.kuk.Bane = 3) Then
                ' For ssw values other than 0 and 1, Bane 0 or 3 leaves only the first button
                ' enabled.
                For i As Integer = 1 To 5
                    If i = 1 Then
                        Opt_gm050(i - 1).Enabled = True
                    Else
                        Opt_gm050(i - 1).Enabled = False
                    End If
                Next i
            ElseIf Eltenia.kuk.Bane = 1 Then        ' 地震時なら
                ' Bane 1 gives the same result as in the ssw 0/1 branch: only the fifth button is
                ' enabled.
                For i As Integer = 1 To 5
                    If i = 5 Then
                        Opt_gm050(i - 1).Enabled = True
                    Else
                        Opt_gm050(i - 1).Enabled = False
                    End If
                Next i
            Else     '   'それ以外の場合、つまり緊急対応
                ' The remaining Bane values enable the first and fifth buttons and disable the
                ' three in between.
                For i As Integer = 1 To 5
                    If i = 1 Or i = 5 Then          '	基礎本体 or M-φ曲線 なら
                        Opt_gm050(i - 1).Enabled = True
                    Else
                        Opt_gm050(i - 1).Enabled = False
                    End If
                Next i
            End If
        End If

        '砂堆積線
        If Eltenia.kuk.dsw = 1 Or Eltenia.kuk.dsw = 4 Then
            ' Only dsw 1 or 4 enables Gpb_gm0909.
            Me.Gpb_gm0909.Enabled = True
        Else
            Me.Gpb_gm0909.Enabled = False
        End If

        '押込み、引抜きのせん断に関して、杭種類、杭配置、大ブロックがDH以外なら
        For i As Integer = 0 To 1
            ' Each kuijsw entry has only two buttons: Opt_gm090(8)/(9) for i = 0 and (10)/(11) for
            ' i = 1. A value of 2 or more is reset to 0 in the stored data itself before display,
            ' so kuijsw(1) = 3 becomes 0 and checks Opt_gm090(10).
            If Eltenia.cal.kuijsw(i) >= 2 Then
                Eltenia.cal.kuijsw(i) = 0
            End If
            Opt_gm090(Eltenia.cal.kuijsw(i) + 8 + i * 2).Checked = True
        Next i
        '摩擦杭なら
        Opt_gm090(Eltenia.cal.nk_sw + 12).Checked = True
        '群杭効率
        Opt_gm090(Eltenia.cal.syumn_sw + 22).Checked = True

        '----------------------------------------------
        '-----------「杭の変形と断面力の算出」
        Call Set_Grid_KuiSeko_Data(Me.GridofKuiSeko)

        '場所打ち、中掘り杭が杭体をMFVM、場所打ち杭がバネ定数道示、バネ無し

        If Eltenia.kjk.ssw = 0 Then
            ' Only the first and last check-box captions differ between ssw 0 and the other pile
            ' values; the middle two read the same in both branches.
            Me.Chk_gm0900.Text = "押込み力／引抜き力に対する検討"
            Me.Chk_gm0901.Text = "軸方向力に対する検討"
            Me.Chk_gm0902.Text = "杭頭モーメントに対する検討"
            Me.Chk_gm0903.Text = "水平力及びモーメントに対する検討"

        Else
            Me.Chk_gm0900.Text = "押込み／引抜きせん断の検討"
            Me.Chk_gm0901.Text = "軸方向力に対する検討"
            Me.Chk_gm0902.Text = "杭頭モーメントに対する検討"
            Me.Chk_gm0903.Text = "水平方向の押し抜きせん断の検討"

        End If
        'フレームの表示
        Call Dsp_GmnPic.Draw_KuiSun(Me.Pic_bm090(0), Me.Pic_gm090(0), Eltenia.kjk.k_n, Eltenia.kus.CutSw, 1)
        ' Chk_gm090(0) to (3) mirror cal.Ksw, which is distinct from the kjk.Ksw scanned at the
        ' top. GetTabData_Cal saves 1 for checked, so any other non-zero value becomes 1 on save.
        For i As Integer = 0 To 3
            Me.Chk_gm090(i + 0).Checked = (Eltenia.cal.Ksw(i) <> 0)
        Next i

        ' Only an exact 1 shows as checked. Any other non-zero value appears unchecked and is
        ' saved back as 0.
        If Eltenia.cal.Masi_jiku_sw = 1 Then Me.Chk_Masi_Jiku.Checked = True Else Me.Chk_Masi_Jiku.Checked = False
        If Eltenia.cal.Masi_Mom_sw = 1 Then Me.Chk_Masi_Mom.Checked = True Else Me.Chk_Masi_Mom.Checked = False

        '杭基礎の固定条件が3点固定以外なら
        For i As Integer = 2 To 3
            ' The condition does not depend on i, so Chk_gm090(2) and (3) are enabled together
            ' only for jkt 0 or 1.
            If (Eltenia.kjk.jkt = 0 Or Eltenia.kjk.jkt = 1) Then
                Me.Chk_gm090(i + 0).Enabled = True
            Else
                Me.Chk_gm090(i + 0).Enabled = False
            End If
        Next i

        '----------------------------------------------
        '-----------「杭の土中部のはり係数」
        Call Set_Grid_KuiTob_Data(Me.GridofKuiTob)
        '杭が摩擦杭以外なら
        If Eltenia.kjk.jkt = 0 Or Eltenia.kjk.jkt = 1 Then
            ' Uses the same jkt 0-or-1 rule as the check boxes above.
            Me.Gpb_gm0914.Enabled = True
        Else
            Me.Gpb_gm0914.Enabled = False
        End If
        '場所打ち、中掘り
        If Eltenia.kjk.ssw = 0 Then
            ' Gpb_gm0912 is enabled only when ssw is 0.
            Me.Gpb_gm0912.Enabled = True
        Else
            Me.Gpb_gm0912.Enabled = False
        End If
        'Cshの計算方法
        If Eltenia.cal.sw_Cskd = 0 Then
            Me.Opt_gm0914.Checked = True
        Else
            Me.Opt_gm0915.Checked = True
        End If
        ' One decimal place: 3 is shown as "3.0", and GetTabData_Cal reads it back with Val.
        Me.Txt_gm0906.Text = Format(Eltenia.cal.jg_Cskd, "#0.0")
        'Gの計算方法
        If Eltenia.cal.sw_Jbk_G = 0 Then
            Me.Opt_gm0916.Checked = True
        Else
            Me.Opt_gm0917.Checked = True
        End If

        '躯間隔
        If Eltenia.kjk.ssw = 2 Then
            ' Gpb_gm0920 is enabled only for ssw 2, the reverse of the ssw 0 rule just above.
            Me.Gpb_gm0920.Enabled = True
        Else
            Me.Gpb_gm0920.Enabled = False
        End If
        If Eltenia.cal.sw_Kui_Spc = 0 Then
            Me.Opt_gm0935.Checked = True
        Else
            Me.Opt_gm0936.Checked = True
        End If
    End Sub
    '
    Private Sub Set_Grid_CalJoken_Data(ByVal Grid As AEC_GRID)
        ' Fills the single row of GridofCalJoken. Columns 0 to 2 are always hidden. ssw 0 or 1
        ' shows columns 6 to 10, and any other ssw shows columns 3 to 5 instead.
        ' Get_Grid_CalJoken_Data separately chooses column 3 for ssw 2 and column 6 otherwise.
        Dim k As Integer
        Dim w_wid As Single
        '-----------------------------------------------
        Grid.Columns(0).Visible = False
        Grid.Columns(1).Visible = False
        Grid.Columns(2).Visible = False
        If Eltenia.kjk.ssw = 0 Then         ' 杭の種類 が場所打ち杭なら
            Grid.Columns(3).Visible = False
            Grid.Columns(4).Visible = False
            Grid.Columns(5).Visible = False
            Grid.Columns(6).Visible = True
            Grid.Columns(7).Visible = True
            Grid.Columns(8).Visible = True
            Grid.Columns(9).Visible = True
            Grid.Columns(10).Visible = True
        ElseIf Eltenia.kjk.ssw = 1 Then       ' 杭の種類 が中掘り杭なら
            Grid.Columns(3).Visible = False
            Grid.Columns(4).Visible = False
            Grid.Columns(5).Visible = False
            Grid.Columns(6).Visible = True
            Grid.Columns(7).Visible = True
            Grid.Columns(8).Visible = True
            Grid.Columns(9).Visible = True
            Grid.Columns(10).Visible = True
        Else        ' 杭の種類 が鋼管杭、鋼管コンクリート杭、H鋼杭の場合
            Grid.Columns(3).Visible = True
            Grid.Columns(4).Visible = True
            Grid.Columns(5).Visible = True
            Grid.Columns(6).Visible = False
            Grid.Columns(7).Visible = False
            Grid.Columns(8).Visible = False
            Grid.Columns(9).Visible = False
            Grid.Columns(10).Visible = False
        End If
        '---------------------------------------------
        w_wid = 1
        ' w_wid starts at 1 and adds each visible column's width. Visible widths of 80, 60 and 60
        ' give a grid width of 201.
        For k = 0 To Grid.Columns.Count - 1
            If Grid.Columns(k).Visible = True Then w_wid = w_wid + Grid.Columns(k).Width
        Next k
        '--------俯瞰での表題部の幅を再設定する
        Grid.Width = w_wid
        '-----------------------------------------------
        Dim row As Integer = 0

        Grid.AEC_Set_Image(row, 1)

        '設計水平震度
        If Eltenia.snd.sw_snd = 0 Then
            ' The label text doubles as the stored switch. Get_Grid_CalJoken_Data sets sw_snd to 0
            ' only when the active label cell holds exactly this direct-input text.
            Grid.Rows(row).Cells(3).Value = "直接入力"
        Else
            Grid.Rows(row).Cells(3).Value = "加速度応答スペクトルより計算"
        End If
        '設計震度
        If Eltenia.snd.sw_snd = 0 Then
            Grid.Rows(row).Cells(6).Value = "直接入力"
        Else
            Grid.Rows(row).Cells(6).Value = "係数より計算"
        End If
        ' khData is written to both value columns, so it appears whichever column set is visible.
        ' For example, 0.25 is shown as "0.250".
        Grid.Rows(row).Cells(4).Value = Format(Eltenia.snd.khData, "#0.000")
        Grid.Rows(row).Cells(7).Value = Format(Eltenia.snd.khData, "#0.000")
        '地盤種別
        Grid.Rows(row).Cells(8).Value = Format(Eltenia.snd.ksu(0), "#0.000")
        Grid.Rows(row).Cells(9).Value = Format(Eltenia.snd.ksu(1), "#0.000")
        Grid.Rows(row).Cells(10).Value = Format(Eltenia.snd.ksu(2), "#0.000")
        Grid.Set_DisableButtonEnabled(row, 2, Grid.ImgValue(row, 1))
        ' Cell 3 always carries the sw_snd label, even when its column is hidden. The column-5
        ' call therefore receives False for direct input and True otherwise, whatever the pile
        ' type.
        If Grid.Rows(row).Cells(3).Value = "直接入力" Then
            Grid.Set_DisableButtonEnabled(row, 5, False)
        Else
            Grid.Set_DisableButtonEnabled(row, 5, True)
        End If
        '-----------------------------------------------
        Call Grid.Set_GridofCellEditData()
    End Sub
    '
    Private Sub Set_Grid_D_Pos_Data(ByVal Grid As AEC_GRID)
        ' Shows one column per k_n entry, listing that entry's pD(i).np values of Dp to three
        ' decimals. zm_sw tracks the largest np, so np values of 3 and 5 number the row headers 1
        ' to 5 and leave the rest blank. An np larger than Grid.Rows.Count would index past the
        ' last row.
        Dim i As Integer
        Dim j As Integer
        Dim zm_sw As Integer

        '-----------------------------------------------
        '最大データ数を求める
        zm_sw = 0
        For i = 0 To Eltenia.kjk.k_n - 1
            Grid.Columns(i).Visible = True
            If zm_sw < Eltenia.pD(i).np Then zm_sw = Eltenia.pD(i).np
            For j = 0 To Eltenia.pD(i).np - 1
                Grid.Rows(j).Cells(i).Value = Format(Eltenia.pD(i).Dp(j), "#0.000")
            Next j
            ' Blanking the cells below np matters because Get_Grid_D_Pos_Data counts values only
            ' down to the first empty cell.
            For j = Eltenia.pD(i).np To Grid.Rows.Count - 1
                Grid.Rows(j).Cells(i).Value = ""
            Next j
        Next i
        For i = Eltenia.kjk.k_n To Grid.ColumnCount - 1
            Grid.Columns(i).Visible = False
        Next i
        '-----------------------------------------------
        For i = 0 To zm_sw - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
        Next i
        For i = zm_sw To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
        Next i
    End Sub
    '
    Private Sub SetTabData_Dst()
        ' Called from SetTabData_Cal before the Opt_gm050 enabling loops, so the button chosen
        ' here is checked before its Enabled state is set.
        frmMain.tssl1.Text = ""
        frmMain.tssl2.Text = ""
        '基礎の固定設定位置(起点より)
        If Eltenia.kuk.dsw > 0 Then
            ' dsw is one-based: 3 checks Opt_gm050(2), and 0 or less checks the first button.
            ' GetTabData_Dst stores i + 1 for the first checked button, so a stored 0 comes back
            ' as 1.
            Opt_gm050(Eltenia.kuk.dsw - 1).Checked = True
        Else
            Opt_gm050(0).Checked = True
        End If
        '鋼管杭の内面摩擦／外面摩擦の設定
        If Eltenia.kuk.nk_tp > 0 Then
            ' nk_tp uses the same one-based mapping onto Opt_gm051.
            Opt_gm051(Eltenia.kuk.nk_tp - 1).Checked = True
        Else
            Opt_gm051(0).Checked = True
        End If
        '軸方向支持力を鋼管の内面摩擦+閉塞か断面積×支持力度のいずれかを選択するオプションボタン
        If Eltenia.kuk.nk_tp_29 > 0 Then
            ' Offset 29 pairs with the Opt_gm090(30) to (33) scan in GetTabData_Dst: value 1 maps
            ' to index 30 and 2 to 31. A value of 0 also checks 30 and is saved back as 1.
            Opt_gm090(Eltenia.kuk.nk_tp_29 + 29).Checked = True
        Else
            Opt_gm090(30).Checked = True
        End If
        ' Bane 0 to 3 each select one named button; any other value leaves all four as they were.
        If Eltenia.kuk.Bane = 0 Then
            Opt_gm0927.Checked = True
        ElseIf Eltenia.kuk.Bane = 1 Then
            Opt_gm0928.Checked = True
        ElseIf Eltenia.kuk.Bane = 2 Then
            Opt_gm0929.Checked = True
        ElseIf Eltenia.kuk.Bane = 3 Then
            Opt_gm0934.Checked = True
        End If

        ' dsw 2 enables only Gpb_gm0501 and dsw 5 enables only Gpb_gm0503; every other value
        ' disables both.
        If Eltenia.kuk.dsw = 2 Then
            Me.Gpb_gm0501.Enabled = True
            Me.Gpb_gm0503.Enabled = False
        ElseIf Eltenia.kuk.dsw = 5 Then
            Me.Gpb_gm0501.Enabled = False
            Me.Gpb_gm0503.Enabled = True
        Else
            Gpb_gm0501.Enabled = False
            Me.Gpb_gm0503.Enabled = False
        End If
        '躯体道路橋の場合は「表面固定」「自由端固定」の設定なし
        Gpb_gm0502.Enabled = (Eltenia.kjk.jkt = 0 Or Eltenia.kjk.jkt = 1)
    End Sub

    '
    Public Sub Set_Grid_KuiSeko_Data(ByVal Grid As AEC_GRID)

        ' Set_Grid_KuiSeko is called first with the stored dsw and nk_tp, before any cell values
        ' are written here.
        Call Set_Grid_KuiSeko(Grid, Eltenia.kuk.dsw, Eltenia.kuk.nk_tp)       ' グリッドの設置 （gm0504.frm)

        ' row2 holds the column index j. Each of the first k_n columns receives 11 rows from the
        ' kuk arrays at the precision shown, and columns from k_n onwards are hidden.
        For j As Integer = 0 To Eltenia.kjk.k_n - 1
            Dim row2 As Integer = j
            Grid.Columns(row2).Visible = True
            Grid.Rows(0).Cells(row2).Value = Format(Eltenia.kuk.u_n1(j), "#0.0")
            Grid.Rows(1).Cells(row2).Value = Format(Eltenia.kuk.u_n2(j), "#0.0")
            Grid.Rows(2).Cells(row2).Value = Format(Eltenia.kuk.u_a1(j), "0.00")
            Grid.Rows(3).Cells(row2).Value = Format(Eltenia.kuk.nk_kr(j), "#0.00")
            Grid.Rows(4).Cells(row2).Value = Format(Eltenia.kuk.nk_kn(j), "##0.0")
            Grid.Rows(5).Cells(row2).Value = Format(Eltenia.kuk.nk_n1(j), "##0.0")
            Grid.Rows(6).Cells(row2).Value = Format(Eltenia.kuk.nk_n2(j), "##0.0")
            Grid.Rows(7).Cells(row2).Value = Format(Eltenia.kuk.nk_qu(j), "#0.00")
            Grid.Rows(8).Cells(row2).Value = Format(Eltenia.kuk.ng_it(j), "#0.00")
            Grid.Rows(9).Cells(row2).Value = Format(Eltenia.kuk.ng_nn(j), "##0.0")
            Grid.Rows(10).Cells(row2).Value = Format(Eltenia.kuk.nk_kn_29(j), "##0.0")
        Next j
        For j As Integer = Eltenia.kjk.k_n To Grid.ColumnCount - 1
            Grid.Columns(j).Visible = False
        Next j
    End Sub
    '
    Public Sub Set_Grid_KuiTob_Data(ByVal Grid As AEC_GRID)

        ' Row 0 is hidden, but its cells are still filled in the loop below.
        Grid.Rows(0).Visible = False        '寸法定数

        Dim w_hi As Single
        ' ssw 0 hides rows 3 to 10, ssw 1 shows only rows 3 and 4, and any other ssw shows rows 3
        ' to 10. Rows 1 and 2 are not touched, so they keep whatever visibility they already had.
        If Eltenia.kjk.ssw = 0 Then
            Grid.Rows(3).Visible = False
            Grid.Rows(4).Visible = False
            Grid.Rows(5).Visible = False
            Grid.Rows(6).Visible = False
            Grid.Rows(7).Visible = False
            '----------------------------
            Grid.Rows(8).Visible = False        ' 塑性モーメント
            Grid.Rows(9).Visible = False        ' 塑性モーメント保有時の横方向地盤反力係数
            Grid.Rows(10).Visible = False       ' 軸方向地盤反力係数
        ElseIf Eltenia.kjk.ssw = 1 Then
            Grid.Rows(3).Visible = True         ' 実際の外径
            Grid.Rows(4).Visible = True         ' 計算上の外径
            Grid.Rows(5).Visible = False
            Grid.Rows(6).Visible = False        ' 降伏死力
            Grid.Rows(7).Visible = False        '軸方向地盤反力係数の設定方法
            '----------------------------
            Grid.Rows(8).Visible = False        ' 塑性モーメント
            Grid.Rows(9).Visible = False        ' 塑性モーメント保有時の横方向地盤反力係数
            Grid.Rows(10).Visible = False       ' 軸方向地盤反力係数
        Else
            Grid.Rows(3).Visible = True         ' 実際の外径
            Grid.Rows(4).Visible = True         ' 計算上の外径
            Grid.Rows(5).Visible = True         ' 有効換算断面積
            Grid.Rows(6).Visible = True         ' 降伏死力
            Grid.Rows(7).Visible = True         '軸方向地盤反力係数の設定方法
            '----------------------------
            Grid.Rows(8).Visible = True        ' 塑性モーメント
            Grid.Rows(9).Visible = True        ' 塑性モーメント保有時の横方向地盤反力係数
            Grid.Rows(10).Visible = True       ' 軸方向地盤反力係数
        End If

        '--------俯瞰での表題部の高さを再設定する
        w_hi = Grid.ColumnHeadersHeight
        ' Height is the header height plus each visible row's height plus 18. A 24-pixel header
        ' with three visible 20-pixel rows gives 24 + 60 + 18 = 102.
        For j As Integer = 0 To Grid.RowCount - 1
            If Grid.Rows(j).Visible = True Then
                w_hi = w_hi + Grid.Rows(j).Height
            End If
        Next j
        Grid.Height = w_hi + 18

        ' All 11 rows are written whether or not they are visible. Rows 3 to 5 use six decimals,
        ' so very small values still show.
        For j As Integer = 0 To Eltenia.kjk.k_n - 1
            Dim row2 As Integer = j
            Grid.Columns(row2).Visible = True
            Grid.Rows(0).Cells(row2).Value = Format(Eltenia.kus.sb(j), "##0.000")           ' 寸法定数
            Grid.Rows(1).Cells(row2).Value = Format(Eltenia.kus.se(j), "##0.000")           ' 弾性係数
            Grid.Rows(2).Cells(row2).Value = Format(Eltenia.kus.sf(j), "##0.000")           ' 終局応力度
            Grid.Rows(3).Cells(row2).Value = Format(Eltenia.kus.sh(j), "##0.000000")        ' 降伏強度度
            Grid.Rows(4).Cells(row2).Value = Format(Eltenia.kus.si(j), "##0.000000")        ' コンクリート強度
            Grid.Rows(5).Cells(row2).Value = Format(Eltenia.kus.TKN_hi(j), "##0.000000")    ' 有効プレストレス力
            Grid.Rows(6).Cells(row2).Value = Format(Eltenia.kus.YK_Tks(j), "##0.000")       ' 有効換算断面積
            Grid.Rows(7).Cells(row2).Value = Format(Eltenia.kus.SDN_As(j), "##0.000")       ' 降伏軸力の設定方法
            Grid.Rows(8).Cells(row2).Value = Format(Eltenia.kus.Lib_Nm(j), "##0")           ' 塑性モーメント
            Grid.Rows(9).Cells(row2).Value = Format(Eltenia.kus.Lib_Pt(j), "##0.0")         ' 塑性モーメント保有時の横方向地盤反力係数
            Grid.Rows(10).Cells(row2).Value = Format(Eltenia.kus.Lib_Hb(j), "##0.0")        ' 軸方向地盤反力係数

        Next j
        For j As Integer = Eltenia.kjk.k_n To Grid.ColumnCount - 1
            Grid.Columns(j).Visible = False
        Next j
    End Sub
    '
    Public Sub GetTabData_Cal()
        ' Each option-button group is scanned and the index of the checked button is stored. The
        ' loops have no fallback, so if no button in a pair is checked, the field keeps its
        ' previous value.
        Dim i As Integer
        'データの取得
        Get_Grid_CalJoken_Data(Me.GridofCalJoken)
        'オプション選択(0)の場合、ssw = 1
        For i = 0 To 1
            ' Stores the one-based value that SetTabData_Cal subtracts 1 from when it selects the
            ' button.
            If Opt_gm090(i + 0).Checked = True Then
                Eltenia.cal.ssw = i + 1
            End If

            If Opt_gm090(i + 18).Checked = True Then
                Eltenia.cal.sw_Cal_Fsk = i
            End If

            ' Offsets 23, 15 and 19 into frmMain.Opt_gm00 must stay equal to those used in
            ' SetTabData_Cal.
            If frmMain.Opt_gm00(i + 23).Checked = True Then
                Eltenia.kjk.sw_Hky = i  ' (0..1)         '「死荷重による荷重の作用状態」
            End If

            If frmMain.Opt_gm00(i + 15).Checked = True Then
                Eltenia.kjk.Fix_Pin_Sw = i
            End If
            '「橋軸直角方向の地震時動的解析による方法で死荷重を考慮する場合」
            If frmMain.Opt_gm00(i + 19).Checked = True Then
                Eltenia.kjk.Cw_jiku_Sw = i
            End If
        Next i
        '杭軸全長の固定方法(0..2)
        For i = 0 To 2
            If Opt_gm090(i + 24).Checked = True Then
                Eltenia.kjk.Kui_jiku_Sw = i
            End If
        Next i

        For i = 0 To 1
            If Opt_gm090(i + 4).Checked = True Then
                Eltenia.cal.cal_ork = i
            End If
            If Opt_gm090(i + 20).Checked = True Then
                Eltenia.cal.sw_KKa_Fsk = i
            End If
            '土質に関するデータ
            'H10改正
            If Opt_gm090(i + 2).Checked = True Then
                Eltenia.cal.ZktlSw = i
            End If
        Next i

        ' The check box is honoured only when Opt_gm0010 or Opt_gm0011 on frmMain is checked;
        ' otherwise chk_soh_pic is forced to 0 whatever Chk_gm0904 shows.
        If frmMain.Opt_gm0010.Checked = True Or frmMain.Opt_gm0011.Checked = True Then
            If Chk_gm0904.Checked = False Then
                Eltenia.cal.chk_soh_pic = 0
            Else
                Eltenia.cal.chk_soh_pic = 1
            End If
        Else
            Eltenia.cal.chk_soh_pic = 0
        End If
        '「小ブロック」展開
        For i = 0 To 1
            ' Val parses leading numeric text and stops at the first character it cannot use:
            ' "1.50" gives 1.5, "12abc" gives 12 and "abc" gives 0.
            Eltenia.cal.Xb_nre(i) = Val(Txt_gm090(i).Text)
            If Opt_gm090(i + 6).Checked = True Then
                Eltenia.cal.nre_sw = i
            End If
        Next i
        'データの取得
        Call Get_Grid_D_Pos_Data(Me.GridofD_Pos)
        '基礎の固定設定位置（起点より）
        GetTabData_Dst()
        '起動力等
        For i = 0 To 1
            For j As Integer = 0 To 1
                ' Pair i uses buttons 8 + 2i and 9 + 2i. With Opt_gm090(11) checked, i = 1 and j =
                ' 1, so kuijsw(1) becomes 1.
                If (Opt_gm090(j + 8 + i * 2).Checked = True) Then
                    Eltenia.cal.kuijsw(i) = j
                End If
            Next j
            If Opt_gm090(i + 12).Checked = True Then Eltenia.cal.nk_sw = i
            If Opt_gm090(i + 22).Checked = True Then Eltenia.cal.syumn_sw = i
        Next i
        'データの取得

        Call Get_Grid_KuiSeko_Data(Me.GridofKuiSeko)

        ' Saves only 0 or 1, whatever value the setter found.
        For i = 0 To 3
            If Me.Chk_gm090(i).Checked = False Then
                Eltenia.cal.Ksw(i) = 0
            Else
                Eltenia.cal.Ksw(i) = 1
            End If
        Next i

        ' Both flags are normalised to 0 or 1.
        If Chk_Masi_Jiku.Checked = True Then Eltenia.cal.Masi_jiku_sw = 1 Else Eltenia.cal.Masi_jiku_sw = 0
        If Chk_Masi_Mom.Checked = True Then Eltenia.cal.Masi_Mom_sw = 1 Else Eltenia.cal.Masi_Mom_sw = 0
        '杭の土中部のはり係数の計算方法二による方法の
        If Me.Opt_gm0914.Checked = True Then
            Eltenia.cal.sw_Cskd = 0
        Else
            Eltenia.cal.sw_Cskd = 1
        End If
        ' Uses Val, so text that is not a number is stored as 0.
        Eltenia.cal.jg_Cskd = Val(Me.Txt_gm0906.Text)
        'せん断力の係数Gの計算方法
        If Me.Opt_gm0916.Checked = True Then
            Eltenia.cal.sw_Jbk_G = 0
        Else
            Eltenia.cal.sw_Jbk_G = 1
        End If
        'データの取得
        Call Get_Grid_KuiTob_Data(Me.GridofKuiTob)
        If Me.Opt_gm0935.Checked = True Then
            Eltenia.cal.sw_Kui_Spc = 0
        Else
            Eltenia.cal.sw_Kui_Spc = 1
        End If
    End Sub

    '
    Private Sub Get_Grid_CalJoken_Data(ByVal Grid As AEC_GRID)
        ' k selects the label column, 3 for ssw 2 and 6 otherwise, and khData is read from column
        ' 4 or 7 on the same test. ksu is always read from columns 8 to 10, even when they are
        ' hidden.
        Dim k As Integer
        '-----------地震時動的解析に用いる設計水平震度
        '
        k = 0   ' 行情報を設定する
        If Eltenia.kjk.ssw = 2 Then
            '鋼、コン、鋼管は円形パラメータとしている
            k = 3
        Else
            k = 6

        End If
        Grid.EndEdit()              ' セルの編集を終了するためにGridof.EndEditを使う

        ' Any text other than the direct-input label, including an empty cell, gives sw_snd 1.
        If Grid.Rows(0).Cells(k).Value = "直接入力" Then
            Eltenia.snd.sw_snd = 0
        Else
            Eltenia.snd.sw_snd = 1
        End If

        If Eltenia.kjk.ssw = 2 Then
            Eltenia.snd.khData = Val((Grid.Rows(0).Cells(4).Value))
        Else
            Eltenia.snd.khData = Val((Grid.Rows(0).Cells(7).Value))
        End If
        Eltenia.snd.ksu(0) = Val((Grid.Rows(0).Cells(8).Value))
        Eltenia.snd.ksu(1) = Val((Grid.Rows(0).Cells(9).Value))
        Eltenia.snd.ksu(2) = Val((Grid.Rows(0).Cells(10).Value))
    End Sub
    '
    Private Sub Get_Grid_D_Pos_Data(ByVal Grid As AEC_GRID)
        ' Each column's count ends at its first blank cell, and an unset cell compares equal to
        ' "". A column holding "1.0", "2.0", "", "4.0" gives np = 2, and the 4.0 is dropped.
        Dim j As Integer    '行
        Dim k As Integer
        Dim rw_sw As Integer
        '--------------------------------------------------
        Grid.EndEdit()              ' セルの編集を終了するためにGridof.EndEditを使う
        '--------------------------------------------------
        For k = 0 To Eltenia.kjk.k_n - 1   ' 列
            rw_sw = 0
            For j = 0 To Grid.Rows.Count - 1    ' 行
                If Grid.Rows(j).Cells(k).Value = "" Then
                    Exit For
                Else
                    '---------データの個数
                    rw_sw += 1
                End If
            Next j
            If Eltenia.pD(k).np <> rw_sw Then
                Eltenia.pD(k).np = rw_sw
            End If
            For j = 0 To Eltenia.pD(k).np - 1   '
                Eltenia.pD(k).Dp(j) = Val(Grid.Rows(j).Cells(k).Value)
            Next j
        Next k
    End Sub
    '
    Private Sub GetTabData_Dst()
        Dim i As Integer

        ' The first checked button wins and gives a one-based dsw. If none is checked, dsw keeps
        ' its old value.
        For i = 0 To Opt_gm050.Length - 1
            If Opt_gm050(i).Checked = True Then
                Eltenia.kuk.dsw = i + 1
                Exit For
            End If
        Next i

        For i = 0 To Opt_gm051.Length - 1
            If Opt_gm051(i).Checked = True Then
                Eltenia.kuk.nk_tp = i + 1
                Exit For
            End If
        Next i

        '鋼管杭の内面摩擦力 の軸力を鋼管内面側を参照の場合閉そくすると仮定した計算
        ' と、 鋼管杭の断面積×鋼管杭の軸方向支持力度　の軸力を採用するオプション
        For i = 0 To 3
            ' Opt_gm090(32) checked gives nk_tp_29 = 3. If none of the four is checked, the stored
            ' value is unchanged.
            If Opt_gm090(i + 30).Checked = True Then
                Eltenia.kuk.nk_tp_29 = i + 1
                Exit For
            End If
        Next i

        '
        If Opt_gm0927.Checked = True Then
            ' Whenever none of the first three buttons is checked, Bane becomes 3.
            Eltenia.kuk.Bane = 0
        ElseIf Opt_gm0928.Checked = True Then
            Eltenia.kuk.Bane = 1
        ElseIf Opt_gm0929.Checked = True Then
            Eltenia.kuk.Bane = 2
        Else
            Eltenia.kuk.Bane = 3
        End If
        '基礎の支持力
        If Me.Opt_gm0507.Checked = True Then
            Eltenia.kuk.sw_Kv = 0
        Else
            Eltenia.kuk.sw_Kv = 1
        End If
    End Sub

End Class
