' Moves the basic-conditions tab and the other tabs' data between the form's controls and the
' shared Eltenia structure, switches tabs from the toolbar, reacts to the structure and pile-count
' options, and handles the file menu. GetTabData and SetTabData pick a routine by tab index: the
' routines for index 0 are in this file, and the others are on separate tab forms.
' Set_Tool_Bt_Click calls SetTabData when a tab is selected. ChkTabData_Prst compares Eltenia.Prst
' with the copy kept in CWs.Prst and then overwrites that copy, so each call reports changes since
' the previous call. Kui_n and Cw_sw are set by the option handlers here and passed to
' Draw_ELTENIA, while ToolBL records which toolbar button is latched.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "変数宣言"
    '共通 変数


#End Region

#Region "Private Function ChkTabData_Prst() As Integer"
    '前回の条件と比較(相違あり:-1)
    Private Function ChkTabData_Prst() As Integer
        Dim ii As Integer, jj As Integer, kk As Integer
        Dim ret As Integer

        ' ret starts at 0, and any mismatch sets it to -1. There is no early exit, so every field
        ' is checked even after a difference is found, and the copy at the end always runs.
        ret = 0
        ' The top-level flags and the Kei selection count are compared before the per-entry
        ' arrays.
        If Eltenia.Prst.khn.ItaDifFlg <> CWs.Prst.khn.ItaDifFlg Then
            ret = -1
        End If
        If Eltenia.Prst.khn.ZaiDifFlg <> CWs.Prst.khn.ZaiDifFlg Then
            ret = -1
        End If
        If Eltenia.Prst.khn.BziAutoFlg <> CWs.Prst.khn.BziAutoFlg Then
            ret = -1
        End If
        If Eltenia.Prst.khn.Kei.slct_n <> CWs.Prst.khn.Kei.slct_n Then
            ret = -1
        End If
        ' The bounds are fixed at 40 entries, each with 20 selections. kAtsu and kZai rows are
        ' compared only up to the current Eltenia.kjk.k_n, so rows beyond the pile count never count
        ' as a change.
        For ii = 0 To 39
            ' For each of the 40 entries, the Kei selection, its ID and its check flag are
            ' compared first, then the Atsu block with its 20 selections.
            If Eltenia.Prst.khn.Kei.slct_Kei(ii) <> CWs.Prst.khn.Kei.slct_Kei(ii) Then
                ret = -1
            End If
            If Eltenia.Prst.khn.Kei.slct_KeiID(ii) <> CWs.Prst.khn.Kei.slct_KeiID(ii) Then
                ret = -1
            End If
            If Eltenia.Prst.khn.Kei.chkFlg(ii) <> CWs.Prst.khn.Kei.chkFlg(ii) Then
                ret = -1
            End If
            If Eltenia.Prst.khn.Atsu(ii).slct_n <> CWs.Prst.khn.Atsu(ii).slct_n Then
                ret = -1
            End If
            If Eltenia.Prst.khn.Atsu(ii).AllSlctFlg <> CWs.Prst.khn.Atsu(ii).AllSlctFlg Then
                ret = -1
            End If
            For jj = 0 To 19
                If Eltenia.Prst.khn.Atsu(ii).slct_Atsu(jj) <> CWs.Prst.khn.Atsu(ii).slct_Atsu(jj) Then
                    ret = -1
                End If
                If Eltenia.Prst.khn.Atsu(ii).chkFlg(jj) <> CWs.Prst.khn.Atsu(ii).chkFlg(jj) Then
                    ret = -1
                End If
            Next jj
            ' kAtsu is indexed as (pile, entry). For example, with k_n = 2, rows 0 and 1 are
            ' compared for each of the 40 entries, each with 20 selections and 20 flags. If k_n is
            ' 0, the inner loop does not run.
            For jj = 0 To Eltenia.kjk.k_n - 1
                If Eltenia.Prst.khn.kAtsu(jj, ii).slct_n <> CWs.Prst.khn.kAtsu(jj, ii).slct_n Then
                    ret = -1
                End If
                If Eltenia.Prst.khn.kAtsu(jj, ii).AllSlctFlg <> CWs.Prst.khn.kAtsu(jj, ii).AllSlctFlg Then
                    ret = -1
                End If
                For kk = 0 To 19
                    If Eltenia.Prst.khn.kAtsu(jj, ii).slct_Atsu(kk) <> CWs.Prst.khn.kAtsu(jj, ii).slct_Atsu(kk) Then
                        ret = -1
                    End If
                    If Eltenia.Prst.khn.kAtsu(jj, ii).chkFlg(kk) <> CWs.Prst.khn.kAtsu(jj, ii).chkFlg(kk) Then
                        ret = -1
                    End If
                Next kk
            Next jj
        Next ii
        ' Zai has four selection slots, and every one of them is compared whatever the pile count.
        If Eltenia.Prst.khn.Zai.slct_n <> CWs.Prst.khn.Zai.slct_n Then
            ret = -1
        End If
        For ii = 0 To 3
            If Eltenia.Prst.khn.Zai.slct_Zai(ii) <> CWs.Prst.khn.Zai.slct_Zai(ii) Then
                ret = -1
            End If
            If Eltenia.Prst.khn.Zai.chkFlg(ii) <> CWs.Prst.khn.Zai.chkFlg(ii) Then
                ret = -1
            End If
        Next ii
        ' kZai has one row per pile, compared only for piles 0 to k_n - 1, with four slots each.
        For ii = 0 To Eltenia.kjk.k_n - 1
            If Eltenia.Prst.khn.kZai(ii).slct_n <> CWs.Prst.khn.kZai(ii).slct_n Then
                ret = -1
            End If
            For jj = 0 To 3
                If Eltenia.Prst.khn.kZai(ii).slct_Zai(jj) <> CWs.Prst.khn.kZai(ii).slct_Zai(jj) Then
                    ret = -1
                End If
                If Eltenia.Prst.khn.kZai(ii).chkFlg(jj) <> CWs.Prst.khn.kZai(ii).chkFlg(jj) Then
                    ret = -1
                End If
            Next jj
        Next ii
        ' Std.Jbk.ksu_a is compared over four fixed slots.
        For ii = 0 To 3
            If Eltenia.Prst.Std.Jbk.ksu_a(ii) <> CWs.Prst.Std.Jbk.ksu_a(ii) Then
                ret = -1
            End If
        Next ii
        If Eltenia.Prst.Std.Kui.ksu_d <> CWs.Prst.Std.Kui.ksu_d Then
            ret = -1
        End If
        If Eltenia.Prst.Std.Kui.marume <> CWs.Prst.Std.Kui.marume Then
            ret = -1
        End If
        ' Only the first Eltenia.jbk.np coordinate flags are compared.
        For ii = 0 To Eltenia.jbk.np - 1
            If Eltenia.Prst.Std.Jbk.ZahyoFlg(ii) <> CWs.Prst.Std.Jbk.ZahyoFlg(ii) Then
                ret = -1
            End If
        Next ii
        ' The Ctn values are compared last, and they are scalars, not arrays.
        If Eltenia.Prst.Std.Ctn.Kaburi1 <> CWs.Prst.Std.Ctn.Kaburi1 Then
            ret = -1
        End If
        If Eltenia.Prst.Std.Ctn.Kaburi2 <> CWs.Prst.Std.Ctn.Kaburi2 Then
            ret = -1
        End If
        If Eltenia.Prst.Std.Ctn.Slope <> CWs.Prst.Std.Ctn.Slope Then
            ret = -1
        End If
        If Eltenia.Prst.Std.Ctn.IchiFlg <> CWs.Prst.Std.Ctn.IchiFlg Then
            ret = -1
        End If
        ' The copy runs whether or not a difference was found. A second call with no edits in
        ' between therefore returns 0.
        CWs.Prst.Copy(Eltenia.Prst)                                         '今回の条件を保存
        ' 0 means no field differed from the previous call, and -1 means at least one did.
        Return ret
    End Function
