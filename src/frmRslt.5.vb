' Fills frmRslt's result screen for one result pattern Ptn and one index n, reading the result
' arrays Kek, KTk and KTg and the switches in Kka, all of which must be filled before either
' method runs. Dsp_Result_Kui writes the Kek checks. Dsp_Result_KTo first adds or removes the
' Tab_P001 page, then writes KTk checks when Kka.GK_SW is 0 and KTg checks otherwise. Each check
' puts the computed value and its limit into labels with a sign between them, and colours the
' value blue when the check holds and red when it fails. Option Compare Text makes the "=" test on
' tab captions a text comparison rather than a binary one.
Option Compare Text

Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one Kek result: a heading, the pattern counter, the stress check and the displacement
    ''' check, then the support check when Kka.yit_sw is 0 and the two sltL rows when psw(n) is 2.
    ''' Ptn is zero-based and n indexes the per-item arrays inside Kek(Ptn); neither is
    ''' range-checked here, so the caller must keep both within the filled arrays.
    ''' </summary>
    Private Sub Dsp_Result_Kui(ByVal Ptn As Integer, ByVal n As Integer)
        Dim m As Integer

        ' The heading is built in two steps. The name plus the load case comes first: HGsw = 0
        ' means wave pressure, anything else is seismic, worded as level 1 ground motion when
        ' GK_SW is 2. The next If appends the direction, where YTsw = 1 means wave crest or the
        ' seaward side.
        If Kka.GK_SW = 2 Then
            Lbl_KJ000.Text = Kek(Ptn).WlName + IIf(Kek(Ptn).HGsw = 0, "  波圧作用時", "  レベル1地震動")
        Else
            Lbl_KJ000.Text = Kek(Ptn).WlName + IIf(Kek(Ptn).HGsw = 0, "  波圧作用時", "  地震時")
        End If
        If Kek(Ptn).HGsw = 0 Then
            Lbl_KJ000.Text = Lbl_KJ000.Text + IIf(Kek(Ptn).YTsw = 1, "  波の山", "  波の谷") + "が作用"
        Else
            Lbl_KJ000.Text = Lbl_KJ000.Text + IIf(Kek(Ptn).YTsw = 1, "  港外側", "  港内側") + "から作用"
        End If
        ' The counter is one-based over the pattern total, so Ptn = 0 with N_Ptn = 4 gives "1/4".
        Txt_Lst00.Text = Ptn + 1 & "/" & Kka.N_Ptn
        ' With GK_SW = 2, both compression and tension compare Ofj against Off and keep
        ' Pnl_Joken000 hidden. In the other modes a tension case (Osw(n) nonzero) switches to Osgt
        ' against Osgba and shows that panel instead.
        If Kka.GK_SW = 2 Then
            If Kek(Ptn).Osw(n) = 0 Then
                Lbl_Joken00.Text = "圧縮"
            Else
                Lbl_Joken00.Text = "引張"
            End If
            Pnl_Joken000.Visible = False
            Lbl_Ork0.Text = Format(Kek(Ptn).Ofj(n), "#0.000")
            Lbl_Ork2.Text = Format(Kek(Ptn).Off(n), "#0.000")
            ' Adding 0.000001 makes the pass strict, so the value must sit below the limit by at
            ' least 0.000001. For Ofj = Off = 2.500 the test is 2.500001 <= 2.500, which is false,
            ' so "＞" and red are shown. The same margin applies to the other stress checks and to
            ' the displacement check.
            If (Kek(Ptn).Ofj(n) + 0.000001) <= Kek(Ptn).Off(n) Then
                Lbl_Ork1.Text = "≦"
                Lbl_Ork0.ForeColor = Color.Blue
            Else
                Lbl_Ork1.Text = "＞"
                Lbl_Ork0.ForeColor = Color.Red
            End If
        Else
            If Kek(Ptn).Osw(n) = 0 Then
                Lbl_Joken00.Text = "圧縮"
                Pnl_Joken000.Visible = False
                Lbl_Ork0.Text = Format(Kek(Ptn).Ofj(n), "#0.000")
                Lbl_Ork2.Text = Format(Kek(Ptn).Off(n), "#0.000")
                If (Kek(Ptn).Ofj(n) + 0.000001) <= Kek(Ptn).Off(n) Then
                    Lbl_Ork1.Text = "≦"
                    Lbl_Ork0.ForeColor = Color.Blue
                Else
                    Lbl_Ork1.Text = "＞"
                    Lbl_Ork0.ForeColor = Color.Red
                End If
            Else
                Lbl_Joken00.Text = "引張"
                Pnl_Joken000.Visible = True
                Lbl_Ork0.Text = Format(Kek(Ptn).Osgt(n), "#0.000")
                Lbl_Ork2.Text = Format(Kek(Ptn).Osgba(n), "#0.000")
                If (Kek(Ptn).Osgt(n) + 0.000001) <= Kek(Ptn).Osgba(n) Then
                    Lbl_Ork1.Text = "≦"
                    Lbl_Ork0.ForeColor = Color.Blue
                Else
                    Lbl_Ork1.Text = "＞"
                    Lbl_Ork0.ForeColor = Color.Red
                End If
            End If
        End If
        ' Displacement is compared by absolute value, so heni(n) = -0.012 against khi = 0.015
        ' shows 0.012 in blue with "≦".
        Lbl_Hni0.Text = Format(Math.Abs(Kek(Ptn).heni(n)), "#0.000")
        Lbl_Hni2.Text = Format(Math.Abs(Kek(Ptn).khi), "#0.000")
        ' A khi of zero counts as no limit: the sign and limit labels are hidden and the value
        ' turns black. Lbl_Hni1 keeps whatever text an earlier call gave it.
        If Kek(Ptn).khi = 0 Then
            Lbl_Hni0.ForeColor = Color.Black
            Lbl_Hni1.Visible = False
            Lbl_Hni2.Visible = False
        Else
            Lbl_Hni1.Visible = True
            Lbl_Hni2.Visible = True
            If (Math.Abs(Kek(Ptn).heni(n)) + 0.000001) <= Kek(Ptn).khi Then
                Lbl_Hni1.Text = "≦"
                Lbl_Hni0.ForeColor = Color.Blue
            Else
                Lbl_Hni1.Text = "＞"
                Lbl_Hni0.ForeColor = Color.Red
            End If
        End If
        ' The support check appears only when yit_sw is 0. Otherwise its three panels are hidden
        ' and the first tab is renamed, and nothing in this method renames it back.
        If Kka.yit_sw = 0 Then
            Panel4.Visible = True
            Panel8.Visible = True
            Panel10.Visible = True
            Lbl_Joken01.Text = IIf(Kek(Ptn).Sijsw(n) = 0, "押込み", "引抜き")
            ' In GK_SW = 2 the "R =" and "Ra =" prefixes are replaced by spaces and Tni_siji is
            ' hidden. The values are still Snn and Sra.
            If Kka.GK_SW = 2 Then
                Lbl_Sji0.Text = "     " & Format(Kek(Ptn).Snn(n), "0.000")
                Lbl_Sji2.Text = "    " & Format(Kek(Ptn).Sra(n), "0.000")
                Tni_siji.Visible = False
            Else
                Lbl_Sji0.Text = "R = " & Format(Kek(Ptn).Snn(n), "0.000")
                Lbl_Sji2.Text = "Ra = " & Format(Kek(Ptn).Sra(n), "0.000")
                Tni_siji.Visible = True
            End If
            ' This test is reversed and uses a larger margin: Sra must exceed Snn by at least
            ' 0.00001. With Snn = 100.000, Sra must be 100.00001 or more to show blue.
            If Kek(Ptn).Sra(n) >= (Kek(Ptn).Snn(n) + 0.00001) Then
                Lbl_Sji1.Text = "≦"
                Lbl_Sji0.ForeColor = Color.Blue
            Else
                Lbl_Sji1.Text = "＞"
                Lbl_Sji0.ForeColor = Color.Red
            End If
        Else
            Tab_CrstK.TabPages(0).Text = "応力"
            Panel4.Visible = False
            Panel8.Visible = False
            Panel10.Visible = False
        End If
        ' Rows m = 0 and 1 of the Lbl_ysc grid hold the limit sltLs in column 0, the sign in
        ' column 1 and the value sltL in column 2. The "###0" format rounds both numbers to whole
        ' numbers.
        If Kek(Ptn).psw(n) = 2 Then
            Panel31.Visible = True
            Panel32.Visible = True
            For m = 0 To 1
                Lbl_ysc(m, 0).Text = Format(Kek(Ptn).sltLs(n, m), "###0")
                Lbl_ysc(m, 2).Text = Format(Kek(Ptn).sltL(n, m), "###0")
                ' Here the margin favours passing, since sltL may fall up to 0.000001 short of
                ' sltLs and still show blue. For example, 49.9999995 against 50 passes.
                If Kek(Ptn).sltL(n, m) + 0.000001 >= Kek(Ptn).sltLs(n, m) Then
                    Lbl_ysc(m, 1).Text = "≦"
                    Lbl_ysc(m, 2).ForeColor = Color.Blue
                Else
                    Lbl_ysc(m, 1).Text = "＞"
                    Lbl_ysc(m, 2).ForeColor = Color.Red
                End If

            Next
        Else
            Panel31.Visible = False
            Panel32.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Writes one KTk or KTg result for Ptn and n after syncing the Tab_P001 page with yit_sw. Each
    ''' check row is either filled in or replaced by its Lin_ control, depending on that row's ksw
    ''' flag.
    ''' </summary>
    Private Sub Dsp_Result_KTo(ByVal Ptn As Integer, ByVal n As Integer)
        Dim m As Integer, j As Integer
        Dim s(1) As Integer, sw As Integer = 0

        ' Tab_P001 counts as present when a page captioned "杭頭部" is found. Because the page is
        ' added only when absent and removed only when present, repeated calls never add it twice.
        ' Add places it at the end of the tab list.
        For i As Integer = 0 To Tab_CrstK.TabPages.Count - 1
            If Tab_CrstK.TabPages(i).Text = "杭頭部" Then sw = 1
        Next i
        If Kka.yit_sw = 0 Then
            If sw = 0 Then Tab_CrstK.TabPages.Add(Tab_P001)
        Else
            If sw = 1 Then Tab_CrstK.TabPages.Remove(Tab_P001)
        End If

        ' With GK_SW = 0 the heading is the water level WL in metres plus the HGsw and YTsw
        ' wording used in Dsp_Result_Kui. In the other modes the heading depends on Ptn alone:
        ' pattern 0 is wave pressure and every later pattern is seismic.
        If Kka.GK_SW = 0 Then
            Lbl_KJ100.Text = Format(KTk(Ptn).WL, "#0.000") & " m  " + IIf(KTk(Ptn).HGsw = 0, "  波圧作用時", "  地震時")
            If KTk(Ptn).HGsw = 0 Then
                Lbl_KJ100.Text = Lbl_KJ100.Text + IIf(KTk(Ptn).YTsw = 1, "  波の山", "  波の谷") + "が作用"
            Else
                Lbl_KJ100.Text = Lbl_KJ100.Text + IIf(KTk(Ptn).YTsw = 1, "  港外側", "  港内側") + "から作用"
            End If
            Txt_Lst01.Text = Ptn + 1 & "/" & Kka.NkPTN
            ' ksw(n, 0) gates the rows paired with Lin_KTk00 and Lin_KTk03; when it is zero, both
            ' rows are hidden and those Lin_ controls are shown in their place. Inside it, j_sw(n)
            ' = 1 shows the σca/σcv row and the taua/tauv row. Any other j_sw value hides the σ
            ' row and shows tauat/tauvt in the shear row.
            If KTk(Ptn).ksw(n, 0) <> 0 Then
                Lin_KTk03.Visible = False
                Lbl_KTk03.Visible = True
                Lbl_KTk04.Visible = True
                Lbl_KTk05.Visible = True
                If KTk(Ptn).j_sw(n) = 1 Then
                    Lin_KTk00.Visible = False
                    Lbl_KTk00.Visible = True
                    Lbl_KTk01.Visible = True
                    Lbl_KTk02.Visible = True
                    ' In these KTk rows the coloured label is the second value, to the right of
                    ' the sign, not the first.
                    Lbl_KTk00.Text = "σca = " & Format(KTk(Ptn).sigca(n), "##0.000")
                    Lbl_KTk02.Text = "σcv = " & Format(KTk(Ptn).sigcv(n), "##0.000")
                    ' These comparisons use ">=" with no margin, so sigca = sigcv = 8.000 shows
                    ' "≧" in blue.
                    If KTk(Ptn).sigca(n) >= KTk(Ptn).sigcv(n) Then
                        Lbl_KTk01.Text = "≧"
                        Lbl_KTk02.ForeColor = Color.Blue
                    Else
                        Lbl_KTk01.Text = "＜"
                        Lbl_KTk02.ForeColor = Color.Red
                    End If
                    Lbl_KTk03.Text = "τa = " & Format(KTk(Ptn).taua(n), "#0.00")
                    Lbl_KTk05.Text = "τv = " & Format(KTk(Ptn).tauv(n), "#0.00")
                    If KTk(Ptn).taua(n) >= KTk(Ptn).tauv(n) Then
                        Lbl_KTk04.Text = "≧"
                        Lbl_KTk05.ForeColor = Color.Blue
                    Else
                        Lbl_KTk04.Text = "＜"
                        Lbl_KTk05.ForeColor = Color.Red
                    End If
                Else
                    Lin_KTk00.Visible = True
                    Lbl_KTk00.Visible = False
                    Lbl_KTk01.Visible = False
                    Lbl_KTk02.Visible = False
                    Lbl_KTk03.Text = "τa = " & Format(KTk(Ptn).tauat(n), "#0.00")
                    Lbl_KTk05.Text = "τv = " & Format(KTk(Ptn).tauvt(n), "#0.00")
                    If KTk(Ptn).tauat(n) >= KTk(Ptn).tauvt(n) Then
                        Lbl_KTk04.Text = "≧"
                        Lbl_KTk05.ForeColor = Color.Blue
                    Else
                        Lbl_KTk04.Text = "＜"
                        Lbl_KTk05.ForeColor = Color.Red
                    End If
                End If
            Else
                Lin_KTk00.Visible = True
                Lbl_KTk00.Visible = False
                Lbl_KTk01.Visible = False
                Lbl_KTk02.Visible = False
                Lin_KTk03.Visible = True
                Lbl_KTk03.Visible = False
                Lbl_KTk04.Visible = False
                Lbl_KTk05.Visible = False
            End If
            If KTk(Ptn).ksw(n, 1) <> 0 Then
                Lin_KTk04.Visible = False
                Lbl_KTk12.Visible = True
                Lbl_KTk13.Visible = True
                Lbl_KTk14.Visible = True
                Lbl_KTk15.Visible = True
                Lbl_KTk16.Visible = True
                Lbl_KTk13.Text = Format(KTk(Ptn).lz(n), "#0.000")
                Lbl_KTk15.Text = Format(KTk(Ptn).la(n), "#0.000")
                ' Equal values pass, matching the "≧" shown. lz = la = 3.000 shows blue with
                ' "≧". The lb check below behaves the same way.
                If KTk(Ptn).lz(n) >= KTk(Ptn).la(n) Then
                    Lbl_KTk14.Text = "≧"
                    Lbl_KTk15.ForeColor = Color.Blue
                Else
                    Lbl_KTk14.Text = "＜"
                    Lbl_KTk15.ForeColor = Color.Red
                End If
            Else
                Lin_KTk04.Visible = True
                Lbl_KTk12.Visible = False
                Lbl_KTk13.Visible = False
                Lbl_KTk14.Visible = False
                Lbl_KTk15.Visible = False
                Lbl_KTk16.Visible = False
            End If
            If KTk(Ptn).ksw(n, 2) <> 0 Then
                Lin_KTk05.Visible = False
                Lbl_KTk17.Visible = True
                Lbl_KTk18.Visible = True
                Lbl_KTk19.Visible = True
                Lbl_KTk20.Visible = True
                Lbl_KTk21.Visible = True
                ' This row reuses lz(n) as its first value, so the same lz is shown in both the la
                ' row and the lb row and is checked against each separately.
                Lbl_KTk18.Text = Format(KTk(Ptn).lz(n), "#0.000")
                Lbl_KTk20.Text = Format(KTk(Ptn).lb(n), "#0.000")
                If KTk(Ptn).lz(n) >= KTk(Ptn).lb(n) Then
                    Lbl_KTk19.Text = "≧"
                    Lbl_KTk20.ForeColor = Color.Blue
                Else
                    Lbl_KTk19.Text = "＜"
                    Lbl_KTk20.ForeColor = Color.Red
                End If
            Else
                Lin_KTk05.Visible = True
                Lbl_KTk17.Visible = False
                Lbl_KTk18.Visible = False
                Lbl_KTk19.Visible = False
                Lbl_KTk20.Visible = False
                Lbl_KTk21.Visible = False
            End If
            If KTk(Ptn).ksw(n, 3) <> 0 Then
                ' Row 3 needs both its ksw flag and a Jr_sw of 0 or 1; any other Jr_sw hides the
                ' row exactly as a zero flag does. The row reuses sigca and taua from the first
                ' rows and checks them against sigch and tauh.
                If Kka.Jr_sw = 0 Or Kka.Jr_sw = 1 Then
                    Lin_KTk01.Visible = False
                    Lin_KTk02.Visible = False
                    Lbl_KTk06.Visible = True
                    Lbl_KTk07.Visible = True
                    Lbl_KTk08.Visible = True
                    Lbl_KTk09.Visible = True
                    Lbl_KTk10.Visible = True
                    Lbl_KTk11.Visible = True
                    Lbl_KTk06.Text = "σca = " & Format(KTk(Ptn).sigca(n), "##0.000")
                    Lbl_KTk08.Text = "σch = " & Format(KTk(Ptn).sigch(n), "##0.000")
                    If KTk(Ptn).sigca(n) >= KTk(Ptn).sigch(n) Then
                        Lbl_KTk07.Text = "≧"
                        Lbl_KTk08.ForeColor = Color.Blue
                    Else
                        Lbl_KTk07.Text = "＜"
                        Lbl_KTk08.ForeColor = Color.Red
                    End If
                    Lbl_KTk09.Text = "τa = " & Format(KTk(Ptn).taua(n), "#0.00")
                    Lbl_KTk11.Text = "τh = " & Format(KTk(Ptn).tauh(n), "#0.00")
                    If KTk(Ptn).taua(n) >= KTk(Ptn).tauh(n) Then
                        Lbl_KTk10.Text = "≧"
                        Lbl_KTk11.ForeColor = Color.Blue
                    Else
                        Lbl_KTk10.Text = "＜"
                        Lbl_KTk11.ForeColor = Color.Red
                    End If

                Else
                    Lin_KTk01.Visible = True
                    Lin_KTk02.Visible = True
                    Lbl_KTk06.Visible = False
                    Lbl_KTk07.Visible = False
                    Lbl_KTk08.Visible = False
                    Lbl_KTk09.Visible = False
                    Lbl_KTk10.Visible = False
                    Lbl_KTk11.Visible = False

                End If

            Else
                Lin_KTk01.Visible = True
                Lin_KTk02.Visible = True
                Lbl_KTk06.Visible = False
                Lbl_KTk07.Visible = False
                Lbl_KTk08.Visible = False
                Lbl_KTk09.Visible = False
                Lbl_KTk10.Visible = False
                Lbl_KTk11.Visible = False
            End If
        Else
            If Kka.GK_SW = 2 Then
                Lbl_KJ100.Text = IIf(Ptn = 0, "  波圧作用時", "  レベル1地震動")
            Else
                Lbl_KJ100.Text = IIf(Ptn = 0, "  波圧作用時", "  地震時")
            End If
            Txt_Lst01.Text = Ptn + 1 & "/" & Kka.NkPTN
            ' In GK_SW = 1 the five rows own contiguous slices of Lbl_gk0 from s(0) to s(1): 0–3,
            ' 4–8, 9–13, 14–20 and 21–24, so row 3 spans seven labels. Any change to the label
            ' array must be matched in these bounds.
            If Kka.GK_SW = 1 Then
                For m = 0 To 4
                    Select Case m
                        Case 0
                            s(0) = 0 : s(1) = 3
                        Case 1
                            s(0) = 4 : s(1) = 8
                        Case 2
                            s(0) = 9 : s(1) = 13
                        Case 3
                            s(0) = 14 : s(1) = 20
                        Case 4
                            s(0) = 21 : s(1) = 24
                    End Select
                    ' A zero ksw flag hides the row's labels and shows Lin_gk0(m). Values are
                    ' written only for rows that are shown.
                    If KTg(Ptn).ksw(n, m) = 0 Then
                        Lin_gk0(m).Visible = True
                        For j = s(0) To s(1)
                            Lbl_gk0(j).Visible = False
                        Next
                    Else
                        Lin_gk0(m).Visible = False
                        For j = s(0) To s(1)
                            Lbl_gk0(j).Visible = True
                        Next
                        Select Case m
                            Case 0
                                Lbl_Gnk001.Text = Format(KTg(Ptn).gisdv0(n), "0.000")
                                ' Ratios pass up to and including 1.0, so 1.000 shows blue with
                                ' "≦". The length rows and the tuh/fpgb row below also pass on
                                ' equality.
                                If KTg(Ptn).gisdv0(n) <= 1.0 Then
                                    Lbl_Gnk001.ForeColor = Color.Blue : Lbl_Gnk002.Text = "≦"
                                Else
                                    Lbl_Gnk001.ForeColor = Color.Red : Lbl_Gnk002.Text = "＞"
                                End If
                            Case 1
                                Lbl_Gnk005.Text = Format(KTg(Ptn).la(n), "0.000")
                                Lbl_Gnk007.Text = Format(KTg(Ptn).lz0(n), "0.000")
                                If KTg(Ptn).la(n) <= KTg(Ptn).lz0(n) Then
                                    Lbl_Gnk005.ForeColor = Color.Blue : Lbl_Gnk006.Text = "≦"
                                Else
                                    Lbl_Gnk005.ForeColor = Color.Red : Lbl_Gnk006.Text = "＞"
                                End If
                            Case 2
                                Lbl_Gnk010.Text = Format(KTg(Ptn).lb(n), "0.000")
                                Lbl_Gnk012.Text = Format(KTg(Ptn).lz1(n), "0.000")
                                If KTg(Ptn).lb(n) <= KTg(Ptn).lz1(n) Then
                                    Lbl_Gnk010.ForeColor = Color.Blue : Lbl_Gnk011.Text = "≦"
                                Else
                                    Lbl_Gnk010.ForeColor = Color.Red : Lbl_Gnk011.Text = "＞"
                                End If
                            Case 3
                                Lbl_Gnk015.Text = Format(KTg(Ptn).tuh(n), "0.000")
                                Lbl_Gnk018.Text = Format(KTg(Ptn).fpgb(n), "0.000")
                                If KTg(Ptn).tuh(n) <= KTg(Ptn).fpgb(n) Then
                                    Lbl_Gnk015.ForeColor = Color.Blue : Lbl_Gnk016.Text = "≦"
                                Else
                                    Lbl_Gnk015.ForeColor = Color.Red : Lbl_Gnk016.Text = "＞"
                                End If
                            Case 4
                                Lbl_Gnk022.Text = Format(KTg(Ptn).gisdv1(n), "0.000")
                                If KTg(Ptn).gisdv1(n) <= 1.0 Then
                                    Lbl_Gnk022.ForeColor = Color.Blue : Lbl_Gnk023.Text = "≦"
                                Else
                                    Lbl_Gnk022.ForeColor = Color.Red : Lbl_Gnk023.Text = "＞"
                                End If
                        End Select
                    End If
                Next
            Else
                ' For GK_SW values other than 0 and 1, row m owns the three labels Lbl_gk1(3m) to
                ' Lbl_gk1(3m + 2); m = 2 gives 6 to 8. The Select sits outside the visibility If,
                ' so all five ratios are written and coloured even for rows whose labels are
                ' hidden.
                For m = 0 To 4
                    If KTg(Ptn).ksw(n, m) = 0 Then
                        Lin_gk1(m).Visible = True
                        For j = m * 3 To m * 3 + 2
                            Lbl_gk1(j).Visible = False
                        Next
                    Else
                        Lin_gk1(m).Visible = False
                        For j = m * 3 To m * 3 + 2
                            Lbl_gk1(j).Visible = True
                        Next
                    End If
                    Select Case m
                        Case 0
                            Lbl_Gnk100.Text = Format(KTg(Ptn).giVdVpd0(n), "0.000")
                            ' Each ratio passes at 1.0 or below with no margin. A ratio of
                            ' 1.0000004 therefore displays as "1.000" but in red with "＞".
                            If KTg(Ptn).giVdVpd0(n) <= 1.0 Then
                                Lbl_Gnk100.ForeColor = Color.Blue : Lbl_Gnk101.Text = "≦"
                            Else
                                Lbl_Gnk100.ForeColor = Color.Red : Lbl_Gnk101.Text = "＞"
                            End If
                        Case 1
                            Lbl_Gnk103.Text = Format(KTg(Ptn).giPdPud(n), "0.000")
                            If KTg(Ptn).giPdPud(n) <= 1.0 Then
                                Lbl_Gnk103.ForeColor = Color.Blue : Lbl_Gnk104.Text = "≦"
                            Else
                                Lbl_Gnk103.ForeColor = Color.Red : Lbl_Gnk104.Text = "＞"
                            End If
                        Case 2
                            Lbl_Gnk106.Text = Format(KTg(Ptn).giMdMud(n), "0.000")
                            If KTg(Ptn).giMdMud(n) <= 1.0 Then
                                Lbl_Gnk106.ForeColor = Color.Blue : Lbl_Gnk107.Text = "≦"
                            Else
                                Lbl_Gnk106.ForeColor = Color.Red : Lbl_Gnk107.Text = "＞"
                            End If
                        Case 3
                            Lbl_Gnk109.Text = Format(KTg(Ptn).giVdVud(n), "0.000")
                            If KTg(Ptn).giVdVud(n) <= 1.0 Then
                                Lbl_Gnk109.ForeColor = Color.Blue : Lbl_Gnk110.Text = "≦"
                            Else
                                Lbl_Gnk109.ForeColor = Color.Red : Lbl_Gnk110.Text = "＞"
                            End If
                        Case 4
                            Lbl_Gnk112.Text = Format(KTg(Ptn).giVdVpd1(n), "0.000")
                            If KTg(Ptn).giVdVpd1(n) <= 1.0 Then
                                Lbl_Gnk112.ForeColor = Color.Blue : Lbl_Gnk113.Text = "≦"
                            Else
                                Lbl_Gnk112.ForeColor = Color.Red : Lbl_Gnk113.Text = "＞"
                            End If
                    End Select
                Next
            End If
        End If

    End Sub

End Class
