' Moves the pile tab's data between the shared Eltenia structures (kjk, kus, fsk, Fsk2) and the
' form's controls, in both directions. SetTabData_Kui arranges and fills panels according to the
' pile kind and the number of pile rows, and GetTabData_Kui reads the same controls back into the
' same fields. Each row's controls are found by index arithmetic: a stride of 12 into Cmb_gm040, a
' stride of 15 into Txt_gm040, and fixed bases 36 and 39 for per-row extras. The two methods must
' keep identical index mappings. Grid helpers fill and read the corrosion tables, and event
' handlers switch between combo and text entry and refill the joint-size lists.
Option Compare Text

Partial Public Class frmTabKui
    Inherits System.Windows.Forms.Form

#Region "セットコントロール"
    '******************************************************************************
    '**  データを画面にセットする
    '******************************************************************************
    Public Sub SetTabData_Kui()
        ' i first holds a vertical offset for the joint-panel layout and is then reused as the row
        ' counter; pp and rr are search indexes for the joint-size combos.
        Dim i As Integer, j As Integer, k As Integer
        Dim KOM As Integer
        Dim pp As Integer, rr As Integer

        frmMain.tssl1.Text = ""
        frmMain.tssl2.Text = ""

        ' KOM picks which control set is used (0 is the ordinary steel-pipe set, otherwise the SC
        ' set). GetTabData_Kui derives KOM the same way, so both methods touch the same controls.
        KOM = Eltenia.kjk.Kei_sw                            '構造計算時の構造指定
        If Eltenia.kjk.bsw = 1 Then KOM = 0                 'Ｂ計算の時強制的に普通杭で計算

        '***** 杭配置図の表示
        Call Draw_KuiSun(frmMain.Pic_bm(6), frmMain.Pic_gm(6), Eltenia.kjk.k_n, Eltenia.kus.CutSw, 0) '杭配置図の表示

        '杭ピッチ
        Txt_gm0485.Text = Format(Eltenia.kus.Kuihon(1), "#0.000")
        Txt_gm0486.Text = Format(Eltenia.kus.Kuihon(2), "#0.000")

        ' With one row the row-pitch group is disabled. With two rows only the first pitch box
        ' applies. With three rows both pitch boxes are enabled.
        If Eltenia.kjk.k_n = 1 Then              ' 単列配置の時
            Gpb_gm0403.Enabled = False
        Else                                '2列以上
            Gpb_gm0403.Enabled = True
            If Eltenia.kjk.k_n = 2 Then
                Label228.Enabled = False    'n列ピッチは無効
                Txt_gm0486.Enabled = False
            Else
                Label228.Enabled = True
                Txt_gm0486.Enabled = True
            End If
        End If

        If Eltenia.kus.CutSw = 0 Then           '杭のカット位置 0:基礎天端 1:柱状改良体天端
            Opt_gm0400.Checked = True
        Else
            Opt_gm0401.Checked = True
        End If

        Txt_gm0400.Text = Format(Eltenia.kus.knk, "##0.000")     '鋼管杭外周長

        '****鋼管杭継手の表示******************************
        Pnl_gm04(0).Left = 6                'パネル左
        Pnl_gm04(0).Top = 15                'パネル上
        ' The steel-grade panel sits directly to the right of panel 0 and shares its top edge.
        Pnl_gm0405.Left = Pnl_gm04(0).Left + Pnl_gm04(0).Width    '型鋼の鋼種SHKパネル左
        Pnl_gm0405.Top = Pnl_gm04(0).Top     '型鋼の鋼種SHK位置
        ' j is the joint panel that is shown and k the one hidden: panel 1 for ordinary piles,
        ' panel 2 for SC piles.
        If KOM = 0 Then                         '普通杭の時
            j = 1
            k = 2
        Else                                'SC杭の時
            j = 2
            k = 1
        End If
        Pnl_gm04(j).Visible = True              '継手形状
        Pnl_gm04(k).Visible = False
        Pnl_gm04(j).Left = Pnl_gm04(0).Left
        Pnl_gm04(j).Top = Pnl_gm04(0).Top + Pnl_gm04(0).Height      '継手形状
        ' i becomes a vertical shift for the controls below. It is 28 when the section-steel panel
        ' 6 is used and 0 when panel 3 is shown three pixels under the joint panel.
        If KOM = 0 Then
            If Eltenia.kjk.ssw <> 2 Then             ' SKK材を設定しない時
                Pnl_gm04(3).Visible = False
                Pnl_gm04(6).Visible = True      '型鋼パネル
                Pnl_gm04(6).Left = Pnl_gm04(j).Left
                Pnl_gm04(6).Top = Pnl_gm04(j).Top + Pnl_gm04(j).Height              '型鋼SC
                i = 28
            Else                                '      SKK材を設定した時
                Pnl_gm04(3).Visible = True      'パネルSKK継手、通常杭の時
                Pnl_gm04(6).Visible = False
                Pnl_gm04(3).Left = Pnl_gm04(j).Left                '      SKK材を設定した時
                Pnl_gm04(3).Top = Pnl_gm04(j).Top + Pnl_gm04(j).Height + 3       '      SKK材を設定した時
                i = 0                           'オフセット
            End If
            Cmb_gm0439.Visible = True           '上部の鋼種
            ' Worked example: with i = 28 the four controls land at y = 26, 50, 74 and 99. These
            ' are the fixed positions the SC branch uses, but here the grade combos stay visible.
            Txt_gm040(12).Location = New Point(3, 54 - i)         '上部径

            Txt_gm040(13).Location = New Point(3, 78 - i)           '肉厚1
            Txt_gm040(14).Location = New Point(3, 102 - i)              '肉厚2
            Chk_gm0400.Location = New Point(3, 127 - i)           '肉厚同じにチェック

            '******************
            Cmb_gm0440.Visible = True
            Txt_gm040(27).Location = New Point(3, 54 - i)   '上部径
            Txt_gm040(28).Location = New Point(3, 78 - i)   '肉厚1
            Txt_gm040(29).Location = New Point(3, 102 - i)   '肉厚2
            Chk_gm0401.Location = New Point(3, 127 - i)   '肉厚同じにチェック
            '******************

            Cmb_gm0441.Visible = True
            Txt_gm040(42).Location = New Point(3, 54 - i)
            Txt_gm040(43).Location = New Point(3, 78 - i)
            Txt_gm040(44).Location = New Point(3, 102 - i)
            Chk_gm0402.Location = New Point(3, 127 - i)

        Else                                '継手形状SC杭の時、通常材なし

            ' SC piles always show panel 6 under the joint panel, hide the upper grade combos, and
            ' place the boxes at y = 26, 50, 74 and 99 (steps of 24, plus 1 for the check box).
            Pnl_gm04(3).Visible = False

            Pnl_gm04(6).Visible = True      '型鋼パネル      'SC杭の時
            Pnl_gm04(6).Left = Pnl_gm04(j).Left
            Pnl_gm04(6).Top = Pnl_gm04(j).Top + Pnl_gm04(j).Height              '型鋼SC

            Cmb_gm0439.Visible = False          '上部の鋼種
            Txt_gm040(12).Location = New Point(3, 26)       '上部径
            Txt_gm040(13).Location = New Point(3, 26 + 24)               '肉厚1
            Txt_gm040(14).Location = New Point(3, 26 + 24 * 2)        '肉厚2
            Chk_gm0400.Location = New Point(3, 26 + 24 * 3 + 1)           '肉厚同じにチェック

            '******************
            Cmb_gm0440.Visible = False
            Txt_gm040(27).Location = New Point(3, 26)       '上部径
            Txt_gm040(28).Location = New Point(3, 50)               '肉厚1
            Txt_gm040(29).Location = New Point(3, 74)        '肉厚2
            Chk_gm0401.Location = New Point(3, 99)           '肉厚同じにチェック
            '******************

            Cmb_gm0441.Visible = False
            Txt_gm040(42).Location = New Point(3, 26)       '上部径
            Txt_gm040(43).Location = New Point(3, 50)               '肉厚1
            Txt_gm040(44).Location = New Point(3, 74)        '肉厚2
            Chk_gm0402.Location = New Point(3, 99)           '肉厚同じにチェック

        End If


        '****************************************************
        '**地中部の設定
        '****************************************************
        For i = 0 To Eltenia.kjk.k_n - 1                '縦の杭列数
            '***基本パネル表示
            Pnl_gmB1(i).Visible = True
            ' Both the pile panel and the pile-plan panel are placed at the same spot under B1.
            ' Only one is shown according to KOM, and B2 is stacked under whichever one is
            ' visible.
            Pnl_gmKu(i).Left = Pnl_gmB1(i).Left
            Pnl_gmKu(i).Top = Pnl_gmB1(i).Top + Pnl_gmB1(i).Height    '杭
            Pnl_gmHk(i).Left = Pnl_gmB1(i).Left
            Pnl_gmHk(i).Top = Pnl_gmB1(i).Top + Pnl_gmB1(i).Height    '杭平面

            If KOM = 0 Then                'システムパラメータが鋼管杭の時
                Pnl_gmKu(i).Visible = True  '杭
                Pnl_gmHk(i).Visible = False '杭平面
                Pnl_gmB2(i).Left = Pnl_gmKu(i).Left
                Pnl_gmB2(i).Top = Pnl_gmKu(i).Top + Pnl_gmKu(i).Height    'コンクリート及び鉄筋
            Else                        'システムパラメータがSC杭、パイルキャップSCタイプの時
                Pnl_gmKu(i).Visible = False  '杭
                Pnl_gmHk(i).Visible = True   '杭平面
                Pnl_gmB2(i).Left = Pnl_gmHk(i).Left
                Pnl_gmB2(i).Top = Pnl_gmHk(i).Top + Pnl_gmHk(i).Height    'コンクリート及び鉄筋
            End If

            Pnl_gmB2(i).Visible = True

            ' The material lists depend on mode. With bsw = 0, ordinary piles get list 0 on combos
            ' +0 and +4, and SC piles get list 2 on combos +0 and +9. With bsw ≠ 0, only row 0
            ' gets list 1 and its extra combo at 36.
            If Eltenia.kjk.bsw = 0 Then
                If KOM = 0 Then
                    'セット鋼管杭材質
                    Call Set_Cmb_Ksyu(Cmb_gm040(i * 12 + 0), 0)
                    'セット継手材質
                    Call Set_Cmb_Ksyu(Cmb_gm040(i * 12 + 4), 0)
                    ' Combo 36 + i is used only in the bsw ≠ 0 case for row 0, so it is disabled
                    ' here.
                    Cmb_gm040(36 + i).Enabled = False
                Else
                    'セット鋼管杭材質
                    Call Set_Cmb_Ksyu(Cmb_gm040(i * 12 + 0), 2)
                    'セット継手材質
                    Call Set_Cmb_Ksyu(Cmb_gm040(i * 12 + 9), 2)
                End If
            Else
                If i = 0 Then
                    'セット鋼管杭材質
                    Call Set_Cmb_Ksyu(Cmb_gm040(i * 12 + 0), 1)
                    'セット継手材質
                    Call Set_Cmb_Ksyu(Cmb_gm040(i * 12 + 4), 1)
                    Cmb_gm040(36 + i).Enabled = True
                    ' A stored y_sw past the last list item means a typed-in value: the text shows
                    ' y_kk instead of a list selection. GetTabData_Kui produces exactly that state
                    ' when the text matches no item.
                    If Eltenia.kus.y_sw(i) > Cmb_gm040(36 + i).Items.Count - 1 Then
                        Cmb_gm040(36 + i).Text = Format(Eltenia.kus.y_kk(i), "##0.000")
                    Else
                        Cmb_gm040(36 + i).SelectedIndex = Eltenia.kus.y_sw(i)
                    End If
                Else
                    'セット鋼管杭材質
                    Call Set_Cmb_Ksyu(Cmb_gm040(i * 12 + 0), 0)
                    'セット継手材質
                    Call Set_Cmb_Ksyu(Cmb_gm040(i * 12 + 4), 0)
                    Cmb_gm040(36 + i).Enabled = False
                End If
            End If

            If KOM = 0 Then
                'セット杭種
                If Eltenia.kus.tp(i) <= 0 Or Eltenia.kus.tp(i) > Cmb_gm040(i * 12 + 0).Items.Count Then Eltenia.kus.tp(i) = 1
                ' tp and tp2 are 1-based and are forced into 1..Items.Count. Example: list 0 has
                ' four entries, so a stored 5 or 0 becomes 1 and selects the first entry.
                If Eltenia.kus.tp2(i) <= 0 Or Eltenia.kus.tp2(i) > Cmb_gm040(i * 12 + 4).Items.Count Then Eltenia.kus.tp2(i) = 1
                Cmb_gm040(i * 12 + 0).SelectedIndex = Eltenia.kus.tp(i) - 1
            Else    'SC杭
                ' For SC piles only values of 0 or below are reset to 1. There is no upper check
                ' against the list size.
                If Eltenia.kus.htp(i) <= 0 Then Eltenia.kus.htp(i) = 1
                If Eltenia.kus.htp2(i) <= 0 Then Eltenia.kus.htp2(i) = 1
                Cmb_gm040(i * 12 + 0).SelectedIndex = Eltenia.kus.htp(i) - 1
            End If

            '杭間平面位置
            Txt_gm040(i * 15 + 0).Text = Format(Eltenia.kus.sa(i), "##0.000")
            Txt_gm040(i * 15 + 1).Text = Format(Eltenia.kus.sb(i), "##0.000")
            Txt_gm040(i * 15 + 2).Text = Format(Eltenia.kus.sc(i), "##0.000")
            Txt_gm040(i * 15 + 3).Text = Format(Eltenia.kus.sd(i), "##0.000")
            ' ktlog decides whether the joint sizes come from the text boxes (unchecked) or from
            ' the combos (checked). GetTabData_Kui reads from the matching set.
            Chk_gm040(i).Checked = Eltenia.kus.ktlog(i) '肉厚同じにする時に設定
            If KOM = 0 Then
                '継手仕様
                Cmb_gm040(i * 12 + 4).SelectedIndex = Eltenia.kus.tp2(i) - 1

                If Chk_gm040(i).Checked = False Then  '手入力の時
                    '継手径・寸法
                    Txt_gm040(i * 15 + 4).Text = Format(Eltenia.kus.sg(i), "##0.0")     '寸法1段目
                    Txt_gm040(i * 15 + 5).Text = Format(Eltenia.kus.ta(i), "##0.0")     '寸法2段目
                    Txt_gm040(i * 15 + 6).Text = Format(Eltenia.kus.tb(i), "##0.0")     '寸法3段目
                Else
                    '継手寸法選択の時
                    '上杭外径が小さい時
                    For pp = 0 To Cmb_gm040(i * 12 + 1).Items.Count - 1
                        ' Finds the diameter entry whose numeric value equals sg. Without a match
                        ' the For loop leaves pp equal to Items.Count, which the next line turns
                        ' into 0.
                        If Val(Cmb_gm040(i * 12 + 1).Items(pp)) = Eltenia.kus.sg(i) Then Exit For
                    Next
                    If pp >= Cmb_gm040(i * 12 + 1).Items.Count Then pp = 0
                    ' The diameter is selected before combos +2 and +3 are searched. For the
                    ' combos handled by Cmb_Kuikei_SelectedIndexChanged, that selection refills +2
                    ' and +3 through Set_Cmb_Atsu, so their lists depend on this value.
                    Cmb_gm040(i * 12 + 1).SelectedIndex = pp   '径
                    '継手径・寸法
                    For rr = 0 To 1
                        ' rr = 0 searches combo +2 for ta and rr = 1 searches combo +3 for tb.
                        ' Each falls back to the first entry when no value matches.
                        For pp = 0 To Cmb_gm040(i * 12 + rr + 2).Items.Count - 1
                            If rr = 0 Then
                                If Val(Cmb_gm040(i * 12 + rr + 2).Items(pp)) = Eltenia.kus.ta(i) Then Exit For
                            Else
                                If Val(Cmb_gm040(i * 12 + rr + 2).Items(pp)) = Eltenia.kus.tb(i) Then Exit For
                            End If
                        Next
                        If pp >= Cmb_gm040(i * 12 + rr + 2).Items.Count Then pp = 0
                        Cmb_gm040(i * 12 + rr + 2).SelectedIndex = pp
                    Next
                End If
            Else
                '継手仕様
                Cmb_gm040(i * 12 + 9).SelectedIndex = Eltenia.kus.htp2(i) - 1

                If Chk_gm040(i).Checked = False Then  '手入力の時
                    '継手径・寸法
                    Txt_gm040(i * 15 + 7).Text = Format(Eltenia.kus.H(i), "##0.0")   ''径
                    ' In manual mode the SC section sizes H, B, t1 and t2 go into text boxes
                    ' +7..+10.
                    Txt_gm040(i * 15 + 8).Text = Format(Eltenia.kus.B(i), "##0.0")
                    Txt_gm040(i * 15 + 9).Text = Format(Eltenia.kus.t1(i), "##0.0")
                    Txt_gm040(i * 15 + 10).Text = Format(Eltenia.kus.t2(i), "##0.0")
                Else
                    ' In selection mode only the shape index kr is restored here; the size combos
                    ' +5..+8 are not set by this method.
                    Cmb_gm040(i * 12 + 11).SelectedIndex = Eltenia.kus.kr(i)    '継手型鋼Kr
                End If
                ' The SC joint-size combo +10 is set from sHk in both modes. GetTabData_Kui stores
                ' -1 (no selection) as 0.
                Cmb_gm040(i * 12 + 10).SelectedIndex = Eltenia.kus.sHk(i)          '継手寸法
            End If

            Txt_gm040(i * 15 + 11).Text = Format(Eltenia.kus.tl(i), "##0.000")  '長さ
            Txt_gm040(i * 15 + 12).Text = Format(Eltenia.kus.Teigen(i), "##0.0")  '杭の定着長左
            Txt_gm040(i * 15 + 13).Text = Format(Eltenia.kus.sTeign(i), "##0.0")  '杭の定着長中
            Txt_gm040(i * 15 + 14).Text = Format(Eltenia.kus.sTegn2(i), "##0.0")   '杭の定着長右

            '****2014/07/09*********************************************************************
            '新たに地盤条件、必要肉厚、接続方法が追加
            If Eltenia.kjk.jkt = 0 Or Eltenia.kjk.jkt = 1 Or (Eltenia.kjk.bsw = 0 And Eltenia.kjk.Kei_sw = 0) Then
                '支持工法か摩擦工法の時、またレベルⅡでの鋼管杭の場合ロックする
                '場所打ち杭、もしくは中掘り杭工法のアースドリル工法の時
                '杭の外径D
                Btn_gm040(i).Enabled = True
            Else
                Btn_gm040(i).Enabled = False
            End If

            ' The list is cleared and rebuilt on every call, so repeated calls never duplicate its
            ' four entries.
            Cmb_gm040(i + 39).Items.Clear()
            Cmb_gm040(i + 39).Items.Add("D(100)")
            Cmb_gm040(i + 39).Items.Add("E(80)")
            Cmb_gm040(i + 39).Items.Add("F(65)")
            Cmb_gm040(i + 39).Items.Add("G(50)")
            ' K_tku is 1-based. A stored 0 (for example from a combo that had no selection) is
            ' shown as the first entry.
            If Eltenia.kus.K_tku(i) <= 0 Then Eltenia.kus.K_tku(i) = 1
            Cmb_gm040(i + 39).SelectedIndex = Eltenia.kus.K_tku(i) - 1

            ' The class combo is shown only when ssw = 2 and the ordinary-pile set is active.
            If Eltenia.kjk.ssw <> 2 Or KOM <> 0 Then
                Cmb_gm040(i + 39).Visible = False
            Else
                Cmb_gm040(i + 39).Visible = True
            End If
            '**************************
            'フーチングコンクリート及び鉄筋
            Pnl_Fsk1(i).Visible = True
            ' The grid for row i is filled from Fsk2(1, i), the same slot Get_Grid_Fsk_Data writes
            ' back.
            Call Set_Grid_Fsk_Data(GridofFsk(1, i), 1, i)

        Next

        ' Rows from k_n up to index 2 are hidden. Example: k_n = 1 hides rows 1 and 2; k_n = 3
        ' hides nothing, because the loop does not run.
        For i = Eltenia.kjk.k_n To 2
            'フーチングコンクリート及び鉄筋
            Pnl_gmB1(i).Visible = False
            Pnl_gmKu(i).Visible = False
            Pnl_gmHk(i).Visible = False
            Pnl_gmB2(i).Visible = False
            Pnl_Fsk1(i).Visible = False
        Next

        '底盤フーチング
        Txt_gm0482.Text = Format(Eltenia.fsk.dbk, "0.00")       '底盤ﾌｰﾁﾝｸﾞ厚さ
        ' The bottom footing values are shared by all rows and are set once, outside the row loop.
        Txt_gm0481.Text = Format(Eltenia.fsk.dbn, "##0")      '底盤ﾌｰﾁﾝｸﾞ幅
        Txt_gm0480.Text = Format(Eltenia.fsk.nen, "##0")


    End Sub
    '******************************************************************************
    'コンボボックスをセットする
    '******************************************************************************
    Private Sub Set_Cmb_Ksyu(ByVal Cmb As ComboBox, ByVal sw As Integer)
        ' The list is cleared before filling. Any sw other than 0..3 leaves it empty. List 0 has
        ' four entries and the others have two, which limits the tp clamp above.
        Cmb.Items.Clear()
        Select Case sw
            Case 0  '　鋼管杭の時
                Cmb.Items.Add("SKK400")
                Cmb.Items.Add("SKK490")
                Cmb.Items.Add("SM490Y相当")
                Cmb.Items.Add("SM570相当")
            Case 1  '　ヤング鋼管杭の時
                Cmb.Items.Add("SKY400")
                Cmb.Items.Add("SKY490")
            Case 2  'SC杭
                Cmb.Items.Add("SHK400M")
                Cmb.Items.Add("SHK490M")
            Case 3  'パイルキャップSC工法
                Cmb.Items.Add("SS400")
                Cmb.Items.Add("SS490")
        End Select
    End Sub
    '******************************************************************************
    'コンボボックスをセットする
    '******************************************************************************
    Private Sub Set_Cmb_Hsyu(ByVal Cmb As ComboBox)
        ' The entries are added in a fixed order, so a selected index maps to the same entry on
        ' every call.
        Cmb.Items.Clear()
        Cmb.Items.Add("なし")
        Cmb.Items.Add("ｺﾝｸﾘｰﾄ")
        Cmb.Items.Add("鉄　板")
    End Sub
    '******************************************************************************
    'コンボボックスをセットする
    '******************************************************************************
    Private Sub Set_Cmb_Fsyu(ByVal Cmb As ComboBox)
        ' The list is rebuilt from scratch, so the three entries never accumulate across calls.
        Cmb.Items.Clear()
        Cmb.Items.Add("SM400")
        Cmb.Items.Add("SM490")
        Cmb.Items.Add("SM520")
    End Sub

    ''' <summary>
    ''' 腐食速度 9行（Fsk2 の配列）× 3列（上限標高、腐食速度、防食）、行番号付き。
    ''' sw = 0 は補強・補修の腐食量（現状）、1 は杭寸法の腐食（耐用期間）のグリッド。どちらも同じ並び。
    ''' </summary>
    Public Sub Set_Grid_Fsk(ByVal Grid As AEC_GRID, ByVal sw As Integer)
        ' The row header width leaves room for the row numbers that Set_Grid_Fsk_Data writes into
        ' each header cell.
        Grid.RowHeadersWidth = 40
        Set_Grid_Cols(Grid, {"上限標高 (m)", "腐食速度 (mm/年)", "防食"}, {70, 70, 83}, {"#0.000", "#0.000", ""}, 9, 20)
        Grid.ColumnHeadersHeight = 40
        ' The combo entries must stay identical to the strings written by Set_Grid_Fsk_Data and
        ' compared in Get_Grid_Fsk_Data, or corrosion-protection values will not round-trip.
        Grid.Set_GridofCol_ComboBox(2, "防食なし|電気防食")
        Grid.AEC_LineNoFlag = True
    End Sub

    '******************************************************************************
    '　荷重条件Gridデータをセットする　　2014/07/29
    '******************************************************************************
    Public Sub Set_Grid_Fsk_Data(ByVal Grid As AEC_GRID, ByVal sw As Integer, ByVal Index As Integer)
        Dim i As Integer
        ' Writes the first np entries. Bsyk = 0 shows the no-protection entry and any other value
        ' shows the electric-protection entry. Example: np = 3 in a 9-row grid fills rows 0–2 with
        ' headers 1–3.
        For i = 0 To Eltenia.Fsk2(sw, Index).np - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(Eltenia.Fsk2(sw, Index).StLv(i), "#0.000")
            Grid.Rows(i).Cells(1).Value = Format(Eltenia.Fsk2(sw, Index).Dval(i), "#0.000")
            If Eltenia.Fsk2(sw, Index).Bsyk(i) = 0 Then
                Grid.Rows(i).Cells(2).Value = "防食なし"
            Else
                Grid.Rows(i).Cells(2).Value = "電気防食"
            End If
        Next
        ' Rows from np onward are blanked so that stale values from a previous row group do not
        ' remain. Get_Grid_Fsk_Data stops counting at the first blank row.
        For i = Eltenia.Fsk2(sw, Index).np To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""
            Grid.Rows(i).Cells(1).Value = ""
            Grid.Rows(i).Cells(2).Value = ""
        Next
        ' The grid's row count is set to the number of stored entries, matching the filled rows.
        Grid.AEC_RowCount = Eltenia.Fsk2(sw, Index).np

    End Sub