#End Region

#Region "Private Sub GetTabData(Int16 Index)"
    ''' <summary>
    ''' Reads one tab's controls back into Eltenia. There is no case 10, so nothing is stored for that
    ''' index, and any unlisted index does nothing.
    ''' </summary>
    Private Sub GetTabData(Index As Integer)
        Select Case Index
            Case 0
                ' Index 0 is handled on this form, while the other indexes call the reading
                ' routine of the matching tab form.
                GetTabData_Khn()                                        '現在のタブデータを読み込み
            Case 1
                frmTabNami.GetTabData_Hko()
            Case 2
                frmTabJbko.GetTabData_Jbk()
            Case 3
                frmTabKaten.GetTabData_Cwl()
            Case 4
                frmTabKui.GetTabData_Kui()
            Case 5
                frmTabDos.GetTabData_Dos()
            Case 6
                frmTabHoka.GetTabData_Gyk()
            Case 7
                frmTabCal.GetTabData_Cal()                              '計算条件
            Case 8
                frmTabGnk.GetTabData_Gnk()
            Case 9
                frmTabHky.GetTabData_Hky()
            Case 11
                frmTabPara.GetTabData_Para()
        End Select
    End Sub

    '基本条件ファイル格納
    Private Sub GetTabData_Khn()
        Dim rec_aa(4) As Integer, dtyp As Short                         'レコード

        dtyp = 0
        rec_aa(0) = 1 : rec_aa(1) = 5 : rec_aa(2) = 2 : rec_aa(3) = 3 : rec_aa(4) = 4

        ' The text box is rewritten with Set_Moji's result for 60 before being stored, so the
        ' control and Eltenia.kjk.gmn hold the same string.
        Txt_gm0000.Text = Set_Moji(Txt_gm0000.Text, 60)
        Eltenia.kjk.gmn = Txt_gm0000.Text

        For ii = 0 To 4
            ' Txt_gm00(1) to Txt_gm00(5) fill lv(0) to lv(4). Val reads the leading number and
            ' gives 0 when there is none: "12.5m" gives 12.5, and "abc" gives 0.
            Eltenia.kjk.lv(ii) = Val(Txt_gm00(ii + 1).Text)                 ' レベル条件
        Next

        ' bsw is 0 only when Opt_gm00(0) is checked, and any other state stores 1. SetTabData_Khn
        ' checks Opt_gm00(bsw), so the two routines match.
        If Opt_gm00(0).Checked = True Then                              '構造条件
            Eltenia.kjk.bsw = 0
        Else
            Eltenia.kjk.bsw = 1
        End If

        ' Pile count per row. When neither of the first two buttons is checked, 3 is stored.
        If Opt_gm0002.Checked = True Then                               '杭一列本数
            Eltenia.kjk.k_n = 1
        ElseIf Opt_gm0003.Checked = True Then
            Eltenia.kjk.k_n = 2
        Else
            Eltenia.kjk.k_n = 3
        End If

        ' Kei_sw is 0 only for Opt_gm00(5). SetTabData_Khn checks Opt_gm00(Kei_sw + 5), the
        ' inverse of this mapping.
        If Opt_gm00(5).Checked = True Then                              '継材種類
            Eltenia.kjk.Kei_sw = 0
        Else
            Eltenia.kjk.Kei_sw = 1
        End If

        ' ssw takes 0, 1 or 2, and the last button is the fallback.
        If Opt_gm0007.Checked = True Then                               '参差数
            Eltenia.kjk.ssw = 0
        ElseIf Opt_gm0008.Checked = True Then
            Eltenia.kjk.ssw = 1
        Else
            Eltenia.kjk.ssw = 2
        End If

        If Opt_gm0025.Checked = True Then                               '構造条件(標準/横断面)
            Eltenia.kjk.sw_Cwl = 0
        Else
            Eltenia.kjk.sw_Cwl = 1
        End If
        ' Txt_gm00(6) to Txt_gm00(9) fill wtl(0) to wtl(3). The combo index is stored plus one, so
        ' SelectedIndex 0 stores 1. With nothing selected, SelectedIndex is -1 and 0 is stored.
        ' SetTabData_Khn subtracts the 1 again.
        For ii = 0 To 3
            Eltenia.kjk.wtl(ii) = Val(Txt_gm00(ii + 6).Text)                ' 敷桁梁重量
            Eltenia.kjk.Ksw(ii) = Cmb_gm00(ii).SelectedIndex + 1            ' パラメータ
        Next

        ' The symbol text is normalised with Set_Moji for 8 and written back to the box before it
        ' is stored.
        Txt_gm0010.Text = Set_Moji(Txt_gm0010.Text, 8)
        Eltenia.kjk.wnm = Txt_gm0010.Text                                   '敷桁梁記号

        ' 敷桁梁入力時、パワー上限値を再設定
        frmTabNami.Set_Cmb_Hko_WPow(frmTabNami.Cmb_gm0100, 1) '敷桁梁記号が同一のとき

        ' jkt becomes the position of the first checked button among Opt_gm00(10) to Opt_gm00(14);
        ' for example, Opt_gm00(12) gives 2. If none is checked, jkt keeps its previous value.
        For ii = 0 To 4
            If Opt_gm00(ii + 10).Checked = True Then                    '定着工法
                Eltenia.kjk.jkt = ii
                Exit For
            End If
        Next

        ' khat_sw and jrt_chang are only assigned when a button is checked, so they keep their old
        ' value if neither is. Each pass also reads Txt_gm00(11 + ii) into kyh and Txt_gm00(13 +
        ' ii) into kkd.
        For ii = 0 To 1
            If Opt_gm00(ii + 17).Checked = True Then                    ' 基礎杭上段設定方法
                Eltenia.kjk.khat_sw = ii
            End If
            If Opt_gm00(ii + 21).Checked = True Then                    ' 継工種類
                Eltenia.kjk.jrt_chang = ii
            End If
            Eltenia.kjk.kyh(ii) = Val(Txt_gm00(ii + 11).Text)               '地面からの高さ
            Eltenia.ckd.kkd(ii) = Val(Txt_gm00(ii + 13).Text)               ' 足場高さ
        Next
        Eltenia.kjk.Chinka = Val(Txt_gm0015.Text)                           ' G.L.
        Eltenia.kjk.fyk = Val(Txt_gm00(16).Text)                            ' 凍上力
        Eltenia.kjk.fuk = Val(Txt_gm00(17).Text)                            ' 融込量
        Eltenia.kjk.ork = Val(Txt_gm00(18).Text)                            ' 押込力
        ' The check box is stored as 0 or 1 in sw_kst_kyy.
        If Chk_gm0000.Checked = False Then
            Eltenia.kjk.sw_kst_kyy = 0
        Else
            Eltenia.kjk.sw_kst_kyy = 1
        End If
        ' The KKS grid is read after all the kjk fields, and Set_Hko_WPow(1) runs last.
        Get_KKS_Data()

        Set_Hko_WPow(1)

    End Sub
