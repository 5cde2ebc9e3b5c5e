' 外部計算エンジン wkbcal.exe の代わり（スタンドイン）。本物の計算エンジンではない。
' 作業フォルダ（ELTENIA_PATH）で起動され、プログラムが書いた ELTENIA_WIN.CAL（.ws4 と同じ書式）と
' TGH_FLG / TGH_CAL_FLG を読み、プログラムが読む結果ファイルを書く。値は入力から簡単な式で求める：
'   杭はチャンの方法（杭頭固定、突出長 h = 上部工下端－地盤高）、波力は p = 10.1・H をカーテン版に、
'   地震力は kh・W、軸力は門形ラーメン（柱の中点で反曲）として転倒モーメントを杭に配分する。
' 書くもの：WKB_FLG（0 成功 / 1 失敗）、失敗時 kui_elm・kui_kjpw、成功時 CW_KEKKA.DAT・CW_K_HNI.DAT・
'   CW_RST_KT.DAT・kui_fsk、カーテン版があれば cwall_kg.sik、コンクリート被覆の杭があれば HKY_KG.SIK。
'   固有周期の算定（ELTENIA_WIN.CAL 5 行目の Cal_sw = 1）では DrtKH.dat だけを書く。
Imports System.Globalization
Imports System.Text

Module Program
    ReadOnly SJIS As Encoding = Encoding.GetEncoding("Shift-JIS")
    Const Es As Double = 200000000.0#   ' 鋼材のヤング係数 (kN/m2)
    Dim L() As String

    ' ---- 設計データ（ELTENIA_WIN.CAL から）
    Dim bsw, ssw, Kei_sw, sw_Cwl, Cal_sw, k_n, swa, kyit As Integer
    Dim lv(4), wtl(3), hd(3), ksu(2) As Double
    Dim Ksw(3), sw2(3) As Integer
    Dim wnm As String
    Dim sw_snd As Integer, khData As Double
    Dim jbkW, tcw, gmc0, gmc1 As Double   ' 上部工重量 (kN/m)、カーテン版の厚さ、単位体積重量（空中・水中）
    Dim Tr_sw, ccl, sw_TK, TK0, TK1 As Integer
    Dim pit(1), kab(1), kkd(1) As Double
    Dim knk, Xb0, kyh(1) As Double, nre_sw As Integer
    Dim fyk, fuk, Ga_s, Gb_s, Gc_s, Std_Kyd As Double
    Dim Gmc(2), Gms(2), Gba(3), Gbb(3), Gia(3) As Double
    Dim GNmWl As Double, GNmH(), GNmN() As Double
    Dim GNs() As Double          ' sw_eg0,1 sw_sg0,1 sw_hg0,1,2 / EpF Wlim TKsg mdK2 W_C / Gcb Be Ge Cb_C Cbr_Ck / SW x4 / Gcl Gsp / Clim C0 Dk D0 Kk_a
    Dim sw5, nen As Integer, fskC As Double
    ' 杭（k = 0..k_n-1）
    Dim tp(), sb(), sc(), sg(), sd(), ta(), xk(), teig(), HH(), BB(), T1(), T2(), sHk() As Double
    Dim Hky(), TKN(), TKi(), swCK() As Integer
    Dim HyU(), HyD(), Ess(), AtC(), YkKb(), Stj(), Sth(), ystT() As Double
    Dim TKDan(,), TKHon(,) As Integer, TbUp(,), TbDw(,) As Double
    Dim soil As List(Of Double())()   ' 行：hh c0 kk fsw Ksw nn kh

    ' ---- 計算結果（杭ごと）
    Dim EI(), Ar(), Zs(), Dm(), Beta(), hF(), Le(), Kp(), Wp(), Rf(), Rp(), Rnf(), tEff() As Double

    Function Main() As Integer
        W("WKB_FLG", "1")
        Try
            L = File.ReadAllLines("ELTENIA_WIN.CAL", SJIS)
            ReadDesign()
            If Cal_sw = 1 Then
                Del("DrtKH.dat")
                If Not CheckInput() Then Return 0
                WriteDrtKH()
            ElseIf FlagFile("TGH_FLG") = 1 AndAlso ssw = 2 AndAlso GNs(6) = 2 Then
                ' 継手溶接部の疲労：波群 4 行ごとの予備計算。諸元の誤りだけを調べる。
                Dim i0 As Integer = (FlagFile("TGH_CAL_FLG") - 1) * 4
                For i As Integer = i0 To Math.Min(i0 + 3, GNmH.Length - 1)
                    If GNmH(i) <= 0 OrElse GNmN(i) <= 0 Then W("kui_kjpw", "1") : Return 0
                Next
            Else
                For Each f In {"CW_KEKKA.DAT", "CW_K_HNI.DAT", "CW_RST_KT.DAT", "cwall_kg.sik", "HKY_KG.SIK", "kui_fsk"}
                    Del(f)
                Next
                If Not CheckInput() Then Return 0
                If Not Calc() Then Return 0
            End If
            W("WKB_FLG", "0")
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
        End Try
        Return 0
    End Function

