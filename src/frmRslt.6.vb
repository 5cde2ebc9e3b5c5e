' Fills the result form's judgement labels from computed result records. For each check it writes
' the computed value and its limit as formatted text, colours the value blue when the check passes
' and red when it fails, and puts a comparison sign between them. Dsp_Result_Fsm, Dsp_Result_Nre
' and Dsp_Result_Tgh read entry n of Kek under switches in Kka or Eltenia. Dsp_Result_CWL decides
' which rows Dsp_Result_CWk fills from CWk, and Dsp_Result_CWg fills one row from CWg and CWh
' under the switches in CWL. Lbl_KJ300 is written by both Dsp_Result_Fsm and Dsp_Result_Tgh, so
' whichever of them runs last decides whether it is visible.
Option Compare Text
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ExcelCreator
Imports ExcelCreator.DataFormats

Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the negative skin friction check for result n. It first makes sure the tab page for
    ''' that check is present or absent, then picks one of two panel layouts by Kka.GK_SW. Every
    ''' branch sets visibility explicitly, so nothing shown for an earlier n survives a later call.
    ''' </summary>
    Private Sub Dsp_Result_Fsm(ByVal n As Integer)
        Dim i As Integer
        Dim idp As Integer = 0

        ' idp becomes 1 when any page already carries the negative skin friction caption. The page
        ' is found by its caption text, not by comparing against Tab_P003 itself, and the match
        ' follows Option Compare Text.
        For i = 0 To Tab_CrstK.TabPages.Count - 1
            If Tab_CrstK.TabPages(i).Text = "負の周面摩擦" Then
                idp = 1
            End If
        Next

        ' A yit_sw of zero means the page should be shown. The idp test keeps Tab_P003 from being
        ' added a second time, and keeps a removal from being attempted when the page is already
        ' gone.
        If Kka.yit_sw = 0 Then
            If idp = 0 Then Tab_CrstK.TabPages.Add(Tab_P003)
        Else
            If idp = 1 Then Tab_CrstK.TabPages.Remove(Tab_P003)
        End If
        ' The label is reset to the bare name on every call, so the wave suffix appended below
        ' never piles up over repeated calls.
        Lbl_KJ300.Text = Kek(n).f_nm
        ' With GK_SW = 2 the check is two ratios against 1 (panels 2 and 3). Any other value
        ' compares Ra with two limits (panels 0 and 1), and the panels of the unused layout are
        ' hidden.
        If Kka.GK_SW = 2 Then
            Pnl_Fsm0.Visible = False
            Pnl_Fsm1.Visible = False

            ' When f_sw is 0 the check does not apply, so the labels are hidden and Lin_Fsmn00 is
            ' drawn in their place.
            If Kek(n).f_sw = 0 Then
                Lbl_KJ300.Visible = False
                Pnl_Fsm2.Visible = False
                Pnl_Fsm3.Visible = False
                Lin_Fsmn00.Visible = True
                Lbl_fsm10.Visible = False
                Lbl_fsm11.Visible = False
                Lbl_fsm12.Visible = False
                Lbl_fsm13.Visible = False
            Else
                Lbl_KJ300.Visible = True
                Pnl_Fsm2.Visible = True
                Pnl_Fsm3.Visible = True
                Lin_Fsmn00.Visible = False
                Lbl_fsm10.Visible = True
                Lbl_fsm11.Visible = True
                Lbl_fsm12.Visible = True
                Lbl_fsm13.Visible = True
                ' IIf returns Object, and concatenating it with strings compiles only because
                ' Option Strict is Off. fYsw = 1 appends the wave crest text, and any other value,
                ' zero included, appends the wave trough text.
                Lbl_KJ300.Text = Lbl_KJ300.Text & IIf(Kek(n).fYsw = 1, "  波の山", "  波の谷") & "が作用"

                Lbl_fsm10.Text = Format$(Kek(n).m_SdRd1, "###0.000")
                Lbl_fsm12.Text = Format$(Kek(n).m_SdRd2, "###0.000")

                ' A ratio of 1 or less passes. For example, 0.850 shows blue with "≦", exactly
                ' 1.000 still shows blue, and 1.020 shows red with "＞".
                If Kek(n).m_SdRd1 <= 1 Then    '液状化判定
                    Lbl_fsm10.ForeColor = Color.Blue
                    Lbl_fsm11.Text = "≦"
                Else
                    Lbl_fsm10.ForeColor = Color.Red
                    Lbl_fsm11.Text = "＞"
                End If

                If Kek(n).m_SdRd2 <= 1 Then    '外加速度による判定
                    Lbl_fsm12.ForeColor = Color.Blue
                    Lbl_fsm13.Text = "≦"
                Else
                    Lbl_fsm12.ForeColor = Color.Red
                    Lbl_fsm13.Text = "＞"
                End If
            End If
        Else
            ' Only this layout sets the caption of Lbl_fsm6, and the ratio panels 2 and 3 are
            ' hidden for it.
            Lbl_fsm6.Text = "1/1.2・Rpk-Rnf,max"
            Pnl_Fsm2.Visible = False
            Pnl_Fsm3.Visible = False

            If Kek(n).f_sw = 0 Then
                Lbl_KJ300.Visible = False
                Pnl_Fsm0.Visible = False
                Pnl_Fsm1.Visible = False
                Lin_Fsmn00.Visible = True
            Else
                Lbl_KJ300.Visible = True
                Pnl_Fsm0.Visible = True
                Pnl_Fsm1.Visible = True
                Lin_Fsmn00.Visible = False
                Lbl_KJ300.Text = Lbl_KJ300.Text & IIf(Kek(n).fYsw = 1, "  波の山", "  波の谷") & "が作用"

                Lbl_fsm0.Text = "Ra = " & Format$(Kek(n).ra, "###0.000")
                Lbl_fsm2.Text = "= " & Format$(Kek(n).uhn0, "###0.000")
                Lbl_fsm3.Text = "Ra = " & Format$(Kek(n).ra, "###0.000")
                Lbl_fsm5.Text = "= " & Format$(Kek(n).uhn1, "###0.000")

                ' The test is a strict less-than, so Ra equal to uhn0 falls into the red "＞"
                ' branch. The same holds for uhn1 below.
                If Kek(n).ra < Kek(n).uhn0 Then
                    Lbl_fsm0.ForeColor = Color.Blue
                    Lbl_fsm1.Text = "≦"
                Else
                    Lbl_fsm0.ForeColor = Color.Red
                    Lbl_fsm1.Text = "＞"
                End If
                If Kek(n).ra < Kek(n).uhn1 Then
                    Lbl_fsm3.ForeColor = Color.Blue
                    Lbl_fsm4.Text = "≦"
                Else
                    Lbl_fsm3.ForeColor = Color.Red
                    Lbl_fsm4.Text = "＞"
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shows the length check for result n: lln against len always, and a second pair llg against
    ''' lng in Pnl_Nre1 when hnk is positive.
    ''' </summary>
    Private Sub Dsp_Result_Nre(ByVal n As Integer)
        Lbl_Nre00.Text = Format$(Kek(n).lln, "##0.000")
        Lbl_Nre02.Text = Format$(Kek(n).len, "##0.000")

        ' When jrt_sw is 2 or less, labels 06 to 13 show the ΣβL and related figures beside both
        ' length pairs; larger values hide all eight.
        If Kka.jrt_sw <= 2 Then
            Lbl_Nre06.Visible = True
            Lbl_Nre07.Visible = True
            Lbl_Nre08.Visible = True
            Lbl_Nre09.Visible = True
            Lbl_Nre10.Visible = True
            Lbl_Nre11.Visible = True
            Lbl_Nre12.Visible = True
            Lbl_Nre13.Visible = True
        Else
            Lbl_Nre06.Visible = False
            Lbl_Nre07.Visible = False
            Lbl_Nre08.Visible = False
            Lbl_Nre09.Visible = False
            Lbl_Nre10.Visible = False
            Lbl_Nre11.Visible = False
            Lbl_Nre12.Visible = False
            Lbl_Nre13.Visible = False
        End If

        ' With Nre_sw 0 the figures are printed as plain values after ", ΣβL=". Any other value
        ' prints them with a trailing "/β" after a bare comma.
        If Kka.Nre_sw = 0 Then
            Lbl_Nre06.Text = ", ΣβL="
            Lbl_Nre07.Text = Format$(Kek(n).bln, "#0.00")     'U
            Lbl_Nre09.Text = Format$(Kek(n).ksu, "#0.00")
        Else
            Lbl_Nre06.Text = "  ,"
            Lbl_Nre07.Text = Format$(Kek(n).bln, "#0.00") & "/β"     'U
            Lbl_Nre09.Text = Format$(Kek(n).ksu, "#0.00") & "/β"
        End If
        ' Here the check passes on greater-or-equal. For example, lln 12.500 against len 12.500
        ' shows blue with "≧", and 12.499 shows red with "＜". The same colour goes to the ΣβL
        ' figure in Lbl_Nre07.
        If Kek(n).lln >= Kek(n).len Then
            Lbl_Nre00.ForeColor = Color.Blue
            Lbl_Nre07.ForeColor = Color.Blue
            Lbl_Nre01.Text = "≧"
            Lbl_Nre08.Text = "≧"
        Else
            Lbl_Nre00.ForeColor = Color.Red
            Lbl_Nre07.ForeColor = Color.Red
            Lbl_Nre01.Text = "＜"
            Lbl_Nre08.Text = "＜"
        End If

        ' An hnk of zero or below hides the whole second panel, and its labels keep whatever text
        ' an earlier call left in them.
        If Kek(n).hnk > 0 Then
            Pnl_Nre1.Visible = True
            Lbl_Nre03.Text = Format$(Kek(n).llg, "##0.000")
            Lbl_Nre05.Text = Format$(Kek(n).lng, "##0.000")

            If Kka.Nre_sw = 0 Then
                Lbl_Nre10.Text = ", ΣβL="
                Lbl_Nre11.Text = Format$(Kek(n).blg, "#0.00")     'G
                Lbl_Nre13.Text = Format$(Kek(n).ksg, "#0.00")
            Else
                Lbl_Nre10.Text = "  ,"
                Lbl_Nre11.Text = Format$(Kek(n).blg, "#0.00") & "/β"     'G
                Lbl_Nre13.Text = Format$(Kek(n).ksg, "#0.00") & "/β"
            End If
            If Kek(n).llg >= Kek(n).lng Then
                Lbl_Nre03.ForeColor = Color.Blue
                Lbl_Nre11.ForeColor = Color.Blue
                Lbl_Nre04.Text = "≧"
                Lbl_Nre12.Text = "≧"
            Else
                Lbl_Nre03.ForeColor = Color.Red
                Lbl_Nre11.ForeColor = Color.Red
                Lbl_Nre04.Text = "＜"
                Lbl_Nre12.Text = "＜"
            End If
        Else
            Pnl_Nre1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the tgh ratio for result n. The panel is visible only when Eltenia.kjk.ssw is 2 and
    ''' sw_hg(2) is not 1; otherwise Lin_Tgh00 is drawn instead.
    ''' </summary>
    Private Sub Dsp_Result_Tgh(ByVal n As Integer)
        Lbl_Tgh02.Text = Format$(Kek(n).tgh, "##0.000")
        ' VB's Or evaluates both sides, so Eltenia.GNs.sw_hg must be indexable even when ssw <> 2.
        If Eltenia.kjk.ssw <> 2 Or Eltenia.GNs.sw_hg(2) = 1 Then
            Lbl_KJ300.Visible = False
            Pnl_Tgh0.Visible = False
            Lin_Tgh00.Visible = True
        Else
            Lbl_KJ300.Visible = True
            Pnl_Tgh0.Visible = True
            Lin_Tgh00.Visible = False
            ' This ratio passes only when strictly below 1. For example, 0.999 shows blue with
            ' "＜", while 1.000 shows red with "≧".
            If Kek(n).tgh < 1 Then
                Lbl_Tgh02.ForeColor = Color.Blue
                Lbl_Tgh03.Text = "＜"
            Else
                Lbl_Tgh02.ForeColor = Color.Red
                Lbl_Tgh03.Text = "≧"
            End If
            ' The text is rewritten with the wider format. Extra integer digits are printed under
            ' either pattern, so the visible result is the same as the first assignment.
            Lbl_Tgh02.Text = Format$(Kek(n).tgh, "###0.000")
        End If
    End Sub

    ''' <summary>
    ''' With CWL.GK_SW 0, the result rows come from CWk through Dsp_Result_CWk and Pnl_gm500 is
    ''' hidden. Any other value shows Pnl_gm500 and hands the combo box Cmb_Lst05 to Set_Cmb_CWg.
    ''' </summary>
    Private Sub Dsp_Result_CWL()
        If CWL.GK_SW = 0 Then
            Pnl_gm500.Visible = False
            If CWL.cw_ccl = 0 Then
                Dsp_Result_CWk(0, 0)
            Else
                ' When cw_ccl is nonzero, two rows are filled: i = 0 writes CWk(0) into label row
                ' 1, and i = 1 writes CWk(1) into row 2. Row 0 is used only for the single-record
                ' case.
                For i As Integer = 0 To 1
                    Dsp_Result_CWk(i + 1, i)
                Next
            End If
        Else
            Pnl_gm500.Visible = True
            Set_Cmb_CWg(Cmb_Lst05)
        End If
    End Sub

    '   束状鋼矢板の集計結果の表示  ( K & KD1-KD5 )
    '
    Private Sub Dsp_Result_CWk(ByVal m As Integer, ByVal n As Integer)  'm:0,1 n:0,1,2,3,4

        '樋管縦断方向 対象位置
        Set_Cmb_TKK(m, CWk(n).kNm)

        ' Writes record CWk(n) into label row m after the row's combo has been set. Each of the
        ' three checks uses three columns (value, sign, allowable), so columns 0 to 8 hold stress,
        ' second stress and shear in that order.
        Lbl_Cwk(m, 0).Text = Format$(CWk(n).sgc, "#0.00")
        Lbl_Cwk(m, 2).Text = Format$(CWk(n).sgca, "#0.00")
        ' A check passes only when the value plus 0.000001 is at most the allowable value. For
        ' example, sgc 120.00 against sgca 140.00 is blue, while sgc equal to sgca gives
        ' 140.000001 > 140 and shows red with "＞".
        If CWk(n).sgc + 0.000001 <= CWk(n).sgca Then
            Lbl_Cwk(m, 0).ForeColor = Color.Blue
            Lbl_Cwk(m, 1).Text = "≦"
        Else
            Lbl_Cwk(m, 0).ForeColor = Color.Red
            Lbl_Cwk(m, 1).Text = "＞"
        End If

        ' Same layout and tolerance, using sgs and sgsa in columns 3 to 5.
        Lbl_Cwk(m, 3).Text = Format$(CWk(n).sgs, "#0.00")
        Lbl_Cwk(m, 5).Text = Format$(CWk(n).sgsa, "#0.00")
        If CWk(n).sgs + 0.000001 <= CWk(n).sgsa Then
            Lbl_Cwk(m, 3).ForeColor = Color.Blue
            Lbl_Cwk(m, 4).Text = "≦"
        Else
            Lbl_Cwk(m, 3).ForeColor = Color.Red
            Lbl_Cwk(m, 4).Text = "＞"
        End If

        ' Same layout and tolerance, using tau and taua in columns 6 to 8.
        Lbl_Cwk(m, 6).Text = Format$(CWk(n).tau, "#0.00")
        Lbl_Cwk(m, 8).Text = Format$(CWk(n).taua, "#0.00")
        If CWk(n).tau + 0.000001 <= CWk(n).taua Then
            Lbl_Cwk(m, 6).ForeColor = Color.Blue
            Lbl_Cwk(m, 7).Text = "≦"
        Else
            Lbl_Cwk(m, 6).ForeColor = Color.Red
            Lbl_Cwk(m, 7).Text = "＞"
        End If
    End Sub

    '   枠形及びラーメン形式集計結果の表示  ( G1-G5 )
    '
    Private Sub Dsp_Result_CWg(ByVal m As Integer, ByVal n As Integer, ByVal Ptn As Integer)

        ' Fills label row m from CWg(n) and CWh(n), with Ptn selecting the entry of the hta and
        ' htb arrays. Each check has a CWL switch: a value of 1 draws a Lin_Cwg line and hides the
        ' check's three labels, and any other value shows them. Both states are always set, so a
        ' row reused for another n is fully redrawn.
        Set_Cmb_TKK(m, CWg(n).kNm)

        ' Lin_Cwg(m, 7) stands in for labels 0 to 2 when sw_Eg(0) is 1.
        If CWL.sw_Eg(0) = 1 Then
            Lin_Cwg(m, 7).Visible = True
            Lbl_Cwg(m, 0).Visible = False
            Lbl_Cwg(m, 1).Visible = False
            Lbl_Cwg(m, 2).Visible = False
        Else
            Lin_Cwg(m, 7).Visible = False
            Lbl_Cwg(m, 0).Visible = True
            Lbl_Cwg(m, 1).Visible = True
            Lbl_Cwg(m, 2).Visible = True

            Lbl_Cwg(m, 0).Text = Format$(CWg(n).hta(Ptn), "0.000")
            ' The limit for these ratio checks is always the constant 1, shown as "1.000". A ratio
            ' passes when it plus 0.000001 is at most 1; for example, 0.998 is blue and exactly
            ' 1.000 is red.
            Lbl_Cwg(m, 2).Text = Format$(1, "0.000")
            If CWg(n).hta(Ptn) + 0.000001 <= 1 Then
                Lbl_Cwg(m, 0).ForeColor = Color.Blue
                Lbl_Cwg(m, 1).Text = "≦"
            Else
                Lbl_Cwg(m, 0).ForeColor = Color.Red
                Lbl_Cwg(m, 1).Text = "＞"
            End If
        End If
        '上流側
        If CWL.sw_Eg(1) = 1 Then
            Lin_Cwg(m, 8).Visible = True
            Lbl_Cwg(m, 3).Visible = False
            Lbl_Cwg(m, 4).Visible = False
            Lbl_Cwg(m, 5).Visible = False
        Else
            Lin_Cwg(m, 8).Visible = False
            Lbl_Cwg(m, 3).Visible = True
            Lbl_Cwg(m, 4).Visible = True
            Lbl_Cwg(m, 5).Visible = True
            Lbl_Cwg(m, 3).Text = Format$(CWg(n).htb(Ptn), "0.000")
            Lbl_Cwg(m, 5).Text = Format$(1, "0.000")
            If CWg(n).htb(Ptn) + 0.000001 <= 1 Then
                Lbl_Cwg(m, 3).ForeColor = Color.Blue
                Lbl_Cwg(m, 4).Text = "≦"
            Else
                Lbl_Cwg(m, 3).ForeColor = Color.Red
                Lbl_Cwg(m, 4).Text = "＞"
            End If
        End If

        If CWL.sw_Sg(0) = 1 Then
            Lin_Cwg(m, 9).Visible = True
            Lbl_Cwg(m, 6).Visible = False
            Lbl_Cwg(m, 7).Visible = False
            Lbl_Cwg(m, 8).Visible = False
        Else
            Lin_Cwg(m, 9).Visible = False
            Lbl_Cwg(m, 6).Visible = True
            Lbl_Cwg(m, 7).Visible = True
            Lbl_Cwg(m, 8).Visible = True
            ' Six decimals are shown here, so the 0.000001 tolerance equals one unit in the last
            ' printed place. For example, ww 0.000400 against wl 0.000500 is blue, and ww equal to
            ' wl is red.
            Lbl_Cwg(m, 6).Text = Format$(CWg(n).ww, "0.000000")
            Lbl_Cwg(m, 8).Text = Format$(CWg(n).wl, "0.000000")
            If CWg(n).ww + 0.000001 <= CWg(n).wl Then
                Lbl_Cwg(m, 6).ForeColor = Color.Blue
                Lbl_Cwg(m, 7).Text = "≦"
            Else
                Lbl_Cwg(m, 6).ForeColor = Color.Red
                Lbl_Cwg(m, 7).Text = "＞"
            End If
        End If

        If CWL.sw_Sg(1) = 1 Then
            Lin_Cwg(m, 10).Visible = True
            Lbl_Cwg(m, 9).Visible = False
            Lbl_Cwg(m, 10).Visible = False
            Lbl_Cwg(m, 11).Visible = False
        Else
            Lin_Cwg(m, 10).Visible = False
            Lbl_Cwg(m, 9).Visible = True
            Lbl_Cwg(m, 10).Visible = True
            Lbl_Cwg(m, 11).Visible = True
            Lbl_Cwg(m, 9).Text = Format$(CWg(n).sd(1, 0), "0.000")
            Lbl_Cwg(m, 11).Text = Format$(CWg(n).Vcd7, "0.000")
            ' The colour and sign come from the ratio htd against 1, not from comparing the two
            ' printed numbers sd(1, 0) and Vcd7.
            If CWg(n).htd + 0.000001 <= 1 Then
                Lbl_Cwg(m, 9).ForeColor = Color.Blue
                Lbl_Cwg(m, 10).Text = "≦"
            Else
                Lbl_Cwg(m, 9).ForeColor = Color.Red
                Lbl_Cwg(m, 10).Text = "＞"
            End If
        End If


        ' μ>d2
        If CWL.sw_Sg(2) = 1 Then       '概算法 TYPE-C
            Lin_Cwg(m, 0).Visible = True
            Lbl_Cwg(m, 12).Visible = False
            Lbl_Cwg(m, 13).Visible = False
            Lbl_Cwg(m, 14).Visible = False
        Else
            Lin_Cwg(m, 0).Visible = False
            Lbl_Cwg(m, 12).Visible = True
            ' With sw_CLCAL 0 the htc ratio is checked against 1. Any other value hides the sign
            ' and limit and prints only the service life from Cnn in years, with one decimal.
            If CWL.sw_CLCAL = 0 Then
                Lbl_Cwg(m, 13).Visible = True
                Lbl_Cwg(m, 14).Visible = True
                Lbl_Cwg(m, 12).Text = Format$(CWg(n).htc, "0.000")
                Lbl_Cwg(m, 14).Text = Format$(1, "0.000")
                If CWg(n).htc + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 12).ForeColor = Color.Blue
                    Lbl_Cwg(m, 13).Text = "≦"
                Else
                    Lbl_Cwg(m, 12).ForeColor = Color.Red
                    Lbl_Cwg(m, 13).Text = "＞"
                End If
            Else
                Lbl_Cwg(m, 13).Visible = False
                Lbl_Cwg(m, 14).Visible = False
                ' The colour is reset to black because this label may still carry blue or red from
                ' an earlier call that took the ratio branch.
                Lbl_Cwg(m, 12).ForeColor = Color.Black
                Lbl_Cwg(m, 12).Text = "耐用期間" & Format$(CWg(n).Cnn, "#0.0") & "年"
            End If
        End If

        If CWL.sw_Hg(0) = 1 Then
            Lin_Cwg(m, 1).Visible = True           '左赤線
            Lbl_Cwg(m, 15).Visible = False
            Lbl_Cwg(m, 16).Visible = False
            Lbl_Cwg(m, 17).Visible = False

            Lin_Cwg(m, 2).Visible = True           '右赤線
            Lbl_Cwg(m, 18).Visible = False
            Lbl_Cwg(m, 19).Visible = False
            Lbl_Cwg(m, 20).Visible = False

            Lin_Cwg(m, 3).Visible = True            '左赤線
            Lbl_Cwg(m, 21).Visible = False
            Lbl_Cwg(m, 22).Visible = False
            Lbl_Cwg(m, 23).Visible = False

            Lin_Cwg(m, 4).Visible = True            '右赤線
            Lbl_Cwg(m, 24).Visible = False
            Lbl_Cwg(m, 25).Visible = False
            Lbl_Cwg(m, 26).Visible = False
        Else
            If CWh(n).znic(0) > 0 Then    ' 帯板 内側 左壁
                Lin_Cwg(m, 1).Visible = False          ' 左赤線
                Lbl_Cwg(m, 15).Visible = True
                Lbl_Cwg(m, 16).Visible = True
                Lbl_Cwg(m, 17).Visible = True
                Lbl_Cwg(m, 15).Text = Format$(CWh(n).jdc(0), "0.000")
                Lbl_Cwg(m, 17).Text = Format$(1, "0.000")
                If CWh(n).jdc(0) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 15).ForeColor = Color.Blue
                    Lbl_Cwg(m, 16).Text = "≦"
                Else
                    Lbl_Cwg(m, 15).ForeColor = Color.Red
                    Lbl_Cwg(m, 16).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 1).Visible = True           ' 左赤線
                Lbl_Cwg(m, 15).Visible = False
                Lbl_Cwg(m, 16).Visible = False
                Lbl_Cwg(m, 17).Visible = False
            End If

            ' The outer-side result jds(0) uses the same 1.000 limit and tolerance as the inner
            ' side.
            If CWh(n).znis(0) > 0 Then    ' 帯板 外側 左壁
                Lin_Cwg(m, 2).Visible = False
                Lbl_Cwg(m, 18).Visible = True
                Lbl_Cwg(m, 19).Visible = True
                Lbl_Cwg(m, 20).Visible = True
                Lbl_Cwg(m, 18).Text = Format$(CWh(n).jds(0), "0.000")
                Lbl_Cwg(m, 20).Text = Format$(1, "0.000")
                If CWh(n).jds(0) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 18).ForeColor = Color.Blue
                    Lbl_Cwg(m, 19).Text = "≦"
                Else
                    Lbl_Cwg(m, 18).ForeColor = Color.Red
                    Lbl_Cwg(m, 19).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 2).Visible = True
                Lbl_Cwg(m, 18).Visible = False
                Lbl_Cwg(m, 19).Visible = False
                Lbl_Cwg(m, 20).Visible = False
            End If

            ' The right wall inner side repeats the left wall test with index 1 of znic and jdc.
            If CWh(n).znic(1) > 0 Then    ' 帯板 内側 右壁
                Lin_Cwg(m, 3).Visible = False
                Lbl_Cwg(m, 21).Visible = True
                Lbl_Cwg(m, 22).Visible = True
                Lbl_Cwg(m, 23).Visible = True
                Lbl_Cwg(m, 21).Text = Format$(CWh(n).jdc(1), "0.000")
                Lbl_Cwg(m, 23).Text = Format$(1, "0.000")
                If CWh(n).jdc(1) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 21).ForeColor = Color.Blue
                    Lbl_Cwg(m, 22).Text = "≦"
                Else
                    Lbl_Cwg(m, 21).ForeColor = Color.Red
                    Lbl_Cwg(m, 22).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 3).Visible = True
                Lbl_Cwg(m, 21).Visible = False
                Lbl_Cwg(m, 22).Visible = False
                Lbl_Cwg(m, 23).Visible = False
            End If
            '
            If CWh(n).znis(1) > 0 Then    ' 帯板(スラブ) 外側 右壁
                ' The right wall outer side uses znis(1) and jds(1), in labels 24 to 26.
                Lin_Cwg(m, 4).Visible = False
                Lbl_Cwg(m, 24).Visible = True
                Lbl_Cwg(m, 25).Visible = True
                Lbl_Cwg(m, 26).Visible = True
                Lbl_Cwg(m, 24).Text = Format$(CWh(n).jds(1), "0.000")
                Lbl_Cwg(m, 26).Text = Format$(1, "0.000")
                If CWh(n).jds(1) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 24).ForeColor = Color.Blue
                    Lbl_Cwg(m, 25).Text = "≦"
                Else
                    Lbl_Cwg(m, 24).ForeColor = Color.Red
                    Lbl_Cwg(m, 25).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 4).Visible = True
                Lbl_Cwg(m, 24).Visible = False
                Lbl_Cwg(m, 25).Visible = False
                Lbl_Cwg(m, 26).Visible = False
            End If
        End If

        If CWL.sw_Hg(1) = 1 Then
            Lin_Cwg(m, 5).Visible = True           '中赤線
            Lbl_Cwg(m, 27).Visible = False
            Lbl_Cwg(m, 28).Visible = False
            Lbl_Cwg(m, 29).Visible = False

            Lin_Cwg(m, 6).Visible = True           '中右赤線
            Lbl_Cwg(m, 30).Visible = False
            Lbl_Cwg(m, 31).Visible = False
            Lbl_Cwg(m, 32).Visible = False
        Else
            If CWh(n).zniv(0) > 0 Then    ' 中埋め
                Lin_Cwg(m, 5).Visible = False           '中赤線
                Lbl_Cwg(m, 27).Visible = True
                Lbl_Cwg(m, 28).Visible = True
                Lbl_Cwg(m, 29).Visible = True
                Lbl_Cwg(m, 27).Text = Format$(CWh(n).jdv(0), "0.000")
                Lbl_Cwg(m, 29).Text = Format$(1, "0.000")
                If CWh(n).jdv(0) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 27).ForeColor = Color.Blue
                    Lbl_Cwg(m, 28).Text = "≦"
                Else
                    Lbl_Cwg(m, 27).ForeColor = Color.Red
                    Lbl_Cwg(m, 28).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 5).Visible = True           '中赤線
                Lbl_Cwg(m, 27).Visible = False
                Lbl_Cwg(m, 28).Visible = False
                Lbl_Cwg(m, 29).Visible = False
            End If
            '
            If CWh(n).zniv(1) > 0 Then    ' 中埋め
                Lin_Cwg(m, 6).Visible = False           '中赤線
                Lbl_Cwg(m, 30).Visible = True
                Lbl_Cwg(m, 31).Visible = True
                Lbl_Cwg(m, 32).Visible = True
                Lbl_Cwg(m, 30).Text = Format$(CWh(n).jdv(1), "0.000")
                Lbl_Cwg(m, 32).Text = Format$(1, "0.000")
                If CWh(n).jdv(1) + 0.000001 <= 1 Then
                    Lbl_Cwg(m, 30).ForeColor = Color.Blue
                    Lbl_Cwg(m, 31).Text = "≦"
                Else
                    Lbl_Cwg(m, 30).ForeColor = Color.Red
                    Lbl_Cwg(m, 31).Text = "＞"
                End If
            Else
                Lin_Cwg(m, 6).Visible = True           '中赤線
                Lbl_Cwg(m, 30).Visible = False
                Lbl_Cwg(m, 31).Visible = False
                Lbl_Cwg(m, 32).Visible = False
            End If
        End If
    End Sub

End Class