#End Region
#Region "Private Sub Get_KKS_Data()"
    Private Sub Get_KKS_Data()
        Dim idx As Integer

        ' The Txt_gmKS grid is laid out as column groups of three, GR, GS and mG, for KOK (columns
        ' 0–2), KSO (3–5) and KSH (6–8) with rows 0–2, and KFS (9–11) with rows 0–1 only.
        For idx = 0 To 2
            Eltenia.BKS.KOK.GR(idx) = Val(Txt_gmKS(idx, 0).Text)            ' G.L. 位置
        Next idx
        For idx = 0 To 2
            Eltenia.BKS.KOK.GS(idx) = Val(Txt_gmKS(idx, 1).Text)            ' G.W. 位置
        Next idx
        For idx = 0 To 2
            Eltenia.BKS.KOK.mG(idx) = Val(Txt_gmKS(idx, 2).Text)            ' m * G.
        Next idx
        For idx = 0 To 2
            Eltenia.BKS.KSO.GR(idx) = Val(Txt_gmKS(idx, 3).Text)            ' G.L.
        Next idx
        For idx = 0 To 2
            Eltenia.BKS.KSO.GS(idx) = Val(Txt_gmKS(idx, 4).Text)            ' G.W.
        Next idx
        For idx = 0 To 2
            Eltenia.BKS.KSO.mG(idx) = Val(Txt_gmKS(idx, 5).Text)            ' m * G.
        Next idx
        For idx = 0 To 2
            Eltenia.BKS.KSH.GR(idx) = Val(Txt_gmKS(idx, 6).Text)            ' G.L.
        Next idx
        For idx = 0 To 2
            Eltenia.BKS.KSH.GS(idx) = Val(Txt_gmKS(idx, 7).Text)            ' G.W.
        Next idx
        For idx = 0 To 2
            Eltenia.BKS.KSH.mG(idx) = Val(Txt_gmKS(idx, 8).Text)            ' m * G.
        Next idx
        For idx = 0 To 1
            Eltenia.BKS.KFS.GR(idx) = Val(Txt_gmKS(idx, 9).Text)            ' G.L.
        Next idx
        For idx = 0 To 1
            Eltenia.BKS.KFS.GS(idx) = Val(Txt_gmKS(idx, 10).Text)           ' G.W.
        Next idx
        For idx = 0 To 1
            Eltenia.BKS.KFS.mG(idx) = Val(Txt_gmKS(idx, 11).Text)           ' m * G.
        Next idx

    End Sub