#End Region

#Region "データ取得"
    '******************************************************************************
    '**  データを取得する
    '******************************************************************************
    Public Sub GetTabData_Kui()
        Dim i As Integer, j As Integer
        Dim KOM As Integer
        ' KOM is derived exactly as in SetTabData_Kui so that the same control set is read back.
        KOM = Eltenia.kjk.Kei_sw
        If Eltenia.kjk.bsw = 1 Then KOM = 0                 'Ｂ計算の時強制的に普通杭で計算

        '杭ピッチ
        Eltenia.kus.Kuihon(1) = Val(Txt_gm0485.Text)
        Eltenia.kus.Kuihon(2) = Val(Txt_gm0486.Text)
        If Opt_gm0400.Checked = True Then               '杭のカット位置 0:基礎天端 1:柱状改良体天端
            Eltenia.kus.CutSw = 0
        Else
            Eltenia.kus.CutSw = 1
        End If
        Eltenia.kus.knk = Val(Txt_gm0400.Text)     '鋼管杭外周長

        For i = 0 To Eltenia.kjk.k_n - 1
            If KOM = 0 Then
                ' Stored indexes are 1-based, so SelectedIndex 0 becomes 1. A combo with no
                ' selection would store 0, which SetTabData_Kui later resets to 1.
                Eltenia.kus.tp(i) = Cmb_gm040(i * 12 + 0).SelectedIndex + 1  '杭種類(1:鋼管杭、2:鋼管ソイル杭、3:場所打ち杭）
                Eltenia.kus.tp2(i) = Cmb_gm040(i * 12 + 4).SelectedIndex + 1 '杭継手あり
            Else
                Eltenia.kus.htp(i) = Cmb_gm040(i * 12 + 0).SelectedIndex + 1
                Eltenia.kus.htp2(i) = Cmb_gm040(i * 12 + 9).SelectedIndex + 1 '杭継手あり
            End If
            ' The check box is stored as 0 or 1 in ktlog. That value then chooses the text-box or
            ' combo source for the joint sizes below.
            If Chk_gm040(i).Checked = False Then
                Eltenia.kus.ktlog(i) = 0
            Else
                Eltenia.kus.ktlog(i) = 1
            End If

            Eltenia.kus.sa(i) = Val(Txt_gm040(i * 15 + 0).Text)
            Eltenia.kus.sb(i) = Val(Txt_gm040(i * 15 + 1).Text)
            Eltenia.kus.sc(i) = Val(Txt_gm040(i * 15 + 2).Text)
            Eltenia.kus.sd(i) = Val(Txt_gm040(i * 15 + 3).Text)

            If KOM = 0 Then
                If Eltenia.kus.ktlog(i) = 0 Then
                    Eltenia.kus.sg(i) = Val(Txt_gm040(i * 15 + 4).Text)
                    Eltenia.kus.ta(i) = Val(Txt_gm040(i * 15 + 5).Text)
                    Eltenia.kus.tb(i) = Val(Txt_gm040(i * 15 + 6).Text)
                Else
                    '継手寸法選択の時
                    Eltenia.kus.sg(i) = Val(Cmb_gm040(i * 12 + 1).Text)
                    Eltenia.kus.ta(i) = Val(Cmb_gm040(i * 12 + 2).Text)
                    Eltenia.kus.tb(i) = Val(Cmb_gm040(i * 12 + 3).Text)
                End If
            Else
                If Eltenia.kus.ktlog(i) = 0 Then

                    Eltenia.kus.H(i) = Val(Txt_gm040(i * 15 + 7).Text)
                    Eltenia.kus.B(i) = Val(Txt_gm040(i * 15 + 8).Text)
                    Eltenia.kus.t1(i) = Val(Txt_gm040(i * 15 + 9).Text)
                    Eltenia.kus.t2(i) = Val(Txt_gm040(i * 15 + 10).Text)
                Else
                    ' In selection mode for SC piles, the shape index and all four sizes come from
                    ' combos +5..+8 and +11 rather than the text boxes.
                    Eltenia.kus.kr(i) = Cmb_gm040(i * 12 + 11).SelectedIndex '継手型鋼
                    Eltenia.kus.H(i) = Val(Cmb_gm040(i * 12 + 5).Text)
                    Eltenia.kus.B(i) = Val(Cmb_gm040(i * 12 + 6).Text)
                    Eltenia.kus.t1(i) = Val(Cmb_gm040(i * 12 + 7).Text)
                    Eltenia.kus.t2(i) = Val(Cmb_gm040(i * 12 + 8).Text)
                End If
            End If
            Eltenia.kus.sHk(i) = Cmb_gm040(i * 12 + 10).SelectedIndex
            ' With no selection SelectedIndex is -1, which is stored as 0.
            If Eltenia.kus.sHk(i) < 0 Then Eltenia.kus.sHk(i) = 0   '継手寸法
            If Eltenia.kjk.bsw <> 0 Then
                If i = 0 Then
                    ' Looks for a list entry matching the typed text. With Option Compare Text the
                    ' comparison is case-insensitive.
                    For j = 0 To Cmb_gm040(36 + i).Items.Count - 1
                        If Cmb_gm040(36 + i).Text = Cmb_gm040(36 + i).Items(j) Then
                            Exit For
                        End If
                    Next
                    ' Without a match j ends at Items.Count. Example: three entries and typed
                    ' "1.250" give y_sw = 3 and y_kk = 1.25, which SetTabData_Kui shows as text
                    ' again.
                    Eltenia.kus.y_sw(i) = j
                    If Eltenia.kus.y_sw(i) > Cmb_gm040(36 + i).Items.Count - 1 Then Eltenia.kus.y_kk(i) = Val(Cmb_gm040(36 + i).Text)
                End If
            End If
            Eltenia.kus.tl(i) = Val(Txt_gm040(i * 15 + 11).Text)

            '****2014/07/09*********************************************************************
            Eltenia.kus.K_tku(i) = Val(Cmb_gm040(i + 39).SelectedIndex + 1)

            Eltenia.kus.Teigen(i) = Val(Txt_gm040(i * 15 + 12).Text)
            Eltenia.kus.sTeign(i) = Val(Txt_gm040(i * 15 + 13).Text)
            Eltenia.kus.sTegn2(i) = Val(Txt_gm040(i * 15 + 14).Text)
            '**********************************************************************************

            'フーチングコンクリート及び鉄筋
            Get_Grid_Fsk_Data(GridofFsk(1, i), 1, i)

        Next

        Eltenia.fsk.dbk = Val(Txt_gm0482.Text)       '底盤ﾌｰﾁﾝｸﾞ厚さ
        Eltenia.fsk.dbn = Val(Txt_gm0481.Text)      '底盤ﾌｰﾁﾝｸﾞ幅
        Eltenia.fsk.nen = Val(Txt_gm0480.Text)

    End Sub

    '******************************************************************************
    '　荷重条件Gridデータを取得する
    '******************************************************************************
    Public Sub Get_Grid_Fsk_Data(ByVal Grid As AEC_GRID, ByVal sw As Integer, ByVal Index As Integer)
        Dim i As Integer, im As Integer
        ' Commits any cell still being edited, so a value the user just typed is included in the
        ' read.
        Grid.EndEdit()          'AEC_GRIDコントロールの編集を確定
        im = 0
        ' Counts the leading rows that have both an elevation and a rate. Example: rows 1–2
        ' filled, row 3 missing its elevation and row 4 filled gives 2; row 4 is ignored.
        For i = 0 To Grid.Rows.Count - 1
            If Not (Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "") Then
                Exit For
            End If
            im = im + 1
        Next
        ' np is taken from the grid, so entries beyond the counted rows drop out of the stored
        ' data.
        If Eltenia.Fsk2(sw, Index).np <> im Then Eltenia.Fsk2(sw, Index).np = im

        For i = 0 To Eltenia.Fsk2(sw, Index).np - 1
            Eltenia.Fsk2(sw, Index).StLv(i) = Val(Grid.Rows(i).Cells(0).Value)
            Eltenia.Fsk2(sw, Index).Dval(i) = Val(Grid.Rows(i).Cells(1).Value)
            ' Only the exact electric-protection entry stores 1. A blank or any other value stores
            ' 0.
            If Grid.Rows(i).Cells(2).Value = "電気防食" Then
                Eltenia.Fsk2(sw, Index).Bsyk(i) = 1
            Else
                Eltenia.Fsk2(sw, Index).Bsyk(i) = 0
            End If
        Next

    End Sub