#Region "入力"
    Function V(i As Integer, col As Integer, w As Integer) As Double
        If i < 0 OrElse i >= L.Length Then Return 0
        Return Val(Mid(L(i), col, w))
    End Function
    Function Find(mark As String, Optional part As Boolean = False) As Integer
        For i As Integer = 4 To L.Length - 1
            If If(part, L(i).Contains(mark), L(i).TrimEnd() = mark) Then Return i
        Next
        Throw New InvalidDataException("ELTENIA_WIN.CAL に " & mark & " がありません")
    End Function
    Function Nz(x As Double, d As Double) As Double
        Return If(x > 0, x, d)
    End Function

    Sub ReadDesign()
        Dim i, j, k, p As Integer
        bsw = V(4, 1, 8) : ssw = V(4, 9, 8) : Kei_sw = V(4, 17, 8) : sw_Cwl = V(4, 25, 8) : Cal_sw = V(4, 33, 8)
        k_n = V(5, 1, 8) : swa = V(7, 1, 8)
        p = Find("$形状")
        For i = 0 To 4 : lv(i) = V(p + 1 + i, 1, 8) : Next
        p = Find("$潮位")
        For i = 0 To 3 : wtl(i) = V(p + 1 + i, 1, 8) : Next
        wnm = L(Find("$任意潮位名称") + 1).Trim()
        p = Find("$H.H.W.L , H.W.L , L.W.L , 任意潮位")
        For i = 0 To 3
            Ksw(i) = V(p + 1, 1 + i * 8, 8)
            hd(i) = V(p + 3, 1 + i * 8, 8)
            sw2(i) = V(p + If(swa = 3, 7, 8), 1 + i * 8, 8)
        Next
        p = Find("$設計震度")
        sw_snd = V(p + 1, 1, 8) : khData = V(p + 1, 33, 8)
        For i = 0 To 2 : ksu(i) = V(p + 1, 9 + i * 8, 8) : Next
        ' 杭の腐食（後半 k_n 組、前半は補強材）：最大の腐食速度 × (耐用年数 － 電気防食率 × 有効年数)
        p = Find("$腐食速度") + 1
        Dim rate As Double = 0
        For i = 0 To 2 * k_n - 1
            Dim np As Integer = V(p, 1, 8)
            For j = 1 To If(i >= k_n, np, 0) : rate = Math.Max(rate, V(p + j, 11, 10)) : Next
            p += np + 1
        Next
        nen = V(p + 2, 1, 8)
        fskC = rate * Math.Max(0, nen - V(p, 1, 8) * Math.Min(V(p + 1, 1, 8), nen))
        ' 上部工：断面積（靴ひも公式）× 単位体積重量
        p = Find("$上部工")
        Dim n As Integer = V(p + 1, 1, 8), a As Double = 0
        For i = 0 To n - 1
            j = (i + 1) Mod n
            a += V(p + 2 + i, 1, 8) * V(p + 2 + j, 9, 8) - V(p + 2 + j, 1, 8) * V(p + 2 + i, 9, 8)
        Next
        jbkW = Math.Abs(a) / 2 * V(Find("$上部工単位体積重量") + 1, 1, 8)
        ' カーテン版
        p = Find("$カーテン版")
        ' 断面で見た厚さ：a（タイプ 3）、a + b（1, 2, 4）、a + b + c（5）。模式図（Dsp_Msk.vb）と同じ
        Dim ctp As Integer = V(p + 1, 1, 8)
        Tr_sw = V(p + 1, 25, 8) : tcw = Nz(V(p + 2, 1, 8) + If(ctp <> 3, V(p + 3, 1, 8), 0) + If(ctp = 5, V(p + 4, 1, 8), 0), 0.5)
        gmc0 = V(p + 9, 1, 8) : gmc1 = V(p + 9, 9, 8)
        For i = 0 To 1
            pit(i) = Nz(V(p + 10, 1 + i * 16, 8), 125) : kab(i) = Nz(V(p + 10, 9 + i * 16, 8), 100)
            kkd(i) = Nz(V(p + 11, 1 + i * 10, 10), 24)
        Next
        ccl = V(p + 10, 33, 8)
        sw_TK = V(p + 11, 21, 10) : TK0 = V(p + 11, 31, 10) : TK1 = V(p + 11, 41, 10)
        ' 杭
        p = Find("$鋼管杭・矢板・Ｈ鋼寸法")
        knk = V(p + 1, 1, 8) : kyh(0) = V(p + 6, 9, 8) : kyh(1) = V(p + 6, 17, 8)
        nre_sw = V(p + 7, 1, 8) : Xb0 = Nz(V(p + 7, 17, 8), 3) : Std_Kyd = Nz(V(p + 7, 33, 8), 235)
        ReDim tp(k_n - 1), sb(k_n - 1), sc(k_n - 1), sg(k_n - 1), sd(k_n - 1), ta(k_n - 1), xk(k_n - 1), teig(k_n - 1)
        ReDim HH(k_n - 1), BB(k_n - 1), T1(k_n - 1), T2(k_n - 1), sHk(k_n - 1)
        ReDim Hky(k_n - 1), TKN(k_n - 1), TKi(k_n - 1), swCK(k_n - 1), HyU(k_n - 1), HyD(k_n - 1), Ess(k_n - 1)
        ReDim AtC(k_n - 1), YkKb(k_n - 1), Stj(k_n - 1), Sth(k_n - 1), ystT(k_n - 1), TKDan(k_n - 1, 1), TKHon(k_n - 1, 1), TbUp(k_n - 1, 1), TbDw(k_n - 1, 1)
        p += 8
        For k = 0 To k_n - 1
            teig(k) = Nz(V(p, 1, 8), 100) : tp(k) = V(p + 1, 1, 8)
            xk(k) = V(p + 2, 1, 8) + If(k > 0, xk(k - 1), 0)
            sb(k) = V(p + 3, 1, 8) : sc(k) = V(p + 4, 1, 8) : sg(k) = V(p + 5, 1, 8) : sd(k) = V(p + 6, 1, 8) : ta(k) = V(p + 9, 1, 8)
            HH(k) = V(p + 23, 1, 8) : BB(k) = V(p + 24, 1, 8) : T1(k) = V(p + 25, 1, 8) : T2(k) = V(p + 26, 1, 8) : sHk(k) = V(p + 27, 1, 8)
            p += 30 + CInt(V(p + 29, 1, 8))
            Hky(k) = V(p, 1, 8) : HyU(k) = V(p, 9, 11) : HyD(k) = V(p, 20, 11)
            Ess(k) = V(p + 1, 1, 11) : AtC(k) = V(p + 3, 1, 11) : TKN(k) = V(p + 4, 1, 11) : TKi(k) = V(p + 4, 12, 11)
            YkKb(k) = V(p + 5, 1, 11) : Stj(k) = V(p + 6, 1, 11) : Sth(k) = V(p + 7, 1, 11) : swCK(k) = V(p + 8, 1, 11)
            ystT(k) = Nz(V(p + 13, 1, 11), 1)
            p += 14
        Next
        For k = 0 To k_n - 1
            For j = 0 To 1
                TKDan(k, j) = V(p, 1, 11) : TKHon(k, j) = V(p + 1, 1, 11) : TbUp(k, j) = V(p + 2, 1, 11) : TbDw(k, j) = V(p + 3, 1, 11)
                p += 7
            Next
        Next
        ' 土質（杭ごと）
        p = Find("$ 土質常数") + 2
        ReDim soil(k_n - 1)
        For k = 0 To k_n - 1
            n = V(p, 1, 8)
            soil(k) = New List(Of Double())
            For i = 1 To n
                Dim r As Integer = p + 2 + i
                soil(k).Add({V(r, 1, 10), V(r, 11, 10), V(r, 21, 10), V(r, 31, 4), V(r, 35, 4), V(r, 39, 8), V(r, 47, 16)})
            Next
            p += 3 + n
        Next
        ' 部分係数・材料
        p = Find("$波圧の部分係数", True)
        Ga_s = Nz(V(p, 1, 8), 1) : Gb_s = Nz(V(p, 9, 8), 1.3) : Gc_s = Nz(V(p, 17, 8), 1)
        For i = 0 To 2 : Gmc(i) = Nz(V(p + 1, 1 + i * 8, 8), 1.3) : Gms(i) = Nz(V(p + 2, 1 + i * 8, 8), 1) : Next
        For i = 0 To 3
            Gba(i) = Nz(V(p + 8, 1 + i * 8, 8), 1.1) : Gbb(i) = Nz(V(p + 9, 1 + i * 8, 8), 1.3) : Gia(i) = Nz(V(p + 10, 1 + i * 8, 8), 1)
        Next
        p = Find("$カーテン版の鉄筋の特性値", True)
        fyk = Nz(V(p, 1, 8), 345) : fuk = Nz(V(p, 9, 8), 490)
        GNmWl = V(p + 1, 1, 8)
        n = V(p + 2, 1, 8)
        ReDim GNmH(n - 1), GNmN(n - 1)
        For i = 0 To n - 1 : GNmH(i) = V(p + 3 + i, 1, 8) : GNmN(i) = V(p + 3 + i, 59, 16) : Next
        sw5 = V(Find("$ ひび割れの計算方法") + 1, 1, 10)
        p = Find("$ 限界状態の検討")
        Dim g As New List(Of Double)
        For i = 0 To 6 : g.Add(V(p + 1, 1 + i * 10, 10)) : Next
        For i = 0 To 4 : g.Add(V(p + 2, 1 + i * 11, 11)) : Next
        For i = 0 To 4 : g.Add(V(p + 3, 1 + i * 8, 8)) : Next
        For i = 4 To 7 : g.Add(V(p + i, 1, 8)) : Next
        For i = 0 To 1 : g.Add(V(p + 8, 1 + i * 10, 10)) : Next
        For i = 0 To 4 : g.Add(V(p + 9, 1 + i * 10, 10)) : Next
        GNs = g.ToArray()
        ' 鋼矢板モード（ELTENIA_SW(5)）はプログラムが ELTENIA_WIN.kyt4 の 1 行目に書く
        If File.Exists("ELTENIA_WIN.kyt4") Then kyit = Val(Mid(File.ReadAllLines("ELTENIA_WIN.kyt4", SJIS)(0), 1, 8))
    End Sub

    Function HasCwl() As Boolean
        Return bsw = 0 AndAlso sw_Cwl = 0
    End Function
    Function FlagFile(f As String) As Integer
        If Not File.Exists(f) Then Return 0
        Return Val(File.ReadAllText(f))
    End Function