#End Region
#Region "Private Sub Set_KKS_Data()"
    Private Sub Set_KKS_Data()
        Dim idx As Integer

        ' Mirrors Get_KKS_Data cell for cell with the "#0.00" format: 1.5 shows as "1.50" and
        ' 0.004 as "0.00". A later read-back therefore stores the value rounded to two decimals.
        For idx = 0 To 2
            Txt_gmKS(idx, 0).Text = VB.Format(Eltenia.BKS.KOK.GR(idx), "#0.00")    ' G.L. 位置
        Next idx
        For idx = 0 To 2
            Txt_gmKS(idx, 1).Text = VB.Format(Eltenia.BKS.KOK.GS(idx), "#0.00")    ' G.W. 位置
        Next idx
        For idx = 0 To 2
            Txt_gmKS(idx, 2).Text = VB.Format(Eltenia.BKS.KOK.mG(idx), "#0.00")    ' m * G.
        Next idx

        For idx = 0 To 2
            Txt_gmKS(idx, 3).Text = VB.Format(Eltenia.BKS.KSO.GR(idx), "#0.00")    ' G.L.
        Next idx
        For idx = 0 To 2
            Txt_gmKS(idx, 4).Text = VB.Format(Eltenia.BKS.KSO.GS(idx), "#0.00")    ' G.W.
        Next idx
        For idx = 0 To 2
            Txt_gmKS(idx, 5).Text = VB.Format(Eltenia.BKS.KSO.mG(idx), "#0.00")    ' m * G.
        Next idx

        For idx = 0 To 2
            Txt_gmKS(idx, 6).Text = VB.Format(Eltenia.BKS.KSH.GR(idx), "#0.00")    ' G.L.
        Next idx
        For idx = 0 To 2
            Txt_gmKS(idx, 7).Text = VB.Format(Eltenia.BKS.KSH.GS(idx), "#0.00")    ' G.W.
        Next idx
        For idx = 0 To 2
            Txt_gmKS(idx, 8).Text = VB.Format(Eltenia.BKS.KSH.mG(idx), "#0.00")    ' m * G.
        Next idx

        For idx = 0 To 1
            Txt_gmKS(idx, 9).Text = VB.Format(Eltenia.BKS.KFS.GR(idx), "#0.00")    ' G.L.
        Next idx
        For idx = 0 To 1
            Txt_gmKS(idx, 10).Text = VB.Format(Eltenia.BKS.KFS.GS(idx), "#0.00")   ' G.W.
        Next idx
        For idx = 0 To 1
            Txt_gmKS(idx, 11).Text = VB.Format(Eltenia.BKS.KFS.mG(idx), "#0.00")   ' m * G.
        Next idx

    End Sub
