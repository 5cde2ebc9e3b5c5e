''' <summary>
''' Checks the reinforcement of the circular members in KuiHky and computes a shear-type demand
''' ratio for each load pattern. It uses either an allowable-stress path (Kyoy) or an
''' ultimate-moment and crack-width path (Genk). Cal_KuiHky is the entry: it fills the bar tables,
''' HkyKhn.GK_SW picks the path, and each member with sw_Hky = 1 gets its section geometry, a sweep
''' over bar sizes and the Num_std ratios. All state is module-level: HkyKhn holds shared factors
''' and limits, KuiHky each member's geometry, chosen size and per-pattern results. The Init
''' methods, and HkyKhn.CalShgn for the Genk path, must run first.
''' </summary>
Module Cal_Hky
    ''' <summary>
    ''' Design parameters shared by every member, held once in HkyKhn. Index 0 and 1 of the factor
    ''' arrays are separate cases: the Genk path reads fyd(0) and fcd(0) for ultimate moment and
    ''' fcd(1) for crack width, while the second index of Gb_a and Gi_a is a pattern's jsw.
    ''' </summary>
    Structure Hky_Shgn_Data
        Dim kozo_sw As Integer
        Dim GK_SW As Integer
        Dim sw_CHky As Integer
        Dim n_ptn As Integer
        ''' <summary>
        ''' Factors divided into fck and fyk by CalShgn; indices 0 and 1 must be set and nonzero
        ''' first.
        ''' </summary>
        Dim Gm_c As Double()
        Dim Gm_s As Double()

        ''' <summary>
        ''' Read as (0, jsw): the ultimate moment is divided by Gb_a(0, jsw) and the acting moment
        ''' scaled by Gi_a(0, jsw).
        ''' </summary>
        Dim Gb_a As Double(,)
        Dim Gb_b As Double(,)
        Dim Gi_a As Double(,)
        ''' <summary>
        ''' Ga_s multiplies the limit-state shear ratio, Gb_s divides both Qyd candidates, and Gc_s
        ''' divides fck under the square root of Qyd1.
        ''' </summary>
        Dim Ga_s As Double
        Dim Gb_s As Double
        Dim Gc_s As Double

        Dim sw_CLCAL As Integer
        Dim sw_Ckval As Integer
        Dim sw_DDCAL As Integer
        Dim sw_DKCAL As Integer
        Dim W_C As Double
        Dim mdK2 As Double
        Dim TKsg As Double

        ''' <summary>
        ''' Wlim is multiplied by the cover c to give the crack width limit; Epsf is added to the
        ''' steel strain in the crack width formula.
        ''' </summary>
        Dim Wlim As Double
        Dim Epsf As Double
        Dim m_dBe As Double
        Dim m_dGcb As Double
        Dim m_dGcl As Double
        Dim m_dGep As Double
        Dim m_dGsp As Double
        Dim Clim As Double

        Dim C0 As Double
        Dim D0 As Double
        Dim Dk As Double
        Dim ka As Double

        Dim Cb_c As Double
        Dim Cbr_ck As Double
        ''' <summary>
        ''' kui_n is the number of KuiHky entries both paths scan, from 0 to kui_n - 1.
        ''' </summary>
        Dim kui_n As Integer
        Dim Taua As Double
        ''' <summary>
        ''' Sgca and Sgsa are multiplied by 1000 before the resisting moments are computed, but
        ''' compared directly with Sgc and Sgs, which carry a division by 1000.
        ''' </summary>
        Dim Sgca As Double
        Dim Sgsa As Double

        Dim fyk As Double
        Dim fck As Double

        Dim fyd() As Double '[KN/m2]
        Dim fcd() As Double '[KN/m2]
        Dim Std_Kyd As Double
        Dim nm_ks_sw() As Integer
        Dim nm_hn_sw() As Integer

        ''' <summary>
        ''' Must run before CalShgn and before any check: Gm_c and Gm_s get three entries, the
        ''' factor tables 3 by 2, fyd and fcd two entries, and earlier contents are discarded.
        ''' </summary>
        Public Sub Init()
            ReDim Gm_c(2)
            ReDim Gm_s(2)

            ReDim Gb_a(2, 1)
            ReDim Gb_b(2, 1)
            ReDim Gi_a(2, 1)
            ReDim fyd(1)
            ReDim fcd(1)

        End Sub
        ''' <summary>
        ''' Rounds each design strength to two decimals, one per factor index; fyk = 345 with
        ''' Gm_s(0) = 1.0 gives fyd(0) = 345.
        ''' </summary>
        Public Sub CalShgn()
            Dim i As Integer

            For i = 0 To 1
                fyd(i) = System.Math.Round(fyk / Gm_s(i), 2)
                fcd(i) = System.Math.Round(fck / Gm_c(i), 2)
            Next i

        End Sub
    End Structure



    ''' <summary>
    ''' One member: dKei with Atsu gives the outer radius, Yk_Kbr (mm) places the bar circle, TK_Num
    ''' is the bar count and TKK the chosen size index, and Hky holds per-pattern loads and results.
    ''' As a Structure, its methods change the element only when called directly on KuiHky(kn), as
    ''' the module does.
    ''' </summary>
    Structure Kui_Hky_Data
        Dim sw_Hky As Integer

        Dim dKei As Double
        Dim dAts As Double
        Dim Atsu As Double
        Dim Hyoko_u As Double
        Dim Hyoko_d As Double
        Dim Ess As Double

        Dim TK_Num As Integer
        Dim TKK As Integer
        Dim Yk_Kbr As Double

        Dim Std_jk As Double
        Dim Std_tk As Double
        Dim Std_kd As Double
        Dim Stdksd As Double
        Dim STDDan() As Integer
        Dim STDHon() As Integer
        Dim STDNum() As Integer
        Dim STD_Up() As Double
        Dim STD_Dw() As Double

        ''' <summary>
        ''' Zero lets the checks try all ten bar sizes; any other value fixes the size at the index
        ''' already in TKK.
        ''' </summary>
        Dim Sw_C_kei As Integer

        ''' <summary>
        ''' Radii in metres, set by Cal_CkuiHky_Shgn.
        ''' </summary>
        Dim Rc As Double
        Dim Rt As Double
        Dim Rp As Double
        Dim Rr As Double

        ''' <summary>
        ''' Ass is total bar area in m², Acs and Aks are ring areas, and Pww = Ass / Acs.
        ''' </summary>
        Dim Ass As Double
        Dim Acs As Double
        Dim Aks As Double
        Dim Pww As Double
        Dim AlpMgn As Double

        Dim Mrc As Double
        Dim Mrs As Double
        Dim Mrr As Double

        ''' <summary>
        ''' Set per member and bar size by Cal_CKuiHky_Genk and read by the crack width formula in
        ''' Cal_CKuiHky_Genk_sg.
        ''' </summary>
        Dim k1 As Double
        Dim k2 As Double
        Dim k3 As Double
        Dim c As Double
        Dim cs As Double
        Dim fai As Double
        Dim Ast As Double

        Dim hsds As Double
        Dim Qyd As Double
        Dim Qyd1 As Double
        Dim Qyd2 As Double


        ''' <summary>
        ''' One entry per load pattern, 0 to HkyKhn.n_ptn - 1; each entry's Init must run before
        ''' Num_std is written.
        ''' </summary>
        Dim Hky() As Kui_Hky_CalData

        Public Sub Init()
            ReDim STDDan(1)
            ReDim STDHon(1)
            ReDim STD_Up(1)
            ReDim STD_Dw(1)
            ReDim STDNum(1)

        End Sub
        ''' <summary>
        ''' Interpolates Std_kd from jt_Kyd, first across HkyKhn.fck over four columns, then across
        ''' Std_jk over six rows with a reduction for small Std_tk, and stores a third of it in
        ''' Stdksd. Values past the end keys take the end column or row.
        ''' </summary>
        Public Sub Set_Std_Kyd_kyy()
            Dim jt_fck(3), jt_Kyd(5, 3), k_std_Kyd(5), Cal_Std_Jh(5), Cal_Std_Th(5) As Double
            Dim tmp As Double
            Dim i As Integer

            jt_fck(0) = 17.7
            jt_fck(1) = 26.6
            jt_fck(2) = 35.5
            jt_fck(3) = 44.4

            k_std_Kyd(0) = 25
            k_std_Kyd(1) = 25
            k_std_Kyd(2) = 19
            k_std_Kyd(3) = 19
            k_std_Kyd(4) = 16
            k_std_Kyd(5) = 13

            Cal_Std_Th(0) = 100
            Cal_Std_Th(1) = 100
            Cal_Std_Th(2) = 100
            Cal_Std_Th(3) = 75
            Cal_Std_Th(4) = 75
            Cal_Std_Th(5) = 65

            jt_Kyd(0, 0) = 142
            jt_Kyd(1, 0) = 114
            jt_Kyd(2, 0) = 92
            jt_Kyd(3, 0) = 80
            jt_Kyd(4, 0) = 67
            jt_Kyd(5, 0) = 43

            jt_Kyd(0, 1) = 157
            jt_Kyd(1, 1) = 129
            jt_Kyd(2, 1) = 102
            jt_Kyd(3, 1) = 89
            jt_Kyd(4, 1) = 76
            jt_Kyd(5, 1) = 48

            jt_Kyd(0, 2) = 172
            jt_Kyd(1, 2) = 142
            jt_Kyd(2, 2) = 111
            jt_Kyd(3, 2) = 98
            jt_Kyd(4, 2) = 84
            jt_Kyd(5, 2) = 53

            jt_Kyd(0, 3) = 187
            jt_Kyd(1, 3) = 156
            jt_Kyd(2, 3) = 121
            jt_Kyd(3, 3) = 107
            jt_Kyd(4, 3) = 92
            jt_Kyd(5, 3) = 58


            ' fck at or below 17.7 takes column 0 and above 44.4 takes column 3; in between each
            ' row is linear. For fck = 30 the fraction is (30 - 26.6) / 8.9 = 0.382, so row 0
            ' becomes 157 + 15 × 0.382 = 162.7.
            If (HkyKhn.fck <= jt_fck(0)) Then
                For i = 0 To 5
                    Cal_Std_Jh(i) = jt_Kyd(i, 0)
                Next
            ElseIf (HkyKhn.fck <= jt_fck(1)) Then
                For i = 0 To 5
                    Cal_Std_Jh(i) = jt_Kyd(i, 0) + _
                                    (jt_Kyd(i, 1) - jt_Kyd(i, 0)) * _
                                    (HkyKhn.fck - jt_fck(0)) / _
                                    (jt_fck(1) - jt_fck(0))
                Next
            ElseIf (HkyKhn.fck <= jt_fck(2)) Then
                For i = 0 To 5
                    Cal_Std_Jh(i) = jt_Kyd(i, 1) + _
                                    (jt_Kyd(i, 2) - jt_Kyd(i, 1)) * _
                                    (HkyKhn.fck - jt_fck(1)) / _
                                    (jt_fck(2) - jt_fck(1))
                Next
            ElseIf (HkyKhn.fck <= jt_fck(3)) Then
                For i = 0 To 5
                    Cal_Std_Jh(i) = jt_Kyd(i, 2) + _
                                    (jt_Kyd(i, 3) - jt_Kyd(i, 2)) * _
                                    (HkyKhn.fck - jt_fck(2)) / _
                                    (jt_fck(3) - jt_fck(2))
                Next
            Else
                For i = 0 To 5
                    Cal_Std_Jh(i) = jt_Kyd(i, 3)
                Next
            End If

            ' Std_jk at or above 25 takes row 0. tmp scales the result by Std_tk over its
            ' threshold when below it: Std_tk = 80 against 100 gives 0.8; at or above the
            ' threshold tmp is 1.
            If (Std_jk >= k_std_Kyd(0)) Then
                If (Std_tk >= Cal_Std_Th(0)) Then
                    tmp = 1
                Else
                    tmp = Std_tk / Cal_Std_Th(0)
                End If
                Std_kd = Cal_Std_Jh(0) * tmp
            ElseIf (Std_jk >= k_std_Kyd(1)) Then
                If (Std_tk >= Cal_Std_Th(0)) Then
                    tmp = 1
                Else
                    tmp = Std_tk / Cal_Std_Th(1)
                End If
                Std_kd = (Cal_Std_Jh(1) + (Cal_Std_Jh(0) - Cal_Std_Jh(1)) _
                      * (Std_jk - k_std_Kyd(1)) / (k_std_Kyd(0) - k_std_Kyd(1))) * tmp
            ElseIf (Std_jk > k_std_Kyd(2)) Then
                If (Std_tk >= Cal_Std_Th(0)) Then
                    tmp = 1
                Else
                    tmp = Std_tk / Cal_Std_Th(1)
                End If
                Std_kd = (Cal_Std_Jh(2) + (Cal_Std_Jh(1) - Cal_Std_Jh(2)) _
                      * (Std_jk - k_std_Kyd(2)) / (k_std_Kyd(1) - k_std_Kyd(2))) * tmp
            ElseIf (Std_jk = k_std_Kyd(3) Or Math.Abs(Std_jk - k_std_Kyd(3)) < 0.000001) Then
                If (Std_tk >= Cal_Std_Th(3)) Then
                    Std_kd = Cal_Std_Jh(3) + (Cal_Std_Jh(2) - Cal_Std_Jh(3)) _
                        * (Std_tk - Cal_Std_Th(3)) / (Cal_Std_Th(2) - Cal_Std_Th(3))
                Else
                    tmp = Std_tk / Cal_Std_Th(3)
                    Std_kd = Cal_Std_Jh(3) * tmp
                End If
            ElseIf (Std_jk >= k_std_Kyd(4)) Then
                If (Std_tk >= Cal_Std_Th(3)) Then
                    tmp = 1
                Else
                    tmp = Std_tk / Cal_Std_Th(4)
                End If
                Std_kd = (Cal_Std_Jh(4) + (Cal_Std_Jh(3) - Cal_Std_Jh(4)) _
                       * (Std_jk - k_std_Kyd(4)) / (k_std_Kyd(3) - k_std_Kyd(4))) * tmp
            ElseIf (Std_jk >= k_std_Kyd(5)) Then
                If (Std_tk >= Cal_Std_Th(4)) Then
                    tmp = 1
                Else
                    tmp = Std_tk / Cal_Std_Th(4)
                End If
                Std_kd = (Cal_Std_Jh(5) + (Cal_Std_Jh(4) - Cal_Std_Jh(5)) _
                       * (Std_jk - k_std_Kyd(5)) / (k_std_Kyd(4) - k_std_Kyd(5))) * tmp
            Else
                ' Below 13 row 5 is used, scaled when Std_tk is under 65.
                If (Std_tk >= Cal_Std_Th(5)) Then
                    tmp = 1
                Else
                    tmp = Std_tk / Cal_Std_Th(5)
                End If
                Std_kd = Cal_Std_Jh(5) * tmp
            End If
            ' Stdksd is the divisor of the allowable-path shear ratio in Cal_CKuiHky_Std_Kyoy.
            Stdksd = Std_kd / 3.0#
        End Sub

        Public Sub Set_Std_Kyd_Gnk()
            '
            ' フック定着長のせん断強度について
            '   	T	Std_jk	Std_tk
            '  D13		13	100
            '  D16		16	100
            '  D19		19	100
            '  D22		22	100
            '  D25		25	100
            '  D29		29	100
            '  D32		32	123
            '  D35		35	142
            '  D38		38	138
            '

            hsds = Std_tk / Std_jk

            ' hsds has a lower bound of 4: 100 / 25 = 4 stays, and 142 / 35 = 4.06 is kept as is.
            If hsds < 4 Then
                hsds = 4
            End If

            ' Area of one bar of diameter Std_jk, rounded to 0.1; Std_jk = 25 gives 490.9.
            Ast = Math.Round(Std_jk * Std_jk / 4 * Math.PI, 1)

            ' Example: Ast = 490.9, hsds = 4, fck = 30, Gc_s = 1.2 and Gb_s = 1 give (31 × 490.9 ×
            ' 10 + 10000) / 1000 = 162.2.
            Qyd1 = (31 * Ast * Math.Sqrt(hsds * HkyKhn.fck / HkyKhn.Gc_s) + 10000) / HkyKhn.Gb_s / 1000# '[KN}
            Qyd2 = 1 * Ast * HkyKhn.Std_Kyd / HkyKhn.Gb_s / 1000# '[KN}


            ' Qyd is the lesser of the two; a tie takes Qyd2.
            If Qyd1 < Qyd2 Then
                Qyd = Qyd1
            Else
                Qyd = Qyd2
            End If

        End Sub
    End Structure
    ''' <summary>
    ''' Loads and results for one pattern: the _eg loads drive the moment check, the _sg loads the
    ''' crack width, and the two-entry _std arrays the shear ratio. jsw must be 0 or 1 where it
    ''' indexes Gb_a and Gi_a; any nonzero jsw also raises the Kyoy limits by half.
    ''' </summary>
    Structure Kui_Hky_CalData
        Dim jsw, hsw, ksw As Integer
        Dim Wnm As String

        Dim md_eg As Double
        Dim sd_eg As Double
        Dim vd_eg As Double

        Dim md_sg As Double
        Dim sd_sg As Double
        Dim vd_sg As Double

        Dim md_std() As Double
        Dim sd_std() As Double
        Dim vd_std() As Double

        Dim Kyy As Kyoy_Data
        Dim Gnk As Genk_Data

        ''' <summary>
        ''' Both Cal_CKuiHky_Std_* methods write indices 0 and 1 of Num_std, so this must run first.
        ''' </summary>
        Public Sub Init()
            ReDim md_std(1)
            ReDim sd_std(1)
            ReDim vd_std(1)
            ReDim Kyy.Num_std(1)
            ReDim Gnk.Num_std(1)

        End Sub

        ''' <summary>
        ''' Limit-state results: xeg and xsg are the compression depths found, Nu and Mu the
        ''' ultimate force and moment, Sgse the bar stress, and giMdMud and giWWlim the ratios that
        ''' fail a size when above 1.
        ''' </summary>
        Structure Genk_Data

            Dim ee As Double
            Dim xeg As Double
            Dim xsg As Double
            Dim Nu As Double
            Dim Mu As Double
            Dim Mud As Double
            Dim giMdMud As Double
            Dim Sgse As Double
            Dim w As Double
            Dim wlim As Double
            Dim giWWlim As Double
            Dim Num_std() As Double

        End Structure

        ''' <summary>
        ''' Allowable-stress results; csw is 0 when the pattern has positive axial force and 1
        ''' otherwise.
        ''' </summary>
        Structure Kyoy_Data

            Dim Sgcl As Double
            Dim ee As Double
            Dim er As Double
            Dim Alph As Double
            Dim csw As Integer
            Dim Sgm As Double
            Dim Sgc As Double
            Dim Sgs As Double
            Dim Num_std() As Double

        End Structure
    End Structure
    ''' <summary>
    ''' Must hold at least HkyKhn.kui_n entries, each with its Init run and Hky sized.
    ''' </summary>
    Public KuiHky() As Kui_Hky_Data
    Public HkyKhn As Hky_Shgn_Data
    ''' <summary>
    ''' i_kei gives nominal sizes used as mm for cover and bar diameter; d_kei gives the diameters
    ''' used for bar area.
    ''' </summary>
    Public i_kei() As Integer
    Public d_kei() As Double

    ''' <summary>
    ''' Fills indices 0 to 9, the range both sweeps use when Sw_C_kei is 0; sizes ascend, so the
    ''' sweep tries the smallest bar first.
    ''' </summary>
    Public Sub Set_Kei()
        Dim i As Integer

        ReDim i_kei(9)
        ReDim d_kei(9)

        i = 0
        i_kei(i) = 13
        d_kei(i) = 12.7#

        i = i + 1
        i_kei(i) = 16
        d_kei(i) = 15.9#

        i = i + 1
        i_kei(i) = 19
        d_kei(i) = 19.1#

        i = i + 1
        i_kei(i) = 22
        d_kei(i) = 22.2#

        i = i + 1
        i_kei(i) = 25
        d_kei(i) = 25.4#

        i = i + 1
        i_kei(i) = 29
        d_kei(i) = 28.6#

        i = i + 1
        i_kei(i) = 32
        d_kei(i) = 31.8#

        i = i + 1
        i_kei(i) = 35
        d_kei(i) = 34.9#

        i = i + 1
        i_kei(i) = 38
        d_kei(i) = 38.1#

        i = i + 1
        i_kei(i) = 41
        d_kei(i) = 41.3#

        i = i + 1
    End Sub

    ''' <summary>
    ''' Geometry of member kn in metres: Rc = dKei / 2 + Atsu, Rt lies Yk_Kbr mm inside Rc, Rp =
    ''' dKei / 2, and Rr is their mean. dKei = 1.0, Atsu = 0.1 and Yk_Kbr = 100 give Rc = 0.6 and Rt
    ''' = 0.5.
    ''' </summary>
    Public Sub Cal_CkuiHky_Shgn(ByVal kn As Integer)

        KuiHky(kn).Rc = KuiHky(kn).dKei / 2.0# + KuiHky(kn).Atsu
        KuiHky(kn).Rt = KuiHky(kn).Rc - KuiHky(kn).Yk_Kbr / 1000.0#
        KuiHky(kn).Rp = KuiHky(kn).dKei / 2.0#
        KuiHky(kn).Rr = (KuiHky(kn).Rc + KuiHky(kn).Rp) / 2.0#

        ' Acs is the ring between diameters dKei + 2 Atsu and dKei, and Aks the ring of width dAts
        ' inside dKei; with the numbers above Acs = π / 4 × (1.44 - 1) = 0.3456.
        KuiHky(kn).Acs = (KuiHky(kn).dKei + 2.0# * KuiHky(kn).Atsu) ^ 2 _
                       / 4.0# * Math.PI _
                       - (KuiHky(kn).dKei ^ 2) / 4.0# * Math.PI
        KuiHky(kn).Aks = (KuiHky(kn).dKei ^ 2) / 4.0# * Math.PI _
                       - (KuiHky(kn).dKei - 2.0# * KuiHky(kn).dAts) ^ 2 _
                       / 4.0# * Math.PI

    End Sub

    '   鉄筋径、本数をチェックする
    '   そのために降伏モーメントを計算する

    Public Sub Cal_KuiHky()
        ' Both paths index d_kei and i_kei, so the tables are filled first; GK_SW = 0 picks the
        ' allowable path, any other value the limit-state path.
        Call Set_Kei()
        If HkyKhn.GK_SW = 0 Then
            Cal_CHky_Kyoy()
        Else
            Cal_Hky_CGenk()
        End If
    End Sub
    Public Sub Cal_CHky_Kyoy()
        Dim kn As Integer
        ' Members whose sw_Hky is not 1 are skipped and keep their earlier results; the sweep runs
        ' before the ratio because it sets Rp.
        For kn = 0 To HkyKhn.kui_n - 1
            If KuiHky(kn).sw_Hky = 1 Then
                Cal_CKuiHky_Kyoy(kn)
                Cal_CKuiHky_Std_Kyoy(kn)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Finds the smallest bar size that passes the allowable-stress checks in every pattern of
    ''' member kn. Each size sets Ass, Pww, the neutral angle AlpMgn and the resisting moment Mrr,
    ''' then each pattern is tested. If no size passes, TKK and the results stay at the last size
    ''' tried, with no separate pass flag.
    ''' </summary>
    Public Sub Cal_CKuiHky_Kyoy(ByVal kn As Integer)
        Dim i, ptn, tmp, ktmp As Integer
        Dim min_k, max_k As Integer
        Dim Sgc, Alpha As Double
        Dim yd As Double
        Dim kf As Double


        Dim fcd As Double
        Dim tmpr As Double

        If KuiHky(kn).Sw_C_kei = 0 Then
            min_k = 0
            max_k = 9
        Else
            min_k = KuiHky(kn).TKK
            max_k = KuiHky(kn).TKK
        End If

        ' A fixed 15, passed as the factor n on the steel ratio in Cal_er, Cal_Mrc and Cal_Mrs; it
        ' is not HkyKhn.fcd.
        fcd = 15.0#

        Call Cal_CkuiHky_Shgn(kn)

        For i = min_k To max_k Step 1
            ktmp = 0
            KuiHky(kn).TKK = i
            ' 20 bars of 25.4 mm give about 0.01013 m², and with Acs = 0.3456 that makes Pww about
            ' 0.0293.
            KuiHky(kn).Ass = d_kei(i) * d_kei(i) / 4.0# / 1000000.0# * Math.PI * KuiHky(kn).TK_Num 'M^2
            KuiHky(kn).Pww = KuiHky(kn).Ass / KuiHky(kn).Acs

            yd = KuiHky(kn).Pww
            KuiHky(kn).AlpMgn = Cal_Alph0(fcd, yd)
            tmpr = KuiHky(kn).AlpMgn
            ' Mrr is the smaller of the concrete-limited Mrc and the steel-limited Mrs.
            KuiHky(kn).Mrc = Cal_Mrc(KuiHky(kn).Rt, KuiHky(kn).Rc, KuiHky(kn).Atsu, fcd, Math.Round(yd, 4), Math.Round(tmpr, 3), HkyKhn.Sgca * 1000.0#)
            KuiHky(kn).Mrs = Cal_Mrs(KuiHky(kn).Rt, KuiHky(kn).Rc, KuiHky(kn).Atsu, fcd, yd, Math.Round(tmpr, 3), HkyKhn.Sgsa * 1000.0#)
            If KuiHky(kn).Mrc < KuiHky(kn).Mrs Then
                KuiHky(kn).Mrr = KuiHky(kn).Mrc
            Else
                KuiHky(kn).Mrr = KuiHky(kn).Mrs
            End If

            For ptn = 0 To HkyKhn.n_ptn - 1
                ' Sgca reduced by 4 Aks / (dKei + 2 Atsu)²; it does not depend on the pattern but
                ' is stored for each.
                KuiHky(kn).Hky(ptn).Kyy.Sgcl = HkyKhn.Sgca _
                                             * (1.0# - 4.0# * KuiHky(kn).Aks / (KuiHky(kn).dKei + 2.0# * KuiHky(kn).Atsu) ^ 2)

                tmp = KuiHky(kn).Hky(ptn).jsw
                kf = 1.0#
                If tmp <> 0 Then kf = 1.5#
                ' With positive axial force, er = (md / vd) / Rt sets the neutral angle through
                ' Cal_AlphT seeded with AlpMgn; zero or negative axial force goes to the
                ' pure-moment test against Mrr.
                If KuiHky(kn).Hky(ptn).vd_eg > 0 Then
                    '   偏心距離が有る場合
                    KuiHky(kn).Hky(ptn).Kyy.csw = 0
                    KuiHky(kn).Hky(ptn).Kyy.ee = Math.Round(KuiHky(kn).Hky(ptn).md_eg / KuiHky(kn).Hky(ptn).vd_eg, 8)
                    KuiHky(kn).Hky(ptn).Kyy.er = KuiHky(kn).Hky(ptn).Kyy.ee / KuiHky(kn).Rt
                    Sgc = KuiHky(kn).Hky(ptn).Kyy.er

                    KuiHky(kn).Hky(ptn).Kyy.Alph = Cal_AlphT(fcd, yd, tmpr, Sgc)
                    Alpha = KuiHky(kn).Hky(ptn).Kyy.Alph
                    ' Sgm scales vd_eg / Acs by π(1 + cos α) over the denominator of Cal_er; Sgc
                    ' and Sgs follow from it, with Sgs multiplied by n = 15, and taking absolute
                    ' values makes the tests sign-free.
                    KuiHky(kn).Hky(ptn).Kyy.Sgm = (KuiHky(kn).Hky(ptn).vd_eg / KuiHky(kn).Acs _
                                                * (Math.PI * (1.0# + Math.Cos(Alpha))) / _
                                                (Math.Sin(Alpha) + (Math.PI * (1.0# + fcd * yd) - Alpha) * Math.Cos(Alpha))) _
                                                / 1000.0#
                    KuiHky(kn).Hky(ptn).Kyy.Sgc = ((KuiHky(kn).Rc / KuiHky(kn).Rt + Math.Cos(Alpha)) _
                                                / (1.0# + Math.Cos(Alpha))) * KuiHky(kn).Hky(ptn).Kyy.Sgm
                    KuiHky(kn).Hky(ptn).Kyy.Sgc = Math.Abs(KuiHky(kn).Hky(ptn).Kyy.Sgc)
                    KuiHky(kn).Hky(ptn).Kyy.Sgs = ((1.0# - Math.Cos(Alpha)) / (1.0# + Math.Cos(Alpha))) * KuiHky(kn).Hky(ptn).Kyy.Sgm * fcd
                    KuiHky(kn).Hky(ptn).Kyy.Sgs = Math.Abs(KuiHky(kn).Hky(ptn).Kyy.Sgs)

                    ' Any failing pattern sets ktmp, which sends the sweep on to the next size.
                    If KuiHky(kn).Hky(ptn).Kyy.Sgc > kf * KuiHky(kn).Hky(ptn).Kyy.Sgcl Then ktmp = 1
                    If KuiHky(kn).Hky(ptn).Kyy.Sgs > kf * HkyKhn.Sgsa Then ktmp = 1
                Else
                    '   偏心距離が無い場合
                    KuiHky(kn).Hky(ptn).Kyy.csw = 1
                    KuiHky(kn).Hky(ptn).Kyy.ee = 0
                    KuiHky(kn).Hky(ptn).Kyy.er = 0
                    KuiHky(kn).Hky(ptn).Kyy.Sgm = 0
                    KuiHky(kn).Hky(ptn).Kyy.Sgc = 0
                    KuiHky(kn).Hky(ptn).Kyy.Sgs = 0
                    KuiHky(kn).Hky(ptn).Kyy.Alph = KuiHky(kn).AlpMgn

                    If Math.Abs(KuiHky(kn).Hky(ptn).md_eg) > kf * KuiHky(kn).Mrr Then ktmp = 1

                End If
            Next ptn

            If ktmp = 0 Then
                Exit For
            End If
        Next i

    End Sub
    ''' <summary>
    ''' Moment at which concrete reaches Sgca. Arguments are bar radius r, outer radius rc,
    ''' thickness tc, factor n, steel ratio p and angle alh; the bracket π(1 + np) - alh + sin(2
    ''' alh) / 2 is divided by (rc / r + cos alh).
    ''' </summary>
    Private Function Cal_Mrc( _
    ByVal r As Double, _
    ByVal rc As Double, _
    ByVal tc As Double, _
    ByVal n As Double, _
    ByVal p As Double, _
    ByVal alh As Double, _
    ByVal Sgca As Double _
                      )

        Cal_Mrc = (Math.PI * (1.0# + n * p) - alh + 0.5 * Math.Sin(2.0# * alh)) / (rc / r + Math.Cos(alh)) * tc * r * r * Sgca

    End Function
    ''' <summary>
    ''' Steel-limited counterpart: the same bracket over (1 - cos alh), divided by n; an angle of
    ''' exactly 0 makes that denominator zero.
    ''' </summary>
    Private Function Cal_Mrs( _
    ByVal r As Double, _
    ByVal rc As Double, _
    ByVal tc As Double, _
    ByVal n As Double, _
    ByVal p As Double, _
    ByVal alh As Double, _
    ByVal Sgsa As Double _
                      )
        Cal_Mrs = (Math.PI * (1.0# + n * p) - alh + 0.5 * Math.Sin(2.0# * alh)) / (1.0# - Math.Cos(alh)) * tc * r * r * Sgsa / n

    End Function

    ''' <summary>
    ''' Demand |V| + 2|M| / Rp over Stdksd for each pattern and both _std entries: V = 100, M = 50,
    ''' Rp = 0.5 and Stdksd = 50 give 300 / 50 = 6.
    ''' </summary>
    Public Sub Cal_CKuiHky_Std_Kyoy(ByVal kn As Integer)
        Dim i, ptn As Integer

        KuiHky(kn).Set_Std_Kyd_kyy()

        For ptn = 0 To HkyKhn.n_ptn - 1
            For i = 0 To 1
                KuiHky(kn).Hky(ptn).Kyy.Num_std(i) = _
                    (Math.Abs(KuiHky(kn).Hky(ptn).vd_std(i)) _
                    + 2.0# * Math.Abs(KuiHky(kn).Hky(ptn).md_std(i)) _
                    / KuiHky(kn).Rp) _
                   / KuiHky(kn).Stdksd

            Next
        Next ptn

    End Sub

    ''' <summary>
    ''' Solves Cal_er(n, p, α) = er. If the difference changes sign between 0 and the seed alh, it
    ''' bisects to 1e-7 within 1000 halvings. Otherwise, or if that runs out, it steps up from alh +
    ''' 0.01 in 0.01 radian steps until the sign flips, then bisects; if that also runs out, the
    ''' 3-argument overload decides.
    ''' </summary>
    Private Function Cal_AlphT( _
    ByVal n As Double, _
    ByVal p As Double, _
    ByVal alh As Double, _
    ByVal er As Double _
    ) As Double
        Dim i As Integer
        Dim dfx, ffx, xx(2) As Double
        Dim mi, mfx, mxx As Integer

        xx(0) = 0.0#
        xx(1) = alh

        If Cal_er(n, p, xx(0)) - er > 0 Then
            mi = 0 '   符号が正／ゼロの時
        Else
            mi = 1 '   符号が負の時
        End If

        If Cal_er(n, p, xx(1)) - er > 0 Then
            mfx = 0 '   符号が正／ゼロの時
        Else
            mfx = 1 '   符号が負の時
        End If


        dfx = 10000.0#

        ' Same sign at both ends means no bracket; i = 10000 sends control to the stepping search.
        If mi = mfx Then
            alh = alh + 0.01
            i = 10000

        Else

            i = 0
            Do Until Math.Abs(dfx) < 0.0000001
                ffx = (xx(0) + xx(1)) / 2.0#
                dfx = Cal_er(n, p, ffx) - er
                If dfx > 0 Then
                    mxx = 0 '   符号が正／ゼロの時
                Else
                    mxx = 1 '   符号が負の時
                End If

                ' A midpoint with the lower end's sign replaces the lower end, so the root stays
                ' between xx(0) and xx(1).
                If mxx = mi Then
                    xx(0) = ffx
                Else
                    xx(1) = ffx
                End If
                i = i + 1
                If (i > 1000) Then
                    Exit Do
                End If
            Loop
        End If
        If i > 1000 Then

            dfx = 10000.0#
            xx(0) = alh
            If Cal_er(n, p, xx(0)) - er > 0 Then
                mi = 0 '   符号が正／ゼロの時
            Else
                mi = 1 '   符号が負の時
            End If

            mxx = mi
            ffx = alh
            ' The last step with a changed sign becomes the upper bracket.
            Do While (mxx = mi)
                ffx = ffx + 0.01
                dfx = Cal_er(n, p, ffx) - er
                If dfx > 0 Then
                    mxx = 0
                Else
                    mxx = 1
                End If
                xx(1) = ffx
            Loop

            i = 0
            Do Until Math.Abs(dfx) < 0.0000001
                ffx = (xx(0) + xx(1)) / 2.0#
                dfx = Cal_er(n, p, ffx) - er
                If dfx > 0 Then
                    mxx = 0 '   符号が正／ゼロの時
                Else
                    mxx = 1 '   符号が負の時
                End If

                If mxx = mi Then
                    xx(0) = ffx
                Else
                    xx(1) = ffx

                End If
                i = i + 1
                If (i > 1000) Then
                    ffx = 1000 'エラー
                    Exit Do
                End If
            Loop
            ' The marker 1000 from an exhausted bisection hands the search to the scanning
            ' overload.
            If ffx >= 999 Then
                ffx = Cal_AlphT(n, p, er)
            End If
        End If
        Cal_AlphT = ffx
    End Function

    ''' <summary>
    ''' Scans α from 0 in steps of 2π / 100000, about 6.3e-5, up to 100 for a sign change of Cal_er
    ''' - er with both ends within 1 of zero, then bisects that interval to 1e-7 within 1000
    ''' halvings. With no such interval it returns 100.
    ''' </summary>
    Private Function Cal_AlphT( _
    ByVal n As Double, _
    ByVal p As Double, _
    ByVal er As Double _
    ) As Double
        Dim alh0, alh1, dltx, der, dfx, fmin, ecr, bfx, ffx As Double
        Dim it1, itmax As Integer
        Dim m1, m2, mxx As Integer
        Dim Kensakusw As Integer
        Kensakusw = -1

        itmax = 1000

        dltx = 2.0# * Math.PI / 100000.0#
        alh0 = 0.0#
        ecr = Cal_er(n, p, alh0) - er

        If ecr > 0 Then
            m1 = 0 '   符号が正／ゼロの時
        Else
            m1 = 1 '   符号が負の時
        End If

        Do
            alh1 = alh0 + dltx
            der = Cal_er(n, p, alh1) - er
            der = Cal_er(n, p, alh1) - er
            If der > 0 Then
                m2 = 0 '   符号が正／ゼロの時
            Else
                m2 = 1 '   符号が負の時
            End If
            If m1 <> m2 Then
                ' A sign flip with a large value on either side, as across a pole, is passed over
                ' and the scan goes on.
                If Math.Abs(ecr) < 1.0# And Math.Abs(der) < 1.0# Then
                    Kensakusw = 1
                    Exit Do
                End If
            End If
            alh0 = alh1
            ecr = der
            m1 = m2

        Loop Until alh0 > 100.0#
        If Kensakusw <= 0 Then
            fmin = 100.0#
            ffx = fmin
            GoTo EXIT_SUB
        End If
        If Kensakusw > 0 Then
            ecr = Cal_er(n, p, alh0) - er

            If ecr > 0 Then
                m1 = 0 '  ecr符号が正／ゼロの時
            Else
                m1 = 1 '  ecr符号が負の時
            End If
            der = Cal_er(n, p, alh1) - er

            If der > 0 Then
                m2 = 0   '  der符号が正／ゼロの時
            Else
                m2 = 1   '  der符号が負の時
            End If

            dfx = 10000.0#
            it1 = 0
            Do Until Math.Abs(dfx) < 0.0000001

                bfx = (alh0 + alh1) / 2.0#
                dfx = Cal_er(n, p, bfx) - er

                If dfx > 0 Then
                    mxx = 0 ' 符号が正／ゼロの時
                Else
                    mxx = 1 ' 符号が負の時
                End If

                If mxx = m1 Then
                    alh0 = bfx
                Else
                    alh1 = bfx

                End If
                it1 = it1 + 1
                If it1 > itmax Then
                    Exit Do
                End If
            Loop

        End If
        ffx = bfx
EXIT_SUB:
        Cal_AlphT = ffx

    End Function

    ''' <summary>
    ''' Finds the angle in [0, π] where Cal_er changes sign from its value at 0, by bisection. The
    ''' result is rounded to six places and then stepped back by 1e-6 until it is on the same side
    ''' as α = 0.
    ''' </summary>
    Private Function Cal_Alph0(ByVal n As Double, ByVal p As Double) As Double
        Dim xx(2), mm As Double
        Dim mi, mxx As Integer
        xx(0) = 0.0#
        xx(1) = Math.PI
        If Cal_er(n, p, xx(0)) > 0 Then
            mi = 0 '   符号が正／ゼロの時
        Else
            mi = 1 '   符号が負の時
        End If

        mm = (xx(0) + xx(1)) / 2.0#
        ' Ends when the interval is under 1e-6 and the last tested midpoint had the sign found at
        ' 0.
        Do Until (Math.Abs(mm - xx(0)) < 0.000001) And (mxx = mi)
            If Cal_er(n, p, mm) > 0 Then
                mxx = 0 '   符号が正／ゼロの時
            Else
                mxx = 1 '   符号が負の時
            End If
            If mxx = mi Then
                xx(0) = mm
            Else
                xx(1) = mm
            End If
            mm = (xx(0) + xx(1)) / 2.0#
        Loop
        mm = Math.Round(mm, 6)
        If (Cal_er(n, p, mm) > 0) Then

            mxx = 0 '   符号が正／ゼロの時
        Else
            mxx = 1 '   符号が負の時
        End If
        Do While mxx <> mi
            mm = mm - 0.000001
            If (Cal_er(n, p, mm) > 0) Then

                mxx = 0 '   符号が正／ゼロの時
            Else
                mxx = 1 '   符号が負の時
            End If

        Loop

        Cal_Alph0 = mm
    End Function
    ''' <summary>
    ''' Eccentricity ratio as a function of neutral angle; at α = 0 it is 0.5 for any n and p, since
    ''' sin 0 = 0 and both terms reduce to π(1 + np).
    ''' </summary>
    Private Function Cal_er( _
                    ByVal n As Double, _
                    ByVal p As Double, _
                    ByVal alh As Double _
                    )
        Cal_er = 0.5 * (Math.Sin(alh) * Math.Cos(alh) + Math.PI * (1.0# + n * p) - alh) / _
                       (Math.Sin(alh) + (Math.PI * (1.0# + n * p) - alh) * Math.Cos(alh))
    End Function

    '------------------------------------------------------------
    Public Sub Cal_Hky_CGenk()
        Dim kn As Integer
        ' Members with sw_Hky = 1 get the size sweep and then the shear ratio, which reads Rp set
        ' by the sweep.
        For kn = 0 To HkyKhn.kui_n - 1
            If KuiHky(kn).sw_Hky = 1 Then
                Cal_CKuiHky_Genk(kn)
                Cal_CKuiHky_Std_Genk(kn)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Limit-state size sweep: each bar size sets Ass, cover c, spacing cs and diameter fai, then
    ''' runs the moment and crack width checks on every pattern. It stops at the first size where no
    ''' ratio exceeds 1; otherwise TKK and results stay at the last size tried.
    ''' </summary>
    Public Sub Cal_CKuiHky_Genk(ByVal kn As Integer)
        Dim i, ptn, ktmp As Integer
        Dim min_k, max_k As Integer
        Dim tmp As Double()


        If KuiHky(kn).Sw_C_kei = 0 Then
            min_k = 0
            max_k = 9
        Else
            min_k = KuiHky(kn).TKK
            max_k = KuiHky(kn).TKK
        End If

        Call Cal_CkuiHky_Shgn(kn)
        '-----------------------------------------------------
        ReDim tmp(KuiHky(kn).TK_Num - 1)
        For i = 0 To tmp.Length - 1
            tmp(i) = Math.Cos(2.0# * Math.PI / (KuiHky(kn).TK_Num) * i) * KuiHky(kn).Rt + KuiHky(kn).Rc
        Next

        KuiHky(kn).k1 = 1.0#
        ' fcd(1) = 10 gives 15 / 30 + 0.7 = 1.2; k1, k2 and k3 are set once, outside the size
        ' loop.
        KuiHky(kn).k2 = Math.Round((15.0# / (HkyKhn.fcd(1) + 20)) + 0.7, 2)
        KuiHky(kn).k3 = 1.0#

        For i = min_k To max_k Step 1
            ktmp = 0
            KuiHky(kn).TKK = i
            KuiHky(kn).Ass = d_kei(i) * d_kei(i) / 4.0# / 1000000.0# * Math.PI * KuiHky(kn).TK_Num 'M^2

            ' Yk_Kbr minus half the nominal size, in mm: Yk_Kbr = 100 with D25 gives 87.5.
            KuiHky(kn).c = KuiHky(kn).Yk_Kbr - i_kei(i) / 2.0#		'[mm]
            ' Bar spacing in mm on the circle of radius Rt: Rt = 0.5 with 20 bars gives π × 1000 /
            ' 20 = 157.1.
            KuiHky(kn).cs = 2.0# * Math.PI * KuiHky(kn).Rt / KuiHky(kn).TK_Num * 1000.0#
            KuiHky(kn).cs = Math.Round(KuiHky(kn).cs, 1)
            KuiHky(kn).fai = i_kei(i)	'mm

            KuiHky(kn).Pww = KuiHky(kn).Ass / KuiHky(kn).Acs

            For ptn = 0 To HkyKhn.n_ptn - 1
                ' Both checks write this size's giMdMud and giWWlim before the ratios below read
                ' them.
                Call Cal_CKuiHky_Genk_eg(kn, ptn)
                Call Cal_CKuiHky_Genk_sg(kn, ptn)
                If KuiHky(kn).Hky(ptn).Gnk.giMdMud > 1.0# Then ktmp = 1   ' （例）D16-2-D22
                If KuiHky(kn).Hky(ptn).Gnk.giWWlim > 1.0# Then ktmp = 1

            Next ptn

            If ktmp = 0 Then Exit For

        Next i

    End Sub

    ''' <summary>
    ''' Ultimate moment check for member i, pattern j. It bisects the compression depth xmu between
    ''' 0 and Rc until the concrete and bar moments about the eccentricity emu cancel. Nu and Mu
    ''' come from the forces at that depth, and the factored acting moment is compared with Mu /
    ''' Gb_a.
    ''' </summary>
    Public Sub Cal_CKuiHky_Genk_eg(ByVal i As Integer, ByVal j As Integer)
        Dim tmp As Integer
        '-----------------------------------------------
        '   鉄筋による圧縮側縁部のひずみをもとめる
        '-----------------------------------------------

        tmp = KuiHky(i).Hky(j).jsw

        Dim dK1, dK2, dsum As Double
        Dim Mu0, Mu1 As Double
        Dim emu, xmu, rc, rp, rt As Double
        Dim bc, fyd, ass, eys, ecy As Double
        Dim eg1, eg2 As Double
        eg1 = 0
        eg2 = KuiHky(i).Rc
        ' First-index strengths scaled by 1000; the yield strain ecy is fyd over the modulus 2e8
        ' that RbAr also receives.
        bc = HkyKhn.fcd(0) * 1000.0#	'bt-5’
        fyd = HkyKhn.fyd(0) * 1000.0#	'bt-5’
        ass = KuiHky(i).Ass
        eys = fyd / 200000000.0#
        ecy = eys
        rc = KuiHky(i).Rc
        rp = KuiHky(i).Rp
        rt = KuiHky(i).Rt

        ' Pure bending (no axial force) leaves emu at 0, so the moments are taken about the centre.
        If KuiHky(i).Hky(j).vd_eg <> 0 Then emu = Math.Abs(KuiHky(i).Hky(j).md_eg / KuiHky(i).Hky(j).vd_eg)

        Do Until Math.Abs(eg1 - eg2) < 0.0000001
            '-----------------------------------------------
            '   bt-5に関する関数を計算
            '-----------------------------------------------
            xmu = (eg1 + eg2) / 2.0#
            ' CoNc returns concrete force Mu0 and its moment dK1 about emu, and RbAr returns bar
            ' force Mu1 and moment dK2, both with strain 0.0035 at the compressed face.
            Call CoNc(100, rc, rp, emu, xmu, 0.85, 0.002, 0.0035, bc, Mu0, dK1)
            Call RbAr(100, rc, rt, emu, xmu, 0.0035, 200000000.0#, ecy, fyd, ass, Mu1, dK2)
            ' For pure bending the depth sought is the one at which the total internal force is
            ' zero.
            dsum = If(KuiHky(i).Hky(j).vd_eg = 0, -(Mu0 + Mu1), dK1 + dK2)

            ' A positive sum raises the lower bound and a negative one lowers the upper bound,
            ' keeping the sign change bracketed; exact zero stops at once.
            If dsum > 0 Then
                eg1 = xmu
            ElseIf dsum < 0 Then
                eg2 = xmu
            Else
                Exit Do
            End If

        Loop

        KuiHky(i).Hky(j).Gnk.xeg = xmu	'
        ' Nu is the total internal force at the balanced depth. Mu then follows as Nu times the
        ' eccentricity emu, or for pure bending as the moment about the centre.
        KuiHky(i).Hky(j).Gnk.Nu = Mu0 + Mu1	'
        KuiHky(i).Hky(j).Gnk.Mu = Math.Abs(KuiHky(i).Hky(j).Gnk.Nu * emu)	'[KN}
        If KuiHky(i).Hky(j).vd_eg = 0 Then KuiHky(i).Hky(j).Gnk.Mu = Math.Abs(dK1 + dK2)
        ' giMdMud = Gi_a(0, jsw) × |md_eg| / (Mu / Gb_a(0, jsw)); above 1 the size fails in
        ' Cal_CKuiHky_Genk.
        KuiHky(i).Hky(j).Gnk.Mud = KuiHky(i).Hky(j).Gnk.Mu / HkyKhn.Gb_a(0, tmp)	'
        KuiHky(i).Hky(j).Gnk.giMdMud = HkyKhn.Gi_a(0, tmp) _
                             * Math.Abs(KuiHky(i).Hky(j).md_eg) _
                             / KuiHky(i).Hky(j).Gnk.Mud	'
    End Sub
    '-----------------------------------------------
    '   bt-5 円形断面（コンクリートの圧縮域）の計算
    '       コンクリート要素の中心座標
    '       等分割数 Nb
    '
    '   bt-4
    '       x < Ecy : f = Xk1*fcd*x/Ecy*(2-x/Ecy)
    '       x >= Ecy: f = Xk1*fcd
    '-----------------------------------------------
    Public Sub CoNc( _
        ByVal Nb As Double, _
        ByVal R As Double, _
        ByVal R0 As Double, _
        ByVal e As Double, _
        ByVal Xb As Double, _
        ByVal Xk1 As Double, _
        ByVal Ecy As Double, _
        ByVal Ecu As Double, _
        ByVal Fcd As Double, _
        ByRef Sum1 As Double, _
        ByRef Sum2 As Double)

        ' D #932 用の引数追加版 CoNc()
        ' Nb	コンクリート要素数
        ' R	断面半径
        ' R0	内空断面半径
        ' e	偏心距離
        ' Xb	中立軸位置
        ' Xk1	強度の低減係数
        ' Ecy	コンクリートの降伏限界ひずみ
        ' Ecu	コンクリートの終局限界ひずみ
        ' Fcd	コンクリートの設計強度

        Dim i As Integer
        Dim dx, rr, r02, Xca, x, f, mp As Double

        ' The loop runs 100 strips of width Xb / Nb, and Cal_CKuiHky_Genk_eg passes Nb = 100, so
        ' they span the full depth Xb. Xca is a strip centre from the section centre, with the
        ' face at R and the neutral axis at R - Xb; strain grows linearly from 0 there to Ecu at
        ' the face.
        dx = Xb / Nb				'125O
        rr = R * R					'10OO
        r02 = R0 * R0
        Sum1 = 0.0#
        Sum2 = 0.0#
        For i = 1 To 100
            '-----------------------------------------------
            '   コンクリート要素中心座標を算出
            '-----------------------------------------------
            Xca = R - Xb + (i - 0.5) * dx	'124O
            x = Ecu / Xb * (Xca - R + Xb)	'127O
            '-----------------------------------------------
            '   コンクリート要素の応力度を算出
            '-----------------------------------------------
            If x = 0.0# Or x < Ecy Then
                ' The parabola reaches Xk1 Fcd exactly at Ecy and stays flat beyond; x = Ecy / 2
                ' gives 0.75 Xk1 Fcd.
                f = Xk1 * Fcd * x / Ecy * (2.0# - x / Ecy)

            Else
                f = Xk1 * Fcd
            End If
            '--------------------------------------------------------
            'D #932 見直し
            If Math.Abs(Xca) <= R0 Then '内空と重なる部分のコンクリートは無視する
                ' Strip area: chord width 2√(R² - Xca²) times dx, less the chord of radius R0
                ' where the strip crosses the hollow.
                mp = 2.0# * (Math.Sqrt(rr - Xca * Xca) - Math.Sqrt(r02 - Xca * Xca)) * dx
            Else
                mp = 2.0# * Math.Sqrt(rr - Xca * Xca) * dx
            End If
            '--------------------------------------------------------
            Sum1 = Sum1 + f * mp
            ' Sum1 is the concrete force and Sum2 its moment about the point e from the centre.
            Sum2 = Sum2 + f * (Xca - e) * mp
        Next


    End Sub
    ''' <summary>
    ''' Splits Ass into Ns equal bars on a circle of radius Rs at angles (i - 0.5) × 2π / Ns and
    ''' sums their forces and moments about e. The loop runs 100 bars, so Ns = 100 spreads the whole
    ''' area. Strain follows the neutral axis used by CoNc.
    ''' </summary>
    Public Sub RbAr( _
        ByVal Ns As Double, _
        ByVal R As Double, _
        ByVal Rs As Double, _
        ByVal e As Double, _
        ByVal Xb As Double, _
        ByVal Ecu As Double, _
        ByVal Es As Double, _
        ByVal Ey As Double, _
        ByVal Fyd As Double, _
        ByVal Ass As Double, _
        ByRef Sum1 As Double, _
        ByRef Sum2 As Double)

        Dim i As Integer
        Dim dfcta, ast, ecu_Xb, fir, eps, Cals_Fs, Cals_Xbi As Double

        ast = Ass / Ns
        dfcta = 2 * Math.PI / Ns
        ecu_Xb = Ecu / Xb

        Sum1 = 0.0#
        Sum2 = 0.0#

        For i = 1 To 100
            fir = (i - 0.5) * dfcta
            eps = ecu_Xb * (Rs * Math.Sin(fir) - R + Xb)
            ' Elastic-plastic steel: with Ey = 0.0017 and Es = 2e8, strain 0.001 gives 2e5, and
            ' any strain at or below -0.0017 gives -Fyd.
            If (eps <= -Ey) Then
                Cals_Fs = -Fyd
            ElseIf (eps <= Ey) Then
                Cals_Fs = Es * eps
            Else
                Cals_Fs = Fyd
            End If
            Cals_Xbi = Rs * Math.Sin(fir)
            Sum1 = Sum1 + Cals_Fs * ast
            Sum2 = Sum2 + Cals_Fs * (Cals_Xbi - e) * ast
        Next i

    End Sub
    ''' <summary>
    ''' Bar stress under the _sg loads, then crack width against its limit. The outer bisection on
    ''' bt52, the slope of a linear stress profile, runs between 0 and 100000 until its relative
    ''' change is under 1e-4. For each bt52 the inner bisection finds the depth xmu in 0 to 2 Rc
    ''' where the moment Md about emu is zero, and the outer one matches force dlt1 to |vd_sg|.
    ''' </summary>
    Public Sub Cal_CKuiHky_Genk_sg(ByVal i As Integer, ByVal j As Integer)

        Dim fcd, ast As Double
        Dim bt5, bt51, bt52, tmp, Sngs, Wlim, Wrk, dlt1, dfx As Double
        '--------------------------------------------------------------------------------------------
        '   D13 D16 など鉄筋径を示す　[0:D13 1:D16 2:D19	3:D22 4:D25	5:D29 6:D32 7:D35 8:D38 9:D41]
        '--------------------------------------------------------------------------------------------

        '--------------------------------------------------------------------------------------------
        '   コンクリート設計基準強度 : HkyKhn.fcd(1)  単位の換算 => fcd
        '--------------------------------------------------------------------------------------------

        fcd = HkyKhn.fcd(1) * 1000.0#	'bt-5’

        '-----------------------------------------------------------------------------
        ' 鉄筋の全断面積 (bt-8)
        '-----------------------------------------------------------------------------

        ast = KuiHky(i).Ass

        Dim dK1, dK2 As Double

        Dim M0, M1, Md, dsum As Double
        Dim emu, xmu, rc, rp, rt As Double
        Dim eg1, sfx As Double
        rc = KuiHky(i).Rc
        rp = KuiHky(i).Rp
        rt = KuiHky(i).Rt

        ' Pure bending (no axial force) leaves emu at 0, so the moments are taken about the centre.
        If KuiHky(i).Hky(j).vd_sg <> 0 Then emu = Math.Abs(KuiHky(i).Hky(j).md_sg / KuiHky(i).Hky(j).vd_sg)

        bt5 = 100000.0#
        bt51 = 0.0#
        bt52 = (bt5 + bt51) / 2.0#

        ' tmp = 2e8 / Ess weights the bar terms; M0 and M1 treat the bars as a thin ring of area
        ' ast and radius rt whose force is bt52 (xmu - rc) and whose moment adds 0.5 rt².
        tmp = 200000000.0# / KuiHky(i).Ess

        Do Until Math.Abs((bt5 - bt51) / bt52) < 0.0001
            '-----------------------------------------------
            '   RC50に関する関数を計算
            '-----------------------------------------------

            eg1 = 0.0#
            sfx = KuiHky(i).Rc * 2.0#
            Do Until Math.Abs(eg1 - sfx) < 0.0000001

                xmu = (eg1 + sfx) / 2.0#
                ' Twelve arguments select the second CoNc, with bt52 as the slope Eo.
                Call CoNc(100, rc, rp, emu, xmu, 0.85, bt52, 0.002, 0.0035, fcd, dK1, dK2)
                M0 = tmp * ast * bt52 * (xmu - rc)
                M1 = tmp * ast * bt52 * (0.5 * rt * rt + (rc - xmu) * emu)
                Md = dK2 + M1
                dlt1 = dK1 + M0
                ' For pure bending the depth sought is the one at which the total internal force is
                ' zero.
                dsum = If(KuiHky(i).Hky(j).vd_sg = 0, -dlt1, Md)
                If dsum > 0 Then
                    eg1 = xmu
                ElseIf dsum < 0 Then
                    sfx = xmu
                Else
                    Exit Do
                End If
            Loop
            dfx = dlt1 - Math.Abs(KuiHky(i).Hky(j).vd_sg)
            ' For pure bending bt52 is kept whose moment about the centre matches |md_sg|.
            If KuiHky(i).Hky(j).vd_sg = 0 Then dfx = Md - Math.Abs(KuiHky(i).Hky(j).md_sg)

            ' Too much force lowers the upper bound bt5 and too little raises bt51.
            If dfx > 0 Then
                bt5 = bt52
            ElseIf dfx < 0 Then
                bt51 = bt52
            Else
                Exit Do
            End If

            bt52 = (bt5 + bt51) / 2.0#
        Loop


        ' Stress at the bar farthest from the compressed face: tmp times the slope times its
        ' distance rt + rc - xmu from the neutral axis, then scaled by 0.001.
        Sngs = tmp * bt52 * (rt + rc - xmu)
        Sngs = Sngs * 0.001


        KuiHky(i).Hky(j).Gnk.Sgse = Sngs	'[KN}

        Dim k1, k2, k3, c, cs, fai As Double

        k1 = KuiHky(i).k1
        k2 = KuiHky(i).k2
        k3 = KuiHky(i).k3
        c = KuiHky(i).c
        cs = KuiHky(i).cs
        fai = KuiHky(i).fai
        Const beta_u As Double = 1.1

        ' With k = 1, 1.2, 1, c = 87.5, cs = 157.1 and fai = 25: 1.32 × (350 + 92.47) = 584.1
        ' times the strain term.
        Wrk = (beta_u * k1 * k2 * k3) * (4 * c + 0.7 * (cs - fai)) * (Sngs / 200000.0# + HkyKhn.Epsf)

        ' Limit is Wlim × c to 0.001; giWWlim above 1 fails the size.
        Wlim = Math.Round(HkyKhn.Wlim * c, 3)

        '------------------------------------------------
        '   ひび割れ幅の照査
        '------------------------------------------------
        KuiHky(i).Hky(j).Gnk.xsg = xmu
        KuiHky(i).Hky(j).Gnk.w = Wrk
        KuiHky(i).Hky(j).Gnk.wlim = Wlim
        KuiHky(i).Hky(j).Gnk.giWWlim = Wrk / Wlim

    End Sub

    ''' <summary>
    ''' Linear counterpart of the CoNc above: each strip's value is Eo times its distance from the
    ''' neutral axis, with no parabola or cap, so Sum1 and Sum2 are an elastic force and moment
    ''' about e; the strips and hollow are handled as in the other overload.
    ''' </summary>
    Public Sub CoNc( _
         ByVal Nb As Double, _
        ByVal R As Double, _
        ByVal R0 As Double, _
        ByVal e As Double, _
        ByVal Xb As Double, _
        ByVal Xk1 As Double, _
        ByVal Eo As Double, _
        ByVal Ecy As Double, _
        ByVal Ecu As Double, _
        ByVal Fcd As Double, _
        ByRef Sum1 As Double, _
        ByRef Sum2 As Double)

        Dim i As Integer
        Dim dx, rr, r02, Xca, x, tkr As Double

        dx = Xb / Nb				'125O
        rr = R * R					'10OO
        r02 = R0 * R0

        Sum1 = 0.0#
        Sum2 = 0.0#
        For i = 1 To 100
            '-----------------------------------------------
            '   コンクリート要素中心座標を算出
            '-----------------------------------------------
            Xca = R - Xb + (i - 0.5) * dx	'124O
            x = Eo * (Xca - R + Xb)	'127O
            '-----------------------------------------------
            '   コンクリート要素の応力度を算出
            '-----------------------------------------------

            '------------------------------------------------------
            'D #932 見直し
            If Math.Abs(Xca) <= R0 Then 'コンクリート要素と内空が重なるとき、
                tkr = 2.0# * (Math.Sqrt(rr - Xca * Xca) - Math.Sqrt(r02 - Xca * Xca)) '内空部分は無視する
            Else
                tkr = 2.0# * Math.Sqrt(rr - Xca * Xca)
            End If
            '------------------------------------------------------
            Sum1 = Sum1 + x * (tkr * dx)
            Sum2 = Sum2 + x * (Xca - e) * (tkr * dx)

        Next

    End Sub

    ''' <summary>
    ''' Same demand as the allowable path, times Ga_s and over Qyd: Ga_s = 1, V = 100, M = 50, Rp =
    ''' 0.5 and Qyd = 162.2 give 300 / 162.2 = 1.85.
    ''' </summary>
    Public Sub Cal_CKuiHky_Std_Genk(ByVal kn As Integer)
        Dim i, ptn As Integer

        KuiHky(kn).Set_Std_Kyd_Gnk()

        For ptn = 0 To HkyKhn.n_ptn - 1
            For i = 0 To 1
                KuiHky(kn).Hky(ptn).Gnk.Num_std(i) = _
                    HkyKhn.Ga_s * (Math.Abs(KuiHky(kn).Hky(ptn).vd_std(i)) _
                    + 2.0# * Math.Abs(KuiHky(kn).Hky(ptn).md_std(i)) _
                    / KuiHky(kn).Rp) _
                   / KuiHky(kn).Qyd

            Next
        Next ptn

    End Sub


    ''' <summary>
    ''' Evaluates one given size index p, 0 to 9, without the sweep. It skips Cal_CkuiHky_Shgn, so
    ''' Rc, Rt, Acs and Aks must already hold this member's values.
    ''' </summary>
    Public Sub Cal_CKuiHky_Kyoy( _
        ByVal kn As Integer, _
        ByVal p As Integer)
        Dim i As Integer
        Dim yd As Double

        Dim fcd As Double
        Dim tmpr As Double

        fcd = 15.0#

        KuiHky(kn).TKK = p
        KuiHky(kn).Ass = d_kei(p) * d_kei(p) / 4.0# / 1000000.0# * Math.PI * KuiHky(kn).TK_Num 'M^2
        KuiHky(kn).Pww = KuiHky(kn).Ass / KuiHky(kn).Acs

        yd = KuiHky(kn).Pww
        KuiHky(kn).AlpMgn = Cal_Alph0(fcd, yd)

        tmpr = KuiHky(kn).AlpMgn

        KuiHky(kn).Mrc = Cal_Mrc(KuiHky(kn).Rt, KuiHky(kn).Rc, KuiHky(kn).Atsu, fcd, Math.Round(yd, 6), Math.Round(tmpr, 3), HkyKhn.Sgca * 1000.0#)
        KuiHky(kn).Mrs = Cal_Mrs(KuiHky(kn).Rt, KuiHky(kn).Rc, KuiHky(kn).Atsu, fcd, Math.Round(yd, 6), Math.Round(tmpr, 3), HkyKhn.Sgsa * 1000.0#)

        If KuiHky(kn).Mrc < KuiHky(kn).Mrs Then
            KuiHky(kn).Mrr = KuiHky(kn).Mrc
        Else
            KuiHky(kn).Mrr = KuiHky(kn).Mrs
        End If

        For i = 0 To HkyKhn.n_ptn - 1
            KuiHky(kn).Hky(i).Kyy.Sgcl = HkyKhn.Sgca _
                                         * (1.0# - 4.0# * KuiHky(kn).Aks / (KuiHky(kn).dKei + 2.0# * KuiHky(kn).Atsu) ^ 2)


            ' No limit is tested here; the stresses and the angle are only stored.
            If KuiHky(kn).Hky(i).vd_eg > 0 Then
                KuiHky(kn).Hky(i).Kyy.csw = 0
                KuiHky(kn).Hky(i).Kyy.ee = Math.Round(KuiHky(kn).Hky(i).md_eg / KuiHky(kn).Hky(i).vd_eg, 8)
                KuiHky(kn).Hky(i).Kyy.er = KuiHky(kn).Hky(i).Kyy.ee / KuiHky(kn).Rt
                Dim Sgc As Double = KuiHky(kn).Hky(i).Kyy.er

                KuiHky(kn).Hky(i).Kyy.Alph = Cal_AlphT(fcd, yd, tmpr, Sgc)
                Dim Alpha As Double = KuiHky(kn).Hky(i).Kyy.Alph
                KuiHky(kn).Hky(i).Kyy.Sgm = (KuiHky(kn).Hky(i).vd_eg / KuiHky(kn).Acs _
                                          * (Math.PI * (1.0# + Math.Cos(Alpha))) / _
                                          (Math.Sin(Alpha) + (Math.PI * (1.0# + fcd * yd) - Alpha) * Math.Cos(Alpha))) _
                                          / 1000.0#
                KuiHky(kn).Hky(i).Kyy.Sgc = ((KuiHky(kn).Rc / KuiHky(kn).Rt + Math.Cos(Alpha)) _
                                          / (1.0# + Math.Cos(Alpha))) * KuiHky(kn).Hky(i).Kyy.Sgm
                KuiHky(kn).Hky(i).Kyy.Sgs = ((1.0# - Math.Cos(Alpha)) / (1.0# + Math.Cos(Alpha))) * KuiHky(kn).Hky(i).Kyy.Sgm * fcd
                KuiHky(kn).Hky(i).Kyy.Sgc = Math.Abs(KuiHky(kn).Hky(i).Kyy.Sgc)
                KuiHky(kn).Hky(i).Kyy.Sgs = Math.Abs(KuiHky(kn).Hky(i).Kyy.Sgs)

            Else
                KuiHky(kn).Hky(i).Kyy.csw = 1
                KuiHky(kn).Hky(i).Kyy.ee = 0
                KuiHky(kn).Hky(i).Kyy.er = 0
                KuiHky(kn).Hky(i).Kyy.Sgm = 0
                KuiHky(kn).Hky(i).Kyy.Sgc = 0
                KuiHky(kn).Hky(i).Kyy.Sgs = 0
                KuiHky(kn).Hky(i).Kyy.Alph = KuiHky(kn).AlpMgn

            End If
        Next
    End Sub


    ''' <summary>
    ''' Single-size limit-state check; it needs Cal_CkuiHky_Shgn and k1, k2, k3 already set for this
    ''' member, since it sets neither.
    ''' </summary>
    Public Sub Cal_CKuiHky_Genk( _
         ByVal kn As Integer, _
         ByVal p As Integer)
        Dim i As Integer


        KuiHky(kn).TKK = p
        KuiHky(kn).Ass = d_kei(p) * d_kei(p) / 4.0# / 1000000.0# * Math.PI * KuiHky(kn).TK_Num 'M^2

        KuiHky(kn).c = KuiHky(kn).Yk_Kbr - i_kei(p) / 2.0#		'[mm]

        KuiHky(kn).cs = 2.0# * Math.PI * KuiHky(kn).Rt / KuiHky(kn).TK_Num * 1000.0#
        KuiHky(kn).cs = Math.Round(KuiHky(kn).cs, 1)

        KuiHky(kn).fai = i_kei(p)	'mm
        KuiHky(kn).Pww = KuiHky(kn).Ass / KuiHky(kn).Acs


        For i = 0 To HkyKhn.n_ptn - 1
            Call Cal_CKuiHky_Genk_eg(kn, i)
            Call Cal_CKuiHky_Genk_sg(kn, i)
        Next
    End Sub

End Module