#End Region

#Region "杭の諸元と入力の誤り"
    ' 杭ごとの断面・地盤ばね・支持力を求める。誤りがあれば kui_elm / kui_kjpw を書いて False。
    Function CheckInput() As Boolean
        ReDim EI(k_n - 1), Ar(k_n - 1), Zs(k_n - 1), Dm(k_n - 1), Beta(k_n - 1), hF(k_n - 1), Le(k_n - 1), Kp(k_n - 1)
        ReDim Wp(k_n - 1), Rf(k_n - 1), Rp(k_n - 1), Rnf(k_n - 1), tEff(k_n - 1)
        For k As Integer = 0 To k_n - 1
            Dim cs As Double = Math.Cos(sd(k) * Math.PI / 180)
            hF(k) = lv(1) - lv(4)
            Le(k) = (sb(k) - sc(k)) * cs - hF(k)
            If hF(k) <= 0 OrElse Le(k) <= 0 Then Return ElmError(k, 1, 0, 0)
            Dim I As Double
            If Kei_sw = 0 Then
                Dim D As Double = sg(k), t As Double = ta(k) - fskC, d2 As Double = sg(k) - 2 * (ta(k) - fskC)
                tEff(k) = t
                I = Math.PI * (D ^ 4 - d2 ^ 4) / 64 : Ar(k) = Math.PI * (D * D - d2 * d2) / 4 : Zs(k) = 2 * I / D : Dm(k) = D / 1000
                If t <= 0 OrElse 2 * t >= D Then Return ElmError(k, 0, 1, 0)
            Else
                Dim h As Double = HH(k), b As Double = BB(k), tw As Double = T1(k) - 2 * fskC, tf As Double = T2(k) - 2 * fskC
                tEff(k) = Math.Min(tw, tf)
                If tw <= 0 OrElse tf <= 0 Then Return ElmError(k, 0, 1, 0)
                If sHk(k) <> 0 Then I = (2 * tf * b ^ 3 + (h - 2 * tf) * tw ^ 3) / 12 : Zs(k) = 2 * I / b Else I = (b * h ^ 3 - (b - tw) * (h - 2 * tf) ^ 3) / 12 : Zs(k) = 2 * I / h
                Ar(k) = 2 * b * tf + (h - 2 * tf) * tw : Dm(k) = b / 1000
            End If
            If Hky(k) = 1 AndAlso (AtC(k) <= 0 OrElse TKN(k) <= 0 OrElse HyU(k) <= HyD(k)) Then Return ElmError(k, 0, 0, 1)
            EI(k) = Es * I * 0.000000000001
            ' 地盤：海底面の層の kh、杭先端の N 値、周面摩擦（負の周面摩擦の層は別に集計）
            Dim kh As Double = 0, Ntip As Double = 0, tip As Double = lv(4) - Le(k)
            Dim U As Double = If(Kei_sw = 0, Math.PI * Dm(k), 2 * (HH(k) + BB(k)) / 1000)
            Dim Ap As Double = If(Kei_sw = 0, Math.PI * Dm(k) ^ 2 / 4, HH(k) * BB(k) / 1000000.0#)
            Dim rows = soil(k)
            For j As Integer = 0 To rows.Count - 1
                Dim r = rows(j)
                Dim top As Double = Math.Min(r(0), lv(4)), bot As Double = Math.Max(If(j < rows.Count - 1, rows(j + 1)(0), tip), tip)
                If kh = 0 OrElse r(0) >= lv(4) Then kh = KhOf(r, Dm(k))
                If r(0) > tip Then Ntip = r(5)
                ' 周面摩擦 f = c0（粘性土）または 2N、上限 100 kN/m2。fsw 1,2,3：支持力に考慮、2,5：負の周面摩擦
                If top > bot Then
                    Dim f As Double = Math.Min(If(r(1) > 0, r(1), 2 * r(5)), 100) * U * (top - bot)
                    If r(3) >= 1 AndAlso r(3) <= 3 Then Rf(k) += f
                    If r(3) = 2 OrElse r(3) = 5 Then Rnf(k) += f
                End If
            Next
            Rp(k) = 300 * Math.Min(Ntip, 40) * Ap
            Beta(k) = (Nz(kh, 15000) * Dm(k) / (4 * EI(k))) ^ 0.25
            Kp(k) = 12 * EI(k) * Beta(k) ^ 3 / ((1 + Beta(k) * hF(k)) ^ 3 + 2)
            Wp(k) = 78.5 * Ar(k) * 0.000001 * (sb(k) - sc(k))
        Next
        Return True
    End Function

    ' 水平地盤反力係数 kh (kN/m3)：Ksw 1 直接入力、4 N 値・5 E0 から道路橋示方書の式、7 相関式、他は 1500 N
    Function KhOf(r As Double(), D As Double) As Double
        Dim c As Double = (D / 0.3) ^ -0.75 / 0.3
        Select Case CInt(r(4))
            Case 1 : Return r(6)
            Case 4 : Return 2800 * r(5) * c
            Case 5 : Return r(6) * c
            Case 7 : Return 3910 * r(5) ^ 0.733
            Case Else : Return 1500 * Math.Max(r(5), 1)
        End Select
    End Function

    Function ElmError(k As Integer, s0 As Integer, s1 As Integer, s2 As Integer) As Boolean
        W("kui_elm", k & vbCrLf & s0 & vbCrLf & s1 & vbCrLf & s2)
        Return False
    End Function
#End Region

#Region "荷重ケースと断面力"
    ' 荷重ケース：Set_Hko_WPow（FILE_IO.CalFiles.vb）と同じ順。
    Structure LCase
        Dim ST, HGsw, YTsw As Integer
        Dim F, zF As Double       ' 水平力 (kN/m、港内向き正) と作用高さ
        Dim H(), M(), N(), sig(), allow(), heni(), R(), Ra() As Double
    End Structure
    Dim Cs As New List(Of LCase)

    Function TideName(st As Integer) As String
        Return {"H.H.W.L", "H.W.L", "L.W.L", wnm}(st)
    End Function
    Function Kh() As Double
        Return If(ssw <> 2 AndAlso sw_snd = 1, ksu(0) * ksu(1) * ksu(2), khData)
    End Function
    ' 波圧 p = 10.1 H をカーテン版下端（なければ地盤）から min(天端, 潮位 + 1.5H) まで。
    Function WaveForce(wl As Double, H As Double, ByRef zF As Double) As Double
        Dim zb As Double = If(HasCwl(), lv(2), lv(4)), zt As Double = Math.Min(lv(0), wl + 1.5 * H)
        zF = (zt + zb) / 2
        Return If(zt > zb, 10.1 * H * (zt - zb), 0)
    End Function
    Function Weight(st As Integer) As Double
        If Not HasCwl() Then Return jbkW
        Dim wet As Double = Math.Max(0, Math.Min(wtl(st), lv(1)) - lv(2))
        Return jbkW + tcw * (gmc0 * (lv(1) - lv(2) - wet) + gmc1 * wet)
    End Function

    Sub MakeCases()
        Dim st, y As Integer
        Cs.Clear()
        For st = 0 To 3
            If {1, 2, 5, 6}.Contains(Ksw(st)) Then
                For y = 1 To If(sw2(st) <> 2, 0, 1) Step -1
                    Dim c As New LCase With {.ST = st, .HGsw = 0, .YTsw = y}
                    c.F = WaveForce(wtl(st), hd(st), c.zF) * If(ssw = 2, Ga_s, 1) * If(y = 1, 1, -0.5)
                    Cs.Add(c)
                Next
            End If
        Next
        Dim quake As Boolean = (ssw <> 2 AndAlso sw_snd = 1 AndAlso ksu(0) <> 0 AndAlso ksu(1) <> 0 AndAlso ksu(2) <> 0) OrElse (sw_snd = 0 AndAlso khData <> 0) OrElse (ssw = 2 AndAlso khData <> 0)
        For st = 0 To 3
            If quake AndAlso (Ksw(st) = 2 OrElse Ksw(st) = 6) Then
                For y = 1 To 0 Step -1
                    Cs.Add(New LCase With {.ST = st, .HGsw = 1, .YTsw = y, .F = Kh() * Weight(st) * If(y = 1, 1, -1), .zF = (lv(0) + lv(1)) / 2})
                Next
            End If
        Next
    End Sub

    ' 杭の断面力：水平力は杭の水平ばね Kp の比で分配、軸力は柱中点まわりの転倒モーメントを杭位置で分配。
    Sub Forces(ByRef c As LCase)
        Dim Ksum As Double = Kp.Sum(), xm As Double = xk.Average(), sxx As Double = xk.Sum(Function(x) (x - xm) ^ 2)
        Dim Fk As Double = c.F * knk, Mot As Double = Fk * (c.zF - lv(1) + hF(0) / 2)
        ReDim c.H(k_n - 1), c.M(k_n - 1), c.N(k_n - 1), c.sig(k_n - 1), c.allow(k_n - 1), c.heni(k_n - 1), c.R(k_n - 1), c.Ra(k_n - 1)
        For k As Integer = 0 To k_n - 1
            Dim b As Double = Beta(k), q As Double = If(c.HGsw = 1, 1.5, 1)
            c.H(k) = Fk * Kp(k) / Ksum
            c.M(k) = Math.Abs(c.H(k)) * (1 + b * hF(k)) / (2 * b)
            c.N(k) = Weight(c.ST) * knk / k_n + If(sxx > 0, Mot * (xk(k) - xm) / sxx, 0)
            c.sig(k) = Math.Abs(c.N(k)) * 1000 / Ar(k) + c.M(k) * 1000000.0# / Zs(k)
            c.allow(k) = If(ssw = 2, {235, 315, 355, 450}(Math.Max(0, Math.Min(3, tp(k) - 1))) / Gms(0), {140, 185, 210, 255}(Math.Max(0, Math.Min(3, tp(k) - 1))) * q) * teig(k) / 100
            c.heni(k) = Math.Abs(c.H(k)) / Kp(k) * 100
            ' 支持力：押込み（安全率 3 / 地震時 2）、引抜き（周面摩擦のみ、6 / 3）
            c.R(k) = If(c.N(k) + Wp(k) >= 0, c.N(k) + Wp(k), c.N(k))
            c.Ra(k) = If(c.R(k) >= 0, (Rp(k) + Rf(k)) / (3 / q), Rf(k) / (6 / q) + Wp(k))
        Next
    End Sub
#End Region

#Region "結果ファイル"
    Function S(x As Double, Optional f As String = "0.000") As String
        Return x.ToString(f, CultureInfo.InvariantCulture)
    End Function
    Function Tok(t As String) As String
        Return If(t.Trim() = "", "-", t.Trim().Replace(" "c, "_"c))
    End Function
    Sub W(f As String, text As String)
        File.WriteAllText(f, text & vbCrLf, SJIS)
    End Sub
    Sub Del(f As String)
        If File.Exists(f) Then File.Delete(f)
    End Sub

    ' 波の作用するケースがない、または波力が 0 のケースがあれば kui_kjpw を書いて False。
    Function Calc() As Boolean
        MakeCases()
        If Cs.Count = 0 OrElse Cs.Any(Function(c) c.HGsw = 0 AndAlso c.F = 0) Then W("kui_kjpw", "1") : Return False
        For i As Integer = 0 To Cs.Count - 1
            Dim c = Cs(i) : Forces(c) : Cs(i) = c
        Next
        Dim kek As New StringBuilder, hni As New StringBuilder
        kek.AppendLine(Cs.Count & " " & k_n & " 0 0 0 0 0 " & nre_sw & " 0")
        hni.AppendLine("HNI")
        For i As Integer = 0 To Cs.Count - 1
            Dim c = Cs(i)
            Dim khi As Double = kyh(c.HGsw)   ' 上部工の許容変位量 (cm)、0 は照査なし
            kek.AppendLine("CASE " & (i + 1)).AppendLine(TideName(c.ST)).AppendLine(S(wtl(c.ST)) & " " & c.HGsw & " " & c.YTsw)
            For k As Integer = 0 To k_n - 1
                kek.AppendLine(If(c.N(k) < 0, "1 ", "0 ") & S(c.sig(k)) & " " & S(c.allow(k)) & " " & S(c.sig(k)) & " " & S(c.allow(k)))
            Next
            kek.AppendLine(S(khi)) : hni.AppendLine(S(khi))
            For k As Integer = 0 To k_n - 1
                kek.AppendLine(S(c.heni(k))) : hni.AppendLine(S(c.heni(k)))
            Next
            For k As Integer = 0 To k_n - 1
                kek.AppendLine(If(c.R(k) >= 0, "0 ", "1 ") & S(c.Ra(k)) & " " & S(Math.Abs(c.R(k))))
            Next
        Next
        ' 負の周面摩擦（その層があれば）：常時の軸力 Ra と 1/1.2・Rpk－Rnf、杭体 fy・A/1.2－Rnf
        kek.AppendLine("REBAR")
        Dim wave = Cs.Where(Function(c) c.HGsw = 0).ToList()
        For k As Integer = 0 To k_n - 1
            Dim kk As Integer = k
            Dim gv = wave.OrderByDescending(Function(c) c.N(kk)).First()
            Dim ra As Double = gv.N(k) + Wp(k), u0 As Double = (Rp(k) + Rf(k)) / 1.2 - Rnf(k)
            Dim u1 As Double = {235, 315, 355, 450}(Math.Max(0, Math.Min(3, tp(k) - 1))) * Ar(k) / 1000 / 1.2 - Rnf(k)
            Dim fs As Integer = If(Rnf(k) > 0, 1, 0)
            kek.AppendLine(If(fs = 1, Tok(TideName(gv.ST)), "-") & " 0 " & gv.YTsw & " " & fs)
            If ssw = 2 Then
                kek.AppendLine(S((ra + Rnf(k)) / Math.Max((Rp(k) + Rf(k)) / 1.2, 0.001)) & " " & S((ra + Rnf(k)) / Math.Max(u1 + Rnf(k), 0.001)))
            Else
                kek.AppendLine(S(Rnf(k)) & " " & S(Rp(k) + Rf(k)) & " " & S(ra)).AppendLine("0 0 0 0 0").AppendLine(S(u0) & " " & S(u1))
            End If
        Next
        ' 根入れ長：L ≧ βL の必要値 Xb／β
        kek.AppendLine("EMBED")
        For k As Integer = 0 To k_n - 1
            kek.AppendLine(S(Le(k)) & " " & S(Xb0) & " " & S(Xb0 / Beta(k)) & " 0 " & S(Beta(k) * Le(k)))
        Next
        For k As Integer = 0 To k_n - 1
            kek.AppendLine(S(Fatigue(k)))
        Next
        kek.Append(kyit)
        W("CW_KEKKA.DAT", kek.ToString())
        W("CW_K_HNI.DAT", hni.ToString().TrimEnd())
        WritePileHead()
        If k_n <= 3 Then W("kui_fsk", String.Join(vbCrLf, tEff.Select(Function(t) If(t <= 5, "1", "0"))))
        If kyit = 0 AndAlso HasCwl() Then WriteCwl()
        If kyit = 0 AndAlso Hky.Contains(1) Then WriteHky()
        Return True
    End Function

    ' 継手溶接部の疲労（限界状態・疲労の照査をする時）：マイナー則、波群の各波高の杭頭応力振幅 × 1.5、強度 50 N/mm2 × 溶接低減率
    Function Fatigue(k As Integer) As Double
        If ssw <> 2 OrElse GNs(6) <> 2 Then Return 0
        Dim d As Double = 0, zF As Double
        For i As Integer = 0 To GNmH.Length - 1
            Dim H As Double = WaveForce(GNmWl, GNmH(i), zF) * knk * Kp(k) / Kp.Sum()
            Dim ds As Double = 1.5 * H * (1 + Beta(k) * hF(k)) / (2 * Beta(k)) * 1000000.0# / Zs(k)
            d += GNmN(i) * (ds / (50 * ystT(k))) ^ 3 / 2000000.0#
        Next
        Return d
    End Function

    ' 杭頭部（上部工への埋込み）：垂直支圧・押抜きせん断、埋込長（軸力・モーメント）、水平支圧・水平押抜きせん断。
    ' 許容値 σca = 0.3 f'ck、τa = f'ck/60（地震時 1.5 倍）、必要埋込長 la = N/(π D τa)、lb = √(6M/(σca D))
    Sub WritePileHead()
        Dim sb2 As New StringBuilder, gk As Integer = If(ssw = 2, 2, 0)
        Dim r(Cs.Count - 1, k_n - 1)() As Double
        For i As Integer = 0 To Cs.Count - 1
            Dim c = Cs(i), q As Double = If(c.HGsw = 1, 1.5, 1)
            For k As Integer = 0 To k_n - 1
                Dim D As Double = If(Kei_sw = 0, sg(k), BB(k)), e As Double = sc(k) * 1000
                Dim hc As Double = Math.Max((lv(0) - lv(1)) * 1000 - e, 100), N As Double = Math.Abs(c.N(k)) * 1000
                Dim sca As Double = 0.3 * kkd(0) * q, ta As Double = kkd(0) / 60 * q
                Dim sv As Double = N / (Math.PI * D * D / 4), tv As Double = N / (Math.PI * (D + hc) * hc), tvt As Double = N / (Math.PI * (D + e) * e)
                Dim sh As Double = Math.Abs(c.H(k)) * 1000 / (D * e) + 6 * c.M(k) * 1000000.0# / (D * e * e)
                Dim th As Double = Math.Abs(c.H(k)) * 1000 / ((D + 2 * e) * e)
                Dim la As Double = N / (Math.PI * D * ta) / 1000, lb As Double = Math.Sqrt(6 * c.M(k) * 1000000.0# / (sca * D)) / 1000
                r(i, k) = {If(c.N(k) >= 0, 1, 0), sv, sh, sca, tv, tvt, th, ta, la, lb, sc(k)}
            Next
        Next
        If gk = 0 Then
            sb2.AppendLine(Cs.Count & " 0 0 0")
            For i As Integer = 0 To Cs.Count - 1
                sb2.AppendLine(Tok(TideName(Cs(i).ST)) & " " & S(wtl(Cs(i).ST)) & " " & Cs(i).HGsw & " " & Cs(i).YTsw)
                For k As Integer = 0 To k_n - 1
                    Dim x = r(i, k)
                    sb2.AppendLine("1 1 1 1").AppendLine(x(0) & " 0").AppendLine(S(x(1)) & " " & S(x(2)) & " " & S(x(3)))
                    sb2.AppendLine(S(x(4)) & " " & S(x(5)) & " " & S(x(6)) & " " & S(x(7)) & " " & S(x(7))).AppendLine(S(x(8)) & " " & S(x(9)) & " " & S(x(10)))
                Next
            Next
        Else
            ' 限界状態：波圧作用時とレベル1地震動の 2 組、各組で最も厳しいケースの比
            Dim grp = {0, 1}.Where(Function(g) Cs.Any(Function(c) c.HGsw = g)).ToList()
            sb2.AppendLine(grp.Count & " 0 2 0")
            For Each g In grp
                For k As Integer = 0 To k_n - 1
                    Dim ks As Integer = k
                    Dim idx = Enumerable.Range(0, Cs.Count).Where(Function(i) Cs(i).HGsw = g)
                    Dim mx = Function(f As Func(Of Double(), Double)) idx.Max(Function(i) f(r(i, ks)))
                    sb2.AppendLine("1 1 1 1 0")
                    sb2.AppendLine(S(Gia(0) * mx(Function(x) If(x(0) = 1, x(4), x(5)) / x(7))))
                    sb2.AppendLine(S(mx(Function(x) x(8) / x(10)))).AppendLine(S(mx(Function(x) x(9) / x(10))))
                    sb2.AppendLine(S(Gia(0) * mx(Function(x) x(6) / x(7))))
                Next
            Next
        End If
        W("CW_RST_KT.DAT", sb2.ToString().TrimEnd())
    End Sub
#End Region

#Region "カーテン版 (cwall_kg.sik)"
    ' 波圧 p を受けて杭間（縦断間隔 knk）に渡る連続版：支点 M = p l^2/10、支間 M = p l^2/14、S = p l/2（幅 1 m 当たり）
    Sub WriteCwl()
        Dim gk As Integer = If(ssw = 2, 2, 0), o As New StringBuilder
        Dim pw As Double = Cs.Where(Function(c) c.HGsw = 0).Max(Function(c) 10.1 * hd(c.ST)) * If(ssw = 2, Ga_s, 1)
        Dim pq As Double = If(Cs.Any(Function(c) c.HGsw = 1), Kh() * gmc0 * tcw, 0)
        Dim l As Double = knk, nm = If(ccl = 0, {"カーテン版"}, {"海側", "陸側"}), dv = {10.0, 14.0}
        Dim fck As Double = kkd(1)
        o.AppendLine("0 " & gk & " " & ccl & " " & sw_TK & " " & TK0 & " " & TK1 & " " & nen & " 0")
        If gk = 0 Then
            o.AppendLine("カーテン版（許容応力度法）")
            For m As Integer = 0 To ccl
                Dim Md As Double = pw * l * l / dv(m)
                o.AppendLine(nm(m) & " " & S(tcw) & " " & m & " 2 1.000 " & S(l) & " " & S(pw * l * l / 10) & " " & S(pw * l * l / 14) & " " & S(Md) & " " & S(pw * l / 2) & " 0")
                o.AppendLine(S(tcw * 1000) & " " & S(tcw * 1000 - kab(m)) & " " & S(pit(m)))
                o.AppendLine(S(fck / 3) & " " & If(fyk >= 345, "180", "160") & " " & S(fck / 60))
            Next
        Else
            Dim swc As Integer = If(pq > 0, 1, 0), k2 As Double = 15 / (fck / Gmc(0) + 20) + 0.7
            o.AppendLine("カーテン版（限界状態設計法）").AppendLine(CStr(1 + swc))
            For m As Integer = 0 To ccl
                Dim dw As Double = pw * l * l / dv(m), dq As Double = pq * l * l / dv(m)
                o.AppendLine(nm(m)).AppendLine("0 0 " & swc & " " & S(lv(1) - lv(2))).AppendLine(S(kab(m) / 10) & " 0 0 0")
                o.AppendLine(S(tcw * 100) & " " & S(l) & " 0 " & S(Kh()))
                o.AppendLine("1 1 1 " & S(Gia(0)) & " " & S(Gia(1)) & " " & S(Gia(2)))
                o.AppendLine(S(Gba(0)) & " " & S(Gba(1)) & " " & S(Gba(2)) & " " & S(Gbb(0)) & " " & S(Gbb(1)) & " " & S(Gbb(2)))
                o.AppendLine(S(fck) & " " & S(fck / Gmc(0)) & " " & S(fck / Gmc(1)) & " " & S(Gmc(0)) & " " & S(Gmc(1)) & " " & S(0.2 * (fck / Gmc(0)) ^ (1 / 3)) & " " & S(0.2 * (fck / Gmc(1)) ^ (1 / 3)))
                o.AppendLine(S(fyk) & " " & S(fyk / Gms(0)) & " " & S(fyk / Gms(1)) & " " & S(Gms(0)) & " " & S(Gms(1)))
                o.AppendLine(S(pw) & " " & S(pq) & " " & S(pw / Ga_s))
                o.AppendLine(S(dw) & " " & S(dq) & " " & S(dw / Ga_s) & " 0 0 0 0 0 0")
                o.AppendLine(S(pw * l / 2) & " " & S(pq * l / 2) & " " & S(pw * l / 4) & " 0 0 0 0 0 0")
                o.AppendLine("100 " & S(kab(m) / 10) & " 0 0 " & S(pit(m))).AppendLine("25 200 1 " & S(k2) & " 1")
            Next
            ' 吊り上げ時（自重 w = γ t、支間 knk の単純ばり）
            Dim w0 As Double = gmc0 * tcw
            o.AppendLine(Tr_sw & " 0").AppendLine("0 0 0 0 0 0 0 0").AppendLine("0 0 0 0").AppendLine("0 0 0 0 0 0").AppendLine("0 0")
            o.AppendLine(S(w0) & " " & S(w0 * l * l / 8) & " " & S(w0 * l / 2)).AppendLine("0 0 0")
            For m As Integer = 0 To 1 : o.AppendLine("0 0 0 0").AppendLine("0 0 0 0") : Next
            o.AppendLine(If(sw5 = 1, "1 ", "0 ") & String.Join(" ", {GNs(0), GNs(1), GNs(2), GNs(3), 1, GNs(4), GNs(5), GNs(6)}.Select(Function(x) CInt(x))))
            o.AppendLine(String.Join(" ", GNs.Skip(7).Take(5).Select(Function(x) S(x, "0.0000000"))))
            o.AppendLine(S(GNs(12)) & " " & S(GNs(13)) & " " & S(GNs(15)) & " " & S(GNs(16)))
            o.AppendLine(String.Join(" ", GNs.Skip(17).Take(4).Select(Function(x) CInt(x)))).AppendLine(S(GNs(21)) & " " & S(GNs(22)))
            o.AppendLine(String.Join(" ", GNs.Skip(23).Take(5).Select(Function(x) S(x))))
            ' 疲労：波群の各波（波高 H、回数 n）の山・谷のモーメントとせん断力
            For m As Integer = 0 To ccl
                o.AppendLine(S(fck) & " " & S(Gmc(2)) & " " & S(fck / Gmc(2)) & " " & S(fuk) & " " & S(Gms(2)) & " " & S(fuk / Gms(2)))
                o.AppendLine(S(Gia(3)) & " " & S(Gba(3)) & " " & S(Gbb(3))).AppendLine(CStr(GNmH.Length))
                For i As Integer = 0 To GNmH.Length - 1
                    Dim p As Double = 10.1 * GNmH(i)
                    o.AppendLine(S(GNmH(i)) & " " & S(GNmN(i), "0") & " 0 " & S(p * l * l / dv(m)) & " " & S(p * l / 2) & " 0 " & S(-0.5 * p * l * l / dv(m)) & " " & S(-0.5 * p * l / 2))
                Next
            Next
        End If
        W("cwall_kg.sik", o.ToString().TrimEnd())
    End Sub
#End Region

#Region "杭の補強（HKY_KG.SIK）"
    ' 補強区間上端・下端の断面力：門形の柱として杭頭 M から突出長の中点で 0 になる直線分布
    Function MAt(c As LCase, k As Integer, z As Double) As Double
        Return c.M(k) * (1 - 2 * (lv(1) - z) / hF(k))
    End Function
    Sub WriteHky()
        Dim o As New StringBuilder, gk As Integer = If(ssw = 2, 2, 0), fck As Double = kkd(0)
        o.AppendLine("0 " & gk & " " & Cs.Count)
        o.AppendLine(S(fck / 60) & " " & S(fck / 3) & " " & If(fyk >= 345, "180", "160") & " " & S(fyk) & " " & S(fck) & " " & S(Std_Kyd))
        For i As Integer = 0 To 2
            o.AppendLine(S(Gmc(i)) & " " & S(Gms(i)))
            For j As Integer = 0 To 1
                Dim g As Integer = If(i = 0, j, i + 1)
                o.AppendLine(S(Gba(g)) & " " & S(Gbb(g)) & " " & S(Gia(g)))
            Next
        Next
        o.AppendLine(String.Join(" ", {GNs(17), GNs(19), GNs(18), GNs(20)}.Select(Function(x) CInt(x))))
        o.AppendLine(S(GNs(11)) & " " & S(GNs(10)) & " " & S(GNs(9)) & " " & S(GNs(8), "0.0000000") & " " & S(GNs(7), "0.0000000"))
        o.AppendLine(S(GNs(13)) & " " & S(GNs(12)) & " " & S(GNs(21)) & " " & S(GNs(14)) & " " & S(GNs(22)))
        o.AppendLine(S(GNs(23)) & " " & S(GNs(24)) & " " & S(GNs(26)) & " " & S(GNs(25)) & " " & S(GNs(27)))
        o.AppendLine(S(GNs(15)) & " " & S(GNs(16)) & " " & S(Ga_s) & " " & S(Gb_s) & " " & S(Gc_s))
        o.AppendLine(CStr(k_n))
        For k As Integer = 0 To k_n - 1
            o.AppendLine(If(Hky(k) = 1, "1", "0"))
            If Hky(k) <> 1 Then Continue For
            o.AppendLine(S(Dm(k), "0.0000") & " " & S(tEff(k) / 1000, "0.0000"))
            o.AppendLine(S(AtC(k) / 1000, "0.0000") & " " & S(HyU(k)) & " " & S(HyD(k)) & " " & S(Nz(Ess(k), 28) * 1000000.0#, "0") & " " & swCK(k))
            o.AppendLine(TKN(k) & " " & TKi(k) & " " & S(YkKb(k)) & " " & S(Stj(k)) & " " & S(Sth(k)))
            For j As Integer = 0 To 1
                o.AppendLine(TKDan(k, j) & " " & TKHon(k, j) & " " & TKDan(k, j) * TKHon(k, j) & " " & S(TbUp(k, j)) & " " & S(TbDw(k, j)))
            Next
            For Each c In Cs
                Dim mu As Double = MAt(c, k, HyU(k)), md As Double = MAt(c, k, HyD(k)), h As Double = Math.Abs(c.H(k))
                o.AppendLine(c.HGsw & " 0 0 " & Tok(TideName(c.ST)))
                o.AppendLine(S(Math.Max(Math.Abs(mu), Math.Abs(md))) & " " & S(h) & " " & S(c.N(k)))
                o.AppendLine(S(mu) & " " & S(h) & " " & S(c.N(k))).AppendLine(S(md) & " " & S(h) & " " & S(c.N(k)))
                o.AppendLine(S(Math.Max(Math.Abs(mu), Math.Abs(md)) / Ga_s) & " " & S(h / Ga_s) & " " & S(c.N(k)))
            Next
        Next
        W("HKY_KG.SIK", o.ToString().TrimEnd())
    End Sub
#End Region

#Region "固有周期 (DrtKH.dat)"
    ' 重量 W（上部工＋カーテン版、潮位より下は水中重量）に等しい水平力 jsnH で杭の水平ばね Σ Kp が
    ' 変位 δ = W/K、固有周期 T = 2π√(W/(g K))。地震時を検討する潮位ごとに、2 列以上なら港外・港内の 2 ケース。
    Sub WriteDrtKH()
        Dim o As New StringBuilder, n As Integer = 0, Ksum As Double = Kp.Sum()
        Dim q As Boolean = Ksw.Contains(2) OrElse Ksw.Contains(6)   ' 地震時を検討する潮位がなければ波圧時の潮位で
        For st As Integer = 0 To 3
            If Not If(q, {2, 6}, {1, 5}).Contains(Ksw(st)) Then Continue For
            For y As Integer = 1 To If(k_n = 1, 1, 0) Step -1
                Dim Wt As Double = Weight(st) * knk
                o.AppendLine(S(Wt / Ksum, "0.00000000").PadLeft(15) & S(Wt).PadLeft(15) & "," & Tok(TideName(st)) & ",0,0," & y)
                o.AppendLine(S(Ksum).PadLeft(15) & S(Wt).PadLeft(15) & S(2 * Math.PI * Math.Sqrt(Wt / (9.80665 * Ksum))).PadLeft(15))
                n += 1
            Next
        Next
        W("DrtKH.dat", n.ToString().PadLeft(10) & vbCrLf & o.ToString().TrimEnd())
    End Sub
#End Region
End Module