#End Region

#Region "Private Sub SetTabData(Int16 Index)"
    ''' <summary>
    ''' Fills one tab's controls from Eltenia. Index 10 has a display routine here but no read-back in
    ''' GetTabData.
    ''' </summary>
    Private Sub SetTabData(Index As Integer)
        Select Case Index
            Case 0
                SetTabData_Khn()                                        '現在のタブデータを表示
            Case 1
                frmTabNami.SetTabData_Hko()
            Case 2
                frmTabJbko.SetTabData_Jbk()
            Case 3
                frmTabKaten.SetTabData_Cwl()
            Case 4
                frmTabKui.SetTabData_Kui()
            Case 5
                frmTabDos.SetTabData_Dos()
            Case 6
                frmTabHoka.SetTabData_Gyk()
            Case 7
                frmTabCal.SetTabData_Cal()                              '計算条件
            Case 8
                frmTabGnk.SetTabData_Gnk()
            Case 9
                frmTabHky.SetTabData_Hky()
            Case 10
                frmTabMsk.SetTabData_Msk()
            Case 11
                frmTabPara.SetTabData_Para()
        End Select
    End Sub
    Private Sub SetTabData_Khn()
        Dim rec_aa(4) As Integer, dtyp As Short                         'レコード

        ' Both status labels are cleared each time the basic tab is filled.
        tssl1.Text = ""                                                 '表示ラベルに(選択中の設定をクリア)
        tssl2.Text = ""                                                 '表示ラベルに(選択中の設定をクリア)
        dtyp = 0
        rec_aa(0) = 0 : rec_aa(1) = 2 : rec_aa(2) = 3 : rec_aa(3) = 4 : rec_aa(4) = 1
        ' sw_Hky also sets the calculation tab: 0 disables Tool_Bt09 and selects Opt_gm0023 on
        ' frmTabCal, and any other value enables it and selects Opt_gm0024.
        If Eltenia.kjk.sw_Hky = 0 Then                                      'パワーの算出
            Tool_Bt09.Enabled = False
            frmTabCal.Opt_gm0023.Checked = True                         '基本設定使用
        Else
            Tool_Bt09.Enabled = True
            frmTabCal.Opt_gm0024.Checked = True                         '自動計算
        End If
        Txt_gm0000.Text = Eltenia.kjk.gmn

        For ii = 0 To 4
            ' The levels are shown with three decimals; for example, 1.5 becomes "1.500".
            Txt_gm00(ii + 1).Text = VB.Format(Eltenia.kjk.lv(ii), "##0.000")    ' レベル条件
        Next

        ' bsw is used directly as the button index, the inverse of GetTabData_Khn, which stores 0
        ' only for Opt_gm00(0).
        Opt_gm00(Eltenia.kjk.bsw).Checked = True                            '構造種類

        If Eltenia.kjk.sw_Cwl = 0 Then                                          '構造条件(標準/横断面)
            Opt_gm0025.Checked = True
        Else
            Opt_gm0026.Checked = True
        End If

        ' A stored 0 is forced to 1 in Eltenia too. Without this, Opt_gm00(1), one of the
        ' structure-type buttons set above, would be checked instead.
        If Eltenia.kjk.k_n = 0 Then Eltenia.kjk.k_n = 1
        ' The pile count maps to the button index plus one: k_n = 1 checks Opt_gm00(2), and k_n =
        ' 3 checks Opt_gm00(4).
        Opt_gm00(Eltenia.kjk.k_n + 1).Checked = True                        '杭本数(一列)

        ' Kui_n is set before the two combo refreshes that follow. The second argument to
        ' Set_Cmb_KuiHon_Data is 0 for the left combo and 1 for the right.
        Kui_n = Eltenia.kjk.k_n                                             '杭本数
        Call Set_Cmb_KuiHon_Data(frmTabNami.Cmb_gm0101, 0)              '拘束条件(左側)設定
        Call Set_Cmb_KuiHon_Data(frmTabDos.Cmb_gm0600, 1)               '拘束条件(右側)設定

        ' Kei_sw 0 or 1 checks Opt_gm00(5) or Opt_gm00(6), and ssw 0 to 2 checks Opt_gm00(7) to
        ' Opt_gm00(9).
        Opt_gm00(Eltenia.kjk.Kei_sw + 5).Checked = True                     '継材種類
        Opt_gm00(Eltenia.kjk.ssw + 7).Checked = True                        '参差数
        For ii = 0 To 3
            Txt_gm00(ii + 6).Text = VB.Format(Eltenia.kjk.wtl(ii), "##0.000")    '敷桁梁自重
            ' This subtracts the 1 that GetTabData_Khn added; for example, Ksw = 1 selects the
            ' first item.
            Cmb_gm00(ii).SelectedIndex = Eltenia.kjk.Ksw(ii) - 1            'パラメータ
        Next

        Txt_gm0010.Text = Eltenia.kjk.wnm                                   '敷桁梁記号
        ' The offsets 10, 17 and 21 match the button ranges that GetTabData_Khn scans.
        Opt_gm00(Eltenia.kjk.jkt + 10).Checked = True                       '定着工法

        Opt_gm00(Eltenia.kjk.khat_sw + 17).Checked = True                   '杭上部設定方法

        Opt_gm00(Eltenia.kjk.jrt_chang + 21).Checked = True                    '継工種類

        For ii = 0 To 1
            ' Heights are shown with one decimal, and G.L. below with three.
            Txt_gm00(ii + 11).Text = VB.Format(Eltenia.kjk.kyh(ii), "##0.0")   '地面からの高さ
            Txt_gm00(ii + 13).Text = VB.Format(Eltenia.ckd.kkd(ii), "##0.0")   '足場高さ
        Next
        Txt_gm0015.Text = VB.Format(Eltenia.kjk.Chinka, "#0.000")       'G.L.
        Txt_gm00(16).Text = VB.Format(Eltenia.kjk.fyk, "##0.0")        '凍上力
        Txt_gm00(17).Text = VB.Format(Eltenia.kjk.fuk, "##0.0")        '貫入量
        Txt_gm00(18).Text = VB.Format(Eltenia.kjk.ork, "##0.0")        '押込力

        ' Include.ELTENIA_SW(4) only controls whether the check box is visible. Its checked state
        ' is still set below.
        If Include.ELTENIA_SW(4) = 0 Then
            Chk_gm0000.Visible = False
        Else
            Chk_gm0000.Visible = True
        End If
        ' Values other than 0 or 1 leave the check box as it was.
        Select Case Eltenia.kjk.sw_kst_kyy
            Case 0
                Chk_gm0000.Checked = False
            Case 1
                Chk_gm0000.Checked = True
        End Select

        Set_KKS_Data()

    End Sub