#End Region

#Region "画面制御"
    '****  継手仕様が同じ時の画面制御
    Private Sub Chk_gm04_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles Chk_gm0402.CheckedChanged, Chk_gm0401.CheckedChanged, Chk_gm0400.CheckedChanged
        Dim Chk As CheckBox = DirectCast(sender, CheckBox)
        Dim index As Integer

        ' Characters 9–10 of the name are the row number. Example: "Chk_gm0402" gives 2. Renaming
        ' a check box breaks this mapping.
        index = Val(Mid(Chk.Name, 9, 2))
        Cmb_gm040(index * 12 + 1).Visible = Chk.Checked '鋼管杭継手径左
        Cmb_gm040(index * 12 + 2).Visible = Chk.Checked  '鋼管杭継手径中
        Cmb_gm040(index * 12 + 3).Visible = Chk.Checked  '鋼管杭継手径右
        Cmb_gm040(index * 12 + 5).Visible = Chk.Checked  '型鋼継手幅
        Cmb_gm040(index * 12 + 6).Visible = Chk.Checked  ' " 横幅
        Cmb_gm040(index * 12 + 7).Visible = Chk.Checked  ' " 肉厚
        Cmb_gm040(index * 12 + 8).Visible = Chk.Checked  ' " 高さ
        Cmb_gm040(index * 12 + 11).Enabled = Chk.Checked '型鋼形状

        ' The text boxes take the opposite visibility to the combos, so exactly one entry style is
        ' shown for each size.
        Txt_gm040(index * 15 + 4).Visible = Not Chk.Checked '鋼管杭継手径左
        Txt_gm040(index * 15 + 5).Visible = Not Chk.Checked  '鋼管杭継手径中
        Txt_gm040(index * 15 + 6).Visible = Not Chk.Checked  '鋼管杭継手径右
        Txt_gm040(index * 15 + 7).Visible = Not Chk.Checked  '型鋼継手幅
        Txt_gm040(index * 15 + 8).Visible = Not Chk.Checked  ' " 横幅
        Txt_gm040(index * 15 + 9).Visible = Not Chk.Checked  ' " 肉厚
        Txt_gm040(index * 15 + 10).Visible = Not Chk.Checked  ' " 高さ

        '2014/09/21　パイルキャップの時2段目はセイサン入力なし
        If ELTENIA_SW(5) = 1 Then
            Cmb_gm040(index * 12 + 1).Visible = False '鋼管杭継手径左
            Cmb_gm040(index * 12 + 2).Visible = False  '鋼管杭継手径中
            Cmb_gm040(index * 12 + 3).Visible = False  '鋼管杭継手径右
            Cmb_gm040(index * 12 + 5).Visible = False  '型鋼継手幅
            Cmb_gm040(index * 12 + 6).Visible = False  ' " 横幅
            Cmb_gm040(index * 12 + 7).Visible = False  ' " 肉厚
            Cmb_gm040(index * 12 + 8).Visible = False  ' " 高さ
            Cmb_gm040(index * 12 + 11).Enabled = False  '型鋼形状
        End If
    End Sub
    '****  杭継手　継手寸法の変更による２段目、３段目の継手径の制限
    Private Sub Cmb_Kuikei_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm0401.SelectedIndexChanged, Cmb_gm0425.SelectedIndexChanged, Cmb_gm0413.SelectedIndexChanged
        Dim index As Integer
        Dim Cmb As ComboBox = DirectCast(sender, ComboBox)
        ' The name's trailing digits give the combo number n, and the row is (n − 1) / 12.
        ' Example: "Cmb_gm0413" gives (13 − 1) / 12 = 1.
        index = CInt((Val(Mid(Cmb.Name, 9)) - 1) / 12)
        ' Passes the numeric value of the selected diameter, along with that row's second and
        ' third joint-size combos, to Set_Cmb_Atsu.
        Call Set_Cmb_Atsu(Cmb_gm040(index * 12 + 2), Cmb_gm040(index * 12 + 3), Val(Cmb.Text))
    End Sub

#End Region

End Class