#End Region

#Region "Public Sub Set_Tool_Bt_Click(ByVal Index As Short)"
    'クリック時の処理
    Public Sub Set_Tool_Bt_Click(Index As Integer)
        ' The first branch runs only when the button is checked and ToolBL(Index) is False, that
        ' is, when it has just been latched. The ElseIf branch re-checks a button that is cleared
        ' while it is the latched one, so the active tab's button cannot be turned off by clicking
        ' it.
        If ToolBt(Index).Checked And ToolBt(Index).Checked = Not ToolBL(Index) Then
            ToolBL(Index) = True                                        ' クリックされたボタンのフラグ
            ' Every tab is hidden and disabled, including the selected one, and every other
            ' button's flag and check are cleared, before the selected tab is shown.
            For ii = 0 To Tab_gm.Length - 1
                Tab_gm(ii).Enabled = False                              ' 表示されていたタブコントロール名を非表示にする
                Tab_gm(ii).Visible = False
                If Index <> ii Then
                    ToolBL(ii) = False                                  ' クリックされたボタン以外のフラグをすべてFALSEにする
                    ToolBt(ii).Checked = False                          ' クリックされたボタン以外のラッチ状態をOFFにする
                End If
            Next

            Tab_gm(Index).Enabled = True                                   ' 選択されたタブコントロールを表示する
            Tab_gm(Index).Visible = True
            Tab_gm(Index).Focus()
            ' The tab is filled after it is shown and focused, and it is enabled and shown again
            ' afterwards.
            Call SetTabData(Index)                                      ' タブの内容を更新
            Tab_gm(Index).Enabled = True
            Tab_gm(Index).Visible = True

            Include.SelPtnB = Index                                         ' 0... 基本条件
                                             ' 1... パラメータ
                                             ' 2... レベル条件
                                             ' 3... 外力条件
                                             ' 4... 構造条件
                                             ' 5... 鉄柱寸法
                                             ' 6... 補助条件
                                             ' 7... 計算条件
                                             ' 8... 読込条件
                                             ' 9... 板厚条件
                                             ' 10... 鉛直
                                             ' 11... 全体形状
        ElseIf Not ToolBt(Index).Checked And ToolBL(Index) = True Then
            ToolBt(Index).Checked = True
        End If
    End Sub
#End Region

#Region "項目選択処理"
    Private Sub Opt_gmKozo_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0001.CheckedChanged, Opt_gm0000.CheckedChanged, Opt_gm0026.CheckedChanged, Opt_gm0025.CheckedChanged
        Dim sw1 As Integer, ii As Integer

        ' Cw_sw is 0 only when Opt_gm0000 and Opt_gm0025 are both checked. Every other combination
        ' gives 1 before the drawing is redrawn.
        If Opt_gm0000.Checked = True Then
            If Opt_gm0025.Checked = True Then
                Cw_sw = 0                                               '標準
            Else
                Cw_sw = 1                                               '横断面
            End If
        Else
            Cw_sw = 1                                                   '鉛直の場合【2000.05.22 INSERT】
        End If

        Call Dsp_GmnPic.Draw_ELTENIA(Pic_bm(0), Pic_gm(0), Kui_n, Cw_sw)      '全体形状の表示

        ' These controls follow Opt_gm0000 directly.
        Lbl_gm0052.Enabled = Opt_gm0000.Checked
        Txt_gm0003.Enabled = Opt_gm0000.Checked
        Gpb_gm0005.Enabled = Opt_gm0000.Checked                 ' H=3.5固定
        For ii = 0 To 2
            ' Opt_gm00(12) to Opt_gm00(14) are enabled only when Opt_gm0001 and Opt_gm0002 are
            ' both checked. Opt_gmKNum_CheckedChanged applies the same rule.
            Opt_gm00(ii + 12).Enabled = Opt_gm0001.Checked And Opt_gm0002.Checked
        Next
        ' sw1 starts at 0 on each call. When Opt_gm0000 is checked and any of Opt_gm00(12) to
        ' Opt_gm00(14) is still checked, the choice is moved to Opt_gm0010.
        If Opt_gm0000.Checked = True Then
            For ii = 0 To 2
                If Opt_gm00(ii + 12).Checked Then
                    sw1 = 1
                    Exit For
                End If
            Next
            If sw1 <> 0 Then
                Opt_gm0010.Checked = True
            End If
        End If
        ' Tool button 3, its ToolSt entry, Txt_gm0014, Lbl_gm0060 and frmTabCal.Gpb_gm0918 are
        ' enabled under the same condition that gives Cw_sw = 0.
        ToolBt(3).Enabled = Opt_gm0000.Checked And Opt_gm0025.Checked
        ToolSt(3).Enabled = Opt_gm0000.Checked And Opt_gm0025.Checked

        Gpb_gm0026.Enabled = Opt_gm0000.Checked                 ' 梁への柱工法を正
        Txt_gm0014.Enabled = Opt_gm0000.Checked And Opt_gm0025.Checked
        Lbl_gm0060.Enabled = Opt_gm0000.Checked And Opt_gm0025.Checked

        frmTabCal.Gpb_gm0918.Enabled = Opt_gm0000.Checked And Opt_gm0025.Checked

        ' frmShindo's group is enabled only for Cw_sw = 0.
        If Cw_sw = 0 Then                                                   '基本条件画面
            frmShindo.Gpb_gm0001.Enabled = True
        Else
            frmShindo.Gpb_gm0001.Enabled = False
        End If

        ' The joint-structure group on frmTabDos is enabled only when Opt_gm0000 is not checked.
        If Opt_gm0000.Checked Then                                          '基礎条件ジョイント構造
            frmTabDos.Gpb_gm0606.Enabled = False
        Else
            frmTabDos.Gpb_gm0606.Enabled = True
        End If

    End Sub

    Private Sub Opt_gmKNum_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0003.CheckedChanged, Opt_gm0002.CheckedChanged, Opt_gm0004.CheckedChanged
        Dim ii As Integer
        ' Kui_n is updated first, because Draw_ELTENIA below takes it as an argument.
        If Opt_gm0002.Checked = True Then
            Kui_n = 1
        ElseIf Opt_gm0003.Checked = True Then
            Kui_n = 2
        Else
            Kui_n = 3
        End If
        ' The enabling rule is the same one used in Opt_gmKozo_CheckedChanged, rechecked because
        ' Opt_gm0002 is one of its inputs.
        For ii = 0 To 2
            Opt_gm00(ii + 12).Enabled = Opt_gm0001.Checked And Opt_gm0002.Checked
        Next

        ' The two combos are refreshed from the new Kui_n, and then the drawing is redrawn.
        Call Set_Cmb_KuiHon_Data(frmTabNami.Cmb_gm0101, 0)      '拘束条件(左側)設定
        Call Set_Cmb_KuiHon_Data(frmTabDos.Cmb_gm0600, 1)        '拘束条件(右側)設定
        Call Dsp_GmnPic.Draw_ELTENIA(Pic_bm(0), Pic_gm(0), Kui_n, Cw_sw)      '全体形状の表示
    End Sub

#End Region

#Region "メニュー処理"
    Private Sub MenuItem_New_Click(sender As Object, e As EventArgs) Handles MenuItem_New.Click, ToolStripButton1.Click
        Dim ii As Integer

        ' After FileNew, both state values in FState are reset to 0 and every tab flag is cleared,
        ' so no tab counts as latched.
        Call FILE_IO.FileNew()                                          '構造物の初期化
        FState.Dirty = 0                                                '計算状態ダーティ(DIRTY=0:有効 -1:無効)
        FState.Cal = 0                                                  '計算状態クリア(計算済み=0　計算結果あり)
        For ii = 0 To ToolBL.Length - 1
            ToolBL(ii) = False                                          '選択タブをクリア
        Next ii
        Me.Text = Include.eltenia_newName                                   'フォームタイトル

        ' Because ToolBL was just cleared, a button 0 that is already checked passes the first
        ' test in Set_Tool_Bt_Click(0), and tab 0 is shown again. Otherwise the button is checked.
        If ToolBt(0).Checked = True Then                                '最初のタブを表示
            Call Set_Tool_Bt_Click(0)
        Else
            ToolBt(0).Checked = True
        End If
    End Sub


    Private Sub MenuItem_Open_Click(sender As Object, e As EventArgs) Handles MenuItem_Open.Click, ToolStripButton2.Click
        Dim ii As Integer

        ' Data is completed and the current directory is set to ELTENIA_PATH before any question
        ' is asked.
        Call ChkElteniaData()
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)                                                 ' 指定されたパスへディレクトリの変更

        ' If the result file exists, the user must confirm. When QstFlg is 0, the method returns
        ' before the result file is deleted or any flag is reset.
        If File.Exists(ELTENIA_PATH & "\CW_PRST_KEKKA.DAT") Then
            QstMsgMoji = "新しくファイルを開く場合、総当たり計算の結果は削除されます。"
            QstMsgMoji = QstMsgMoji & vbCr & "ファイルを開いてよろしいですか?"
            frmMsgWarn.ShowDialog()                                     '確認メッセージを表示
            If QstFlg = 0 Then Exit Sub
            Call frmTabPara.Del_Prst_File()
        End If

        ' Tab flags, redraw flags and combo selections are reset before File_Open. Cmb_n gets -1
        ' so that no stored selection matches a real index.
        For ii = 0 To ToolBL.Length - 1
            ToolBL(ii) = False                                          '選択タブをクリア
        Next ii

        For ii = 0 To 2
            chk_Flg(ii) = 0                                             ' 再計算(再描画)必要性チェックフラグ
            Cmb_n(ii) = -1                                              'コンボボックスの初期選択値(異常値で初期化)
        Next

        ' Only a non-negative File_Open result leads to Run_ELTENIAFileCreate(1), SelPtnB = -1 and
        ' showing tab 0. Otherwise the reset flags stay as they are.
        If CInt(File_Open(0, "")) >= 0 Then                             'WSTファイルの読込み   ＜修正：2012.08.22＞
            Call Run_ELTENIAFileCreate(1)                                   'ＷＳＴファイルの作成
            SelPtnB = -1                                                '選択ボタンID -1 に設定して
            If ToolBt(0).Checked = True Then                            '最初のタブを表示
                Call Set_Tool_Bt_Click(0)
            Else
                ToolBt(0).Checked = True
            End If
        End If
    End Sub

    Private Sub MenuItem_Save_Click(sender As Object, e As EventArgs) Handles MenuItem_Save.Click, ToolStripButton3.Click
        ' As in Save As, ChkElteniaData runs before writing, so the saved data includes the
        ' completed entries.
        Call ChkElteniaData()                                               ' "設定"がない部分にデータを補充
        Call File_Save()                                                ' 上書保存
    End Sub

    Private Sub MenuItem_SaveAs_Click(sender As Object, e As EventArgs) Handles MenuItem_SaveAs.Click
        Call ChkElteniaData()                                               ' "設定"がない部分にデータを補充
        Call File_SaveAs()
    End Sub

    Private Sub MenuItem_Exit_Click(sender As Object, e As EventArgs) Handles MenuItem_Exit.Click
        ' Closing the form goes through the form's normal close path.
        Me.Close()
    End Sub
#End Region

End Class
