Imports System.Runtime.InteropServices

Module Include
    ''' <summary>
    ''' Assigning one Eltenia_data to another copies only the array references, so both would edit the
    ''' same arrays. For an independent copy, call Init on the target and then Copy.
    ''' </summary>
    Public Eltenia As Eltenia_data
    Public CWs As Eltenia_data
    Public PrEltenia() As Eltenia_data
    Public g_VerCheckFlag As Boolean
    ''-------------------------------------------------
    Public Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Long, ByVal lpExitCode As Long) As Long
    Public Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Long, ByVal bInheritHandle As Long, ByVal dwProcessId As Long) As Long
    ''' <summary>
    ''' Access right value 0x400, passed as dwDesiredAccess to OpenProcess.
    ''' </summary>
    Public Const PROCESS_QUERY_INFORMATION As Integer = &H400
    ''------------------------------------------------
    Public ELTENIA_PATH As String
    Public ELTENIA_FTitle As String
    Public ELTENIA_FPATH As String
    Public ELTENIA_SPath As String
    Public ELTENIA_STTLE As String
    Public ELTENIA_BPATH As String
    Public ELTENIA_BTitle As String

    '-------------------------------------------------
    Public Const MAXPRSTKUINUM As Integer = 3
    ''' <summary>
    ''' Used as the highest index. slct_Zai and chkFlg get 5 entries, 0 to 4.
    ''' </summary>
    Public Const MAXPRSTZAIKOKNNUM As Integer = 4
    Public Const MAXPRSTZAIYITNUM As Integer = 2
    ''' <summary>
    ''' Used as the highest index, not as a count. ReDim x(MAXPRSTKEINUM) gives 41 entries, 0 to 40.
    ''' </summary>
    Public Const MAXPRSTKEINUM = 40  'PRST計算で取り扱う杭径の数（最大）
    ''' <summary>
    ''' Used as a count. gpw is sized MAXPRSTATSUNUM - 1, so it has 20 rows, 0 to 19.
    ''' </summary>
    Public Const MAXPRSTATSUNUM = 20   'PRST計算で取り扱う杭の板厚の数（最大）
    ''-------------------------------------------------
    Public rmdMsgSw As Integer = True  '「再度この操作を表示しない」チェック
    Public DATA_VER As Integer

    Public SelPtnB As Integer '--- 1:Ａ断面  2:Ｂ断面  3:Ａ +同時計算(P4用)
    Public N_pixel As Single
    Public Kui_Index As Integer
    Public MD_TXT_SEL_FLG As Boolean
    Public sw_CK_Jtn As Integer
    Public ELTENIA_SW(9) As Integer
    Public QstFlg As Integer = 0   '<計算前>「確認」メッセージ T/F
    Public SAVEDATA As Boolean = False
    Public PRSTRSLTFLG As Integer
    Public c_tp() As Integer '施工条件により（送り上げ式の場合）使用する板厚数（Ａ断面）
    Public c_tp2() As Integer '施工条件により（送り上げ式の場合）使用する板厚数（Ｂ断面）
    Public HKYKUINO As Integer  '再計算時の断面数　　0-->Ａ断面   2-->Ｂ断面
    Public QstMsgMoji As String
    Public F_KUI_J As Boolean
    Public F_MOJI1 As String
    Public F_MOJI2 As String
    '----------------------------------------------
    Public ActivePrstKeiIndex As Integer = -1 ' PRST計算でアクティブな杭径インデックス - 19
    Public EditPrstJbkNoFlg As Integer = 0

    ''' <summary>
    ''' Holds every input block, option block and result block of one design. In a new instance
    ''' every array field is Nothing until Init runs.
    ''' </summary>
    Public Structure Eltenia_data
        Public kjk As kentou_jyouken
        Public fsk As fushoku
        Public Fsk2(,) As Fushoku_New
        Public snd As shindo
        Public ckd As c_kyoudo
        Public njk As nami_jyoken
        Public jbk As jyobukou
        Public cwl As cwall
        Public kus As kui_sunpou
        Public kuk As kui_sekou
        Public Dos As Doso
        Public jib() As jiban
        Public gai() As gairyoku
        Public cal As Cal_joken
        Public Azk As anzenkeisu
        Public GNm As GK_nami_jk
        Public GNs As GK_nami_jkS
        Public gpw(,) As kt_Kaju_Data
        Public spc As Spc_Data
        Public blg As BlgData
        Public YIT As yaita
        Public Prst As Prst_data '//プレストレストコンクリート杭設計ソフト（変更点の添付）
        Public Hky As Hokyo_data
        Public pD() As DPos_Data
        Public BKS As BKS_Data
        Public BK() As B_Ks_data
        Public KK() As B_Ks
        Public MK() As D_Ks
        Public Sub Init()
            kjk.Init()
            fsk.Init()
            snd.Init()
            ckd.Init()
            njk.Init()
            jbk.Init()
            cwl.Init()
            kus.Init()
            kuk.Init()
            Dos.Init()
            Hky.Init()

            ' ReDim x(n - 1) gives n entries. jib and pD hold 5 each (0 to 4), which matches the 0
            ' To 4 loop in Copy.
            ReDim Me.jib(5 - 1)
            ReDim Me.pD(5 - 1)
            ' pD is indexed with jib's length, so pD must have at least as many entries as jib.
            ' Both get 5 here.
            For i As Integer = 0 To Me.jib.Length - 1
                Me.jib(i).Init()
                Me.pD(i).Init()
            Next
            ' Two entries, 0 and 1, which matches the loop in Copy.
            ReDim Me.gai(1)
            For i As Integer = 0 To 1
                Me.gai(i).Init()
            Next
            cal.Init()
            Azk.Init()
            GNm.Init()
            GNs.Init()
            ' 20 rows by 5 columns. Copy walks the same 0 to MAXPRSTATSUNUM - 1 and 0 to 4 ranges,
            ' so Init and Copy must change together.
            ReDim Me.gpw(Include.MAXPRSTATSUNUM - 1, 4)
            For i As Integer = 0 To Include.MAXPRSTATSUNUM - 1
                For j As Integer = 0 To 4
                    ' kt_Kaju_Data has no Init of its own. Only its Kju part gets arrays; Nms
                    ' stays Nothing.
                    Me.gpw(i, j).Kju.Init()
                Next
            Next
            ' BKS_Data has no Init, so each of its four lists is prepared here directly.
            BKS.KOK.Init()
            BKS.KSO.Init()
            BKS.KSH.Init()
            BKS.KFS.Init()
            ' BK and KK get 3 entries each and MK gets 2, which matches the loops below.
            ReDim Me.BK(2)
            ReDim Me.KK(2)
            ReDim Me.MK(1)
            For i As Integer = 0 To 2
                BK(i).Init()
                Me.KK(i).Init()
            Next
            For i As Integer = 0 To 1
                Me.MK(i).Init()
            Next
            ' Fsk2 is 2 by 5. Copy reads it as Fsk2(j, i) with j from 0 to 1 and i from 0 to 4.
            ReDim Me.Fsk2(1, 4)
            For j As Integer = 0 To 4
                Me.Fsk2(0, j).Init()
                Me.Fsk2(1, j).Init()
            Next
            blg.Init()
            spc.Init()
            YIT.Init()
            Prst.Init()
        End Sub
        ''' <summary>
        ''' This writes into arrays that Me must already own (Fsk2, jib, pD, gai, gpw, BK, KK, MK and the nested
        ''' arrays of Prst), so Me.Init has to run first. Otherwise Me.jib(i) and the others are
        ''' Nothing and indexing them throws. The source must be initialised to at least the same
        ''' sizes.
        ''' </summary>
        Public Sub Copy(ByVal c_Eltenia As Eltenia_data)
            ' kjk is copied first. When Me is the global Eltenia, Prst.Copy at the end then reads the
            ' source's k_n through Eltenia.kjk.k_n. Moving this line below Prst.Copy would change the
            ' number of kAtsu and kZai rows copied.
            kjk.Copy(c_Eltenia.kjk)
            fsk.Copy(c_Eltenia.fsk)
            ' The bound of 4 requires jib, pD and the second dimension of Fsk2 to have at least 5
            ' entries each, as Init sets them.
            For i As Integer = 0 To 4
                For j As Integer = 0 To 1
                    Me.Fsk2(j, i).Copy(c_Eltenia.Fsk2(j, i))
                Next
                Me.jib(i).Copy(c_Eltenia.jib(i))
                Me.pD(i).Copy(c_Eltenia.pD(i))
            Next
            For i As Integer = 0 To 1
                Me.gai(i).Copy(c_Eltenia.gai(i))
            Next
            snd.Copy(c_Eltenia.snd)
            ckd.Copy(c_Eltenia.ckd)
            njk.Copy(c_Eltenia.njk)
            jbk.Copy(c_Eltenia.jbk)
            cwl.Copy(c_Eltenia.cwl)
            ' kui_sunpou and kui_sekou each split their copy into two methods, and each method
            ' copies a different set of fields. Both halves must run to carry over everything that
            ' either method handles.
            kus.Copy_Kui(c_Eltenia.kus)
            kus.Copy_Tob(c_Eltenia.kus)
            kuk.Copy_sko(c_Eltenia.kuk)
            kuk.Copy_Cal(c_Eltenia.kuk)

            Dos.Copy(c_Eltenia.Dos)
            cal.Copy(c_Eltenia.cal)
            Azk.Copy(c_Eltenia.Azk)
            GNm.Copy(c_Eltenia.GNm)
            GNs.Copy(c_Eltenia.GNs)
            For i As Integer = 0 To Include.MAXPRSTATSUNUM - 1
                For j As Integer = 0 To 4
                    Me.gpw(i, j).Copy(c_Eltenia.gpw(i, j))
                Next
            Next
            spc.Copy(c_Eltenia.spc)
            blg.Copy(c_Eltenia.blg)
            Hky.Copy(c_Eltenia.Hky)
            BKS.KOK.Copy(c_Eltenia.BKS.KOK)
            BKS.KSO.Copy(c_Eltenia.BKS.KSO)
            BKS.KSH.Copy(c_Eltenia.BKS.KSH)
            BKS.KFS.Copy(c_Eltenia.BKS.KFS)
            For i As Integer = 0 To 2
                Me.BK(i).Copy(c_Eltenia.BK(i))
                Me.KK(i).Copy(c_Eltenia.KK(i))
            Next
            For i As Integer = 0 To 1
                Me.MK(i).Copy(c_Eltenia.MK(i))
            Next
            YIT.Copy(c_Eltenia.YIT)
            ' Runs last and depends on kjk having been copied at the top.
            Prst.Copy(c_Eltenia.Prst)   '//プレストレストコンクリート杭設計ソフト（変更点の添付）
        End Sub
    End Structure

    ''-------------------------------------- 検討条件
    Public Structure kentou_jyouken
        Public bsw As Integer
        Public k_n As Integer

        Public gmn As String
        Public sw_Cwl As Integer
        Public ssw As Integer
        Public wtl() As Double
        Public wnm As String
        Public Ksw() As Integer
        Public Kei_sw As Integer
        Public jkt As Integer '施工条件の打込み工法関連の設定
        Public kkn_sw As Integer
        Public kyh() As Double '(0)=杭軸力 (1)=杭周面摩擦力
        Public khat_sw As Integer
        Public lv() As Double
        Public Fix_Pin_Sw As Integer  '杭頭条件  0=固定、1=半固定、2=ピン
        Public Cw_jiku_Sw As Integer '基礎梁の断面一軸モーメント
        Public Kui_jiku_Sw As Integer '杭の断面一軸モーメント
        Public jrt_chang As Integer
        Public Chinka As Double
        Public sw_Hky As Integer
        Public sw_kst_kyy As Integer
        Public ork As Double
        Public fyk As Double
        Public fuk As Double
        ''' <summary>
        ''' k_n starts at 1. Prst.Copy uses it as the count of kAtsu and kZai rows to copy, so 1
        ''' copies only row 0.
        ''' </summary>
        Public Sub Init()
            ' wtl and Ksw hold 5 entries, kyh 2 and lv 6.
            ReDim Me.wtl(4)
            ReDim Me.Ksw(4)
            ReDim Me.kyh(1)
            ReDim Me.lv(5)
            Me.k_n = 1
            sw_Hky = 0
        End Sub
        Public Sub Copy(ByVal c_kjk As kentou_jyouken)
            Me.gmn = c_kjk.gmn
            Me.bsw = c_kjk.bsw
            Me.k_n = c_kjk.k_n
            Me.ssw = c_kjk.ssw
            Me.sw_Cwl = c_kjk.sw_Cwl
            ' Clone gives a new array of the same length. With Double or Integer elements, the
            ' copy no longer shares data with the source.
            Me.wtl = DirectCast(c_kjk.wtl.Clone(), Double())
            Me.Ksw = DirectCast(c_kjk.Ksw.Clone(), Integer())

            Me.Kei_sw = c_kjk.Kei_sw
            Me.k_n = c_kjk.k_n

            Me.jkt = c_kjk.jkt
            Me.lv = DirectCast(c_kjk.lv.Clone(), Double())

            Me.kkn_sw = c_kjk.kkn_sw
            Me.kyh = DirectCast(c_kjk.kyh.Clone(), Double())
            Me.khat_sw = c_kjk.khat_sw
            Me.wnm = c_kjk.wnm
            Me.jrt_chang = c_kjk.jrt_chang
            Me.Fix_Pin_Sw = c_kjk.Fix_Pin_Sw
            Me.Chinka = c_kjk.Chinka
            Me.Cw_jiku_Sw = c_kjk.Cw_jiku_Sw
            Me.Kui_jiku_Sw = c_kjk.Kui_jiku_Sw
            Me.sw_Hky = c_kjk.sw_Hky
            Me.sw_kst_kyy = c_kjk.sw_kst_kyy
            Me.ork = c_kjk.ork
            Me.fyk = c_kjk.fyk
            Me.fuk = c_kjk.fuk
        End Sub
    End Structure

    Public Structure fushoku  '-------------------------------------- 腐食
        Public fsk() As Double
        Public bgh As Double
        Public dbk As Double
        Public dbn As Integer
        Public nen As Integer
        Public csw As Integer
        Public Sub Init()
            ReDim Me.fsk(5)
        End Sub
        Public Sub Copy(ByVal c_fsk As fushoku)
            Me.dbk = c_fsk.dbk
            Me.dbn = c_fsk.dbn
            Me.nen = c_fsk.nen
            Me.fsk = DirectCast(c_fsk.fsk.Clone(), Double())
            Me.bgh = c_fsk.bgh
            Me.csw = c_fsk.csw
        End Sub
    End Structure


    Public Structure shindo   '-------------------------------------- 震度
        Public ksu() As Double
        Public khData As Double
        Public sw_snd As Integer
        Public Sub Init()
            ReDim Me.ksu(3)
        End Sub
        Public Sub Copy(ByVal c_snd As shindo)
            Me.ksu = DirectCast(c_snd.ksu.Clone(), Double())
            Me.khData = c_snd.khData
            Me.sw_snd = c_snd.sw_snd
        End Sub
    End Structure

    Public Structure c_kyoudo   '-------------------------------------- 地層剛性
        Public kkd() As Double
        Public Sub Init()
            ReDim Me.kkd(2)
        End Sub
        Public Sub Copy(ByVal c_ckd As c_kyoudo)
            Me.kkd = DirectCast(c_ckd.kkd.Clone(), Double())
        End Sub
    End Structure


    Public Structure nami_jyoken  '-------------------------------------- 波浪条件
        Public swa As Integer
        Public swb As Integer
        Public kij As Integer
        Public hy() As Double '波長H
        Public hd() As Double '波高hd 
        Public ll() As Double
        Public tt() As Double
        Public bt() As Double
        Public sw1() As Integer
        Public sw2() As Integer
        Public sw3() As Integer
        Public sw4() As Integer
        Public ram1() As Double
        Public ram2() As Double
        Public ram0() As Double
        Public hb() As Double
        Public ram12_sw() As Integer
        Public Ho() As Double
        Public yat As Integer     ' 1:  不能と　２：　不飽和
        Public sw_dosuiH As Integer

        ''' <summary>
        ''' ram0, ram1 and ram2 default to 1 for all 5 entries. Every other array starts at 0.
        ''' </summary>
        Public Sub Init()
            ReDim Me.hy(4)
            ReDim Me.hd(4)
            ReDim Me.ll(4)
            ReDim Me.tt(4)
            ReDim Me.bt(4)
            ReDim Me.sw1(4)
            ReDim Me.sw2(4)
            ReDim Me.sw3(4)
            ReDim Me.sw4(4)
            ReDim Me.hb(4)
            ReDim Me.ram0(4)
            ReDim Me.ram1(4)
            ReDim Me.ram2(4)
            ReDim Me.ram12_sw(4)
            ReDim Me.Ho(4)
            sw_dosuiH = 0
            For i = 0 To 4
                Me.ram0(i) = 1
                Me.ram1(i) = 1
                Me.ram2(i) = 1
            Next
        End Sub
        ''' <summary>
        ''' Clone returns Object. These assignments, unlike the DirectCast ones elsewhere, compile
        ''' only with Option Strict Off.
        ''' </summary>
        Public Sub Copy(ByVal c_njk As nami_jyoken)
            Me.swa = c_njk.swa
            Me.swb = c_njk.swb
            Me.kij = c_njk.kij
            Me.hy = c_njk.hy.Clone()
            Me.hd = c_njk.hd.Clone()
            Me.ll = c_njk.ll.Clone()
            Me.tt = c_njk.tt.Clone()
            Me.bt = c_njk.bt.Clone()
            Me.sw1 = c_njk.sw1.Clone()
            Me.sw2 = c_njk.sw2.Clone()
            Me.sw3 = c_njk.sw3.Clone()
            Me.sw4 = c_njk.sw4.Clone()
            Me.ram1 = c_njk.ram1.Clone
            Me.ram2 = c_njk.ram2.Clone
            Me.ram0 = c_njk.ram0.Clone
            Me.hb = c_njk.hb.Clone()
            Me.sw_dosuiH = c_njk.sw_dosuiH
            Me.yat = c_njk.yat
            Me.ram12_sw = c_njk.ram12_sw.Clone
            Me.Ho = c_njk.Ho.Clone
        End Sub
    End Structure

    Public Structure jyobukou  '-------------------------------------- 条部構
        Public np As Integer
        Public xx() As Double
        Public yy() As Double
        Public gm() As Double
        Public Sub Init()
            ' xx and yy hold 51 entries; gm holds 3.
            ReDim Me.xx(50)
            ReDim Me.yy(50)
            ReDim Me.gm(2)
        End Sub
        Public Sub Copy(ByVal c_jbk As jyobukou)
            Me.np = c_jbk.np
            Me.xx = DirectCast(c_jbk.xx.Clone(), Double())
            Me.yy = DirectCast(c_jbk.yy.Clone(), Double())
            Me.gm = DirectCast(c_jbk.gm.Clone(), Double())
        End Sub
    End Structure

    Public Structure cwall  '-------------------------------------- 地中壁
        Public tp As Integer
        Public sp() As Double
        Public gm() As Double
        Public pit() As Double
        Public kab() As Double
        Public kGx As Double
        Public ccl As Integer
        Public l_cw As Integer
        Public Lhds As Double
        Public Tr_sw As Integer
        Public ly_cw As Integer
        Public Lyds As Double
        Public yPit() As Double
        Public yKab() As Double
        Public B_Ritsu As Double
        Public Mr_Atsu As Double

        Public cl_kbr As Integer
        Public sw_kbr As Integer
        Public st_kbr() As Integer

        Public sw_TK_cwl As Integer
        Public sw_TKh_keta As Integer
        Public TK_cwl() As Integer

        Public Sub Init()
            ' sp holds 7 entries, gm 3, and the remaining arrays 2 each.
            ReDim Me.sp(6)
            ReDim Me.gm(2)
            ReDim Me.pit(1)
            ReDim Me.kab(1)
            ReDim Me.yPit(1)
            ReDim Me.yKab(1)
            ReDim Me.st_kbr(1)
            ReDim Me.TK_cwl(1)
            sw_kbr = 0 '基礎空力の鉄筋コンクリート断面幅計算方法(0=自動、1=手入力)
            sw_TK_cwl = 0  '等厚地下外壁計算スイッチ
            sw_TKh_keta = 0 ''許容応力計算　2010.05.06
        End Sub

        Public Sub Copy(ByVal c_cwl As cwall)
            Me.tp = c_cwl.tp
            Me.sp = c_cwl.sp.Clone()
            Me.gm = c_cwl.gm.Clone()
            Me.pit = c_cwl.pit.Clone()
            Me.kab = c_cwl.kab.Clone()
            Me.kGx = c_cwl.kGx
            Me.ccl = c_cwl.ccl
            Me.l_cw = c_cwl.l_cw
            Me.Lhds = c_cwl.Lhds
            Me.Tr_sw = c_cwl.Tr_sw
            Me.ly_cw = c_cwl.ly_cw
            Me.Lyds = c_cwl.Lyds
            Me.yPit = c_cwl.yPit.Clone
            Me.yKab = c_cwl.yKab.Clone
            Me.B_Ritsu = c_cwl.B_Ritsu
            Me.Mr_Atsu = c_cwl.Mr_Atsu
            Me.cl_kbr = c_cwl.cl_kbr
            Me.sw_kbr = c_cwl.sw_kbr
            Me.st_kbr = c_cwl.st_kbr.Clone
            Me.sw_TK_cwl = c_cwl.sw_TK_cwl
            Me.sw_TKh_keta = c_cwl.sw_TKh_keta   ''許容応力計算　2010.05.06
            Me.TK_cwl = c_cwl.TK_cwl.Clone()
        End Sub
    End Structure

    Public Structure kui_sunpou '-------------------------------------- 杭寸法
        Public tp() As Integer
        Public htp() As Integer
        Public sa() As Double '外径D=a
        Public sb() As Double '内中空径内径=sb
        Public sc() As Double '中実径（鋼管の場合）=sc
        Public sd() As Double '断面積A=sd
        Public se() As Double '軸長L=se
        Public sf() As Double '但し杭開口２の場合、開口間隔=h1 = sf
        Public sg() As Double
        Public ta() As Double
        Public tb() As Double
        Public tl() As Double
        Public knk As Double
        Public sh() As Double '杭すべり線長 leng=sh
        Public si() As Double '杭横断面係数 =sI　双I断面時、a2 =si
        Public tp2() As Integer
        Public htp2() As Integer
        Public Teigen() As Double '断面剛性（低減を考慮する場合の）
        Public CutSw As Integer
        Public kou() As Integer   ' 0=1開口　1=2開口（逆向き）2= 2開口（同じ向き）
        Public Tau As Double   ' 杭　せん断　応力度の低減係数 
        Public y_sw() As Integer
        Public y_kk() As Double
        Public ktlog() As Integer  ' ktlog=0 -->軸長すべり測長計算を行わない

        Public H() As Double
        Public B() As Double
        Public t1() As Double
        Public t2() As Double

        Public sHk() As Integer

        Public kr() As Integer
        Public kr1() As Integer
        Public kr2() As Integer

        ''補剛材連立方程式応答計算方法の変更
        Public Kt_Num As Integer
        Public Kt_Kui() As KtlogKuiSunData
        Public Hk_Num As Integer
        Public Hk_Kui() As Ktlog_H_SunData

        Public sTeign() As Double
        Public sTegn2() As Double

        Public TKN_hi() As Double
        Public YK_Tks() As Double
        Public SDN_As() As Double

        Public Lib_vl() As Integer
        Public Lib_Nm() As Integer
        Public Lib_Pt() As Double
        Public Lib_Hb() As Double
        Public Lib_At() As Double

        Public Jtn_N() As Integer
        Public JtnHyoko(,) As Double
        Public Jtn_Hnti(,) As Integer

        Public J_Jiju() As Double '&&なし
        Public m_dEjt() As Double

        Public sw_Jtn() As Integer    ''V221 Add
        Public Kuihon() As Double

        Public K_tku() As Integer 'End_householdチェック
        Public kyit As Integer

        ''' <summary>
        ''' Every per-section array holds 5 entries (0 to 4). JtnHyoko and Jtn_Hnti are 5 by 21.
        ''' </summary>
        Public Sub Init()
            ReDim Me.tp(4)
            ReDim Me.htp(4)
            ReDim Me.sa(4)
            ReDim Me.sb(4)
            ReDim Me.sc(4)
            ReDim Me.sd(4)
            ReDim Me.se(4)
            ReDim Me.sf(4)
            ReDim Me.sg(4)
            ReDim Me.ta(4)
            ReDim Me.tb(4)
            ReDim Me.tl(4)
            ReDim Me.sh(4)
            ReDim Me.si(4)
            ReDim Me.tp2(4)
            ReDim Me.htp2(4)
            ReDim Me.kou(4)
            ReDim Me.y_sw(4)
            ReDim Me.y_kk(4)
            ReDim Me.Teigen(4)
            ReDim Me.sTeign(4)
            ReDim Me.sTegn2(4)

            ReDim Me.ktlog(4)

            ReDim Me.H(4)
            ReDim Me.B(4)
            ReDim Me.t1(4)
            ReDim Me.t2(4)

            ReDim Me.sHk(4)

            ReDim Me.kr(4)
            ReDim Me.kr1(4)
            ReDim Me.kr2(4)

            ReDim Me.TKN_hi(4)
            ReDim Me.YK_Tks(4)
            ReDim Me.SDN_As(4)

            ReDim Me.Lib_vl(4)
            ReDim Me.Lib_Nm(4)
            ReDim Me.Lib_Pt(4)
            ReDim Me.Lib_Hb(4)
            ReDim Me.Lib_At(4)

            ReDim Me.Jtn_N(4)
            ReDim Me.JtnHyoko(4, 20)
            ReDim Me.Jtn_Hnti(4, 20)
            ReDim Me.J_Jiju(4)
            ReDim Me.m_dEjt(4)
            ReDim Me.sw_Jtn(4) ''V221 Add
            ReDim Me.Kuihon(4)
            ' Kuihon defaults to 1.0 and K_tku to 1 for every section, not to the 0 that ReDim
            ' leaves.
            For i = 0 To 4
                Me.Kuihon(i) = 1.0
            Next
            ReDim Me.K_tku(4)
            For i = 0 To 4
                Me.K_tku(i) = 1
            Next

        End Sub
        Public Sub Copy_Kui(ByVal c_kus As kui_sunpou)
            Me.tp = DirectCast(c_kus.tp.Clone(), Integer())
            Me.sa = DirectCast(c_kus.sa.Clone(), Double())
            Me.sb = DirectCast(c_kus.sb.Clone(), Double())
            Me.sc = DirectCast(c_kus.sc.Clone(), Double())
            Me.sd = DirectCast(c_kus.sd.Clone(), Double())
            Me.sg = DirectCast(c_kus.sg.Clone(), Double())

            Me.ta = DirectCast(c_kus.ta.Clone(), Double())
            Me.tb = DirectCast(c_kus.tb.Clone(), Double())
            Me.tl = DirectCast(c_kus.tl.Clone(), Double())
            Me.tp2 = DirectCast(c_kus.tp2.Clone(), Integer())

            Me.Teigen = DirectCast(c_kus.Teigen.Clone(), Double()) ' 杭　断面　剛性
            Me.kou = DirectCast(c_kus.kou.Clone(), Integer())

            Me.CutSw = c_kus.CutSw
            Me.Tau = c_kus.Tau
            Me.knk = c_kus.knk

            Me.y_sw = DirectCast(c_kus.y_sw.Clone(), Integer())
            Me.y_kk = DirectCast(c_kus.y_kk.Clone(), Double())

            Me.ktlog = DirectCast(c_kus.ktlog.Clone, Integer())

            Me.H = DirectCast(c_kus.H.Clone, Double())
            Me.B = DirectCast(c_kus.B.Clone, Double())
            Me.t1 = DirectCast(c_kus.t1.Clone, Double())
            Me.t2 = DirectCast(c_kus.t2.Clone, Double())

            Me.sHk = DirectCast(c_kus.sHk.Clone(), Integer())

            Me.kr = DirectCast(c_kus.kr.Clone(), Integer())
            Me.kr1 = DirectCast(c_kus.kr1.Clone(), Integer())
            Me.kr2 = DirectCast(c_kus.kr2.Clone(), Integer())

            Me.sTeign = DirectCast(c_kus.sTeign.Clone(), Double())
            Me.sTegn2 = DirectCast(c_kus.sTegn2.Clone(), Double())

            Me.Kuihon = DirectCast(c_kus.Kuihon.Clone, Double())

            Me.Jtn_N = DirectCast(c_kus.Jtn_N.Clone, Integer())
            ' Clone on a two-dimensional array keeps both bounds, so the cast to Double(,) holds
            ' and the copy stays 5 by 21.
            Me.JtnHyoko = DirectCast(c_kus.JtnHyoko.Clone, Double(,))
            Me.Jtn_Hnti = DirectCast(c_kus.Jtn_Hnti.Clone, Integer(,))

            Me.J_Jiju = DirectCast(c_kus.J_Jiju.Clone, Double())
            Me.m_dEjt = DirectCast(c_kus.m_dEjt.Clone, Double())
            Me.K_tku = DirectCast(c_kus.K_tku.Clone(), Integer())
            Me.htp = DirectCast(c_kus.htp.Clone(), Integer())
            Me.htp2 = DirectCast(c_kus.htp2.Clone(), Integer())
            Me.sw_Jtn = DirectCast(c_kus.sw_Jtn.Clone(), Integer())
            Me.kyit = c_kus.kyit
        End Sub

        Public Sub Copy_Tob(ByVal c_kus As kui_sunpou)
            Me.se = DirectCast(c_kus.se.Clone, Double())
            Me.sf = DirectCast(c_kus.sf.Clone, Double())

            Me.sh = DirectCast(c_kus.sh.Clone, Double())
            Me.si = DirectCast(c_kus.si.Clone, Double())

            Me.TKN_hi = DirectCast(c_kus.TKN_hi.Clone, Double())
            Me.YK_Tks = DirectCast(c_kus.YK_Tks.Clone, Double())
            Me.SDN_As = DirectCast(c_kus.SDN_As.Clone, Double())
            Me.Lib_vl = DirectCast(c_kus.Lib_vl.Clone, Integer())
            Me.Lib_Nm = DirectCast(c_kus.Lib_Nm.Clone, Integer())
            Me.Lib_Pt = DirectCast(c_kus.Lib_Pt.Clone, Double())
            Me.Lib_Hb = DirectCast(c_kus.Lib_Hb.Clone, Double())
            Me.Lib_At = DirectCast(c_kus.Lib_At.Clone, Double())
        End Sub

    End Structure

    Public Structure Hokyo_data  '-------------------------------------- 補強材
        Public Hky() As Integer
        Public Hyoko(,) As Double
        Public Atsu_C() As Double
        Public TK_Num() As Integer
        Public YkKb() As Double
        Public Std_j() As Double
        Public Std_h() As Double
        Public sw_C_Kei() As Integer
        Public W_C() As Double
        Public TKDan(,) As Integer
        Public TKHon(,) As Integer
        Public Tb_Up(,) As Double
        Public Tb_Dw(,) As Double
        Public Slt_N(,) As Integer
        Public Slt_L(,) As Double
        Public Slt_B(,) As Double
        Public Atsu_S() As Double
        Public Kzi() As Integer
        Public Yst_nd() As Double
        Public YstTgn() As Double
        Public m_dEss() As Double
        Public H_Jiju() As Double  ' &&なし
        Public Kei() As Integer
        Public Std_Kyd As Double
        Public Yst_cal_sw As Integer
        Public Tpn_shgn_sw As Integer
        Public Sub Init()
            ReDim Me.Hky(4)
            ReDim Me.Kzi(4)
            ReDim Me.Kei(4)
            ReDim Me.Atsu_C(4)
            ReDim Me.Atsu_S(4)
            ReDim Me.m_dEss(4)
            ReDim Me.H_Jiju(4)

            ReDim Me.TK_Num(4)
            ReDim Me.YkKb(4)
            ReDim Me.Std_j(4)
            ReDim Me.Std_h(4)
            ReDim Me.W_C(4)
            ReDim Me.sw_C_Kei(4)

            ReDim Me.Yst_nd(4)
            ReDim Me.YstTgn(4)
            For i = 0 To 4
                Me.Hky(i) = 0
                Me.Atsu_C(i) = 0
                Me.Atsu_S(i) = 0
                Me.m_dEss(i) = 0
                Me.H_Jiju(i) = 0
            Next
            ' Hyoko and the TK, Tb and Slt tables are 5 by 2.
            ReDim Me.Hyoko(4, 1)

            ReDim Me.TKDan(4, 1)
            ReDim Me.TKHon(4, 1)
            ReDim Me.Tb_Up(4, 1)
            ReDim Me.Tb_Dw(4, 1)

            ReDim Me.Slt_N(4, 1)
            ReDim Me.Slt_L(4, 1)
            ReDim Me.Slt_B(4, 1)

            Me.Yst_cal_sw = 0
            Me.Tpn_shgn_sw = 0

        End Sub

        Public Sub Copy(ByVal c_hky As Hokyo_data)
            Me.Hky = DirectCast(c_hky.Hky.Clone(), Integer())
            Me.Hyoko = DirectCast(c_hky.Hyoko.Clone(), Double(,))
            Me.Atsu_C = DirectCast(c_hky.Atsu_C.Clone(), Double())
            Me.TK_Num = DirectCast(c_hky.TK_Num.Clone(), Integer())
            Me.YkKb = DirectCast(c_hky.YkKb.Clone(), Double())
            Me.Std_j = DirectCast(c_hky.Std_j.Clone(), Double())
            Me.Std_h = DirectCast(c_hky.Std_h.Clone(), Double())
            Me.W_C = DirectCast(c_hky.W_C.Clone(), Double())

            Me.TKDan = DirectCast(c_hky.TKDan.Clone(), Integer(,))
            Me.TKHon = DirectCast(c_hky.TKHon.Clone(), Integer(,))
            Me.Tb_Up = DirectCast(c_hky.Tb_Up.Clone(), Double(,))
            Me.Tb_Dw = DirectCast(c_hky.Tb_Dw.Clone(), Double(,))

            Me.Slt_N = DirectCast(c_hky.Slt_N.Clone(), Integer(,))
            Me.Slt_L = DirectCast(c_hky.Slt_L.Clone(), Double(,))
            Me.Slt_B = DirectCast(c_hky.Slt_B.Clone(), Double(,))

            Me.Atsu_S = DirectCast(c_hky.Atsu_S.Clone(), Double())
            Me.Kzi = DirectCast(c_hky.Kzi.Clone(), Integer())
            Me.Kei = DirectCast(c_hky.Kei.Clone(), Integer())
            Me.Yst_nd = DirectCast(c_hky.Yst_nd.Clone(), Double())
            Me.YstTgn = DirectCast(c_hky.YstTgn.Clone(), Double())
            Me.m_dEss = DirectCast(c_hky.m_dEss.Clone(), Double())
            Me.H_Jiju = DirectCast(c_hky.H_Jiju.Clone(), Double())
            Me.sw_C_Kei = DirectCast(c_hky.sw_C_Kei.Clone(), Integer())
            Me.Std_Kyd = c_hky.Std_Kyd
            Me.Yst_cal_sw = c_hky.Yst_cal_sw
            Me.Tpn_shgn_sw = c_hky.Tpn_shgn_sw
        End Sub
    End Structure

    Public Structure kui_sekou '-------------------------------------- 杭施工
        Public dsw As Integer
        Public Bane As Integer
        Public sw_Kv As Integer   '頭キャップの計算　　

        Public u_n1() As Double 'MNC200用推力計算（岩盤層に達しない）デフォルト値　1.0
        Public u_n2() As Double 'MNC200用推力計算（岩盤層に達する）デフォルト 2.0
        Public u_a1() As Double 'MNC200用推力計算（岩盤層に達するデフォルト1

        Public uk_sw As Integer '打込みの場合の工法　表層混合処理工法

        ''杭種（場所打ち杭、機械式等:杭種 = 3）
        Public nk_tp As Integer '施工条件の打込み工法関連の設定
        Public nk_kr() As Double '杭の先端支持力度　（kn／mc-2)
        Public nk_kn() As Double    '杭の周面摩擦力（単位長さ当たり）　（kN／m）
        Public nk_n1() As Double  'Ｎ値の計算
        Public nk_n2() As Double
        Public nk_qu() As Double  '一軸圧縮強さ（kN／mc-2)
        Public ng_it() As Double
        Public ng_nn() As Double

        '杭種(杭長２９ｍ以上使用する杭の種類（打込み杭、既成コンクリート杭) )
        Public nk_tp_29 As Integer
        Public nk_kn_29() As Double    '杭の周面摩擦力（単位長さ当たり）　（kN／m）

        Public max_masatsu As Integer
        Sub Init()
            ReDim Me.u_n1(4)
            ReDim Me.u_n2(4)
            ReDim Me.u_a1(4)
            ReDim Me.nk_kr(4)
            ReDim Me.nk_kn(4)
            ReDim Me.nk_n1(4)
            ReDim Me.nk_n2(4)
            ReDim Me.nk_qu(4)
            ReDim Me.ng_it(4)
            ReDim Me.ng_nn(4)
            ReDim Me.nk_kn_29(4)
            ' dsw, nk_tp and nk_tp_29 start at 1, not 0.
            Me.dsw = 1
            Me.nk_tp = 1
            Me.nk_tp_29 = 1
            Me.sw_Kv = 0
        End Sub
        ''' <summary>
        ''' Copies only the scalar settings. The arrays are handled by Copy_Cal.
        ''' </summary>
        Sub Copy_sko(ByVal c_kuk As kui_sekou)
            Me.dsw = c_kuk.dsw
            Me.Bane = c_kuk.Bane
            Me.sw_Kv = c_kuk.sw_Kv
            Me.uk_sw = c_kuk.uk_sw

            Me.nk_tp = c_kuk.nk_tp
            Me.nk_tp_29 = c_kuk.nk_tp_29

            Me.max_masatsu = c_kuk.max_masatsu  ''&&
        End Sub
        ''' <summary>
        ''' Copies only the arrays. The scalar settings are handled by Copy_sko.
        ''' </summary>
        Sub Copy_Cal(ByVal c_kuk As kui_sekou)
            Me.u_n1 = DirectCast(c_kuk.u_n1.Clone, Double())
            Me.u_n2 = DirectCast(c_kuk.u_n2.Clone, Double())
            Me.u_a1 = DirectCast(c_kuk.u_a1.Clone, Double())
            Me.nk_kr = DirectCast(c_kuk.nk_kr.Clone, Double())
            Me.nk_kn = DirectCast(c_kuk.nk_kn.Clone, Double())
            Me.nk_n1 = DirectCast(c_kuk.nk_n1.Clone, Double())
            Me.nk_n2 = DirectCast(c_kuk.nk_n2.Clone, Double())
            Me.nk_qu = DirectCast(c_kuk.nk_qu.Clone, Double())
            Me.ng_it = DirectCast(c_kuk.ng_it.Clone, Double())
            Me.ng_nn = DirectCast(c_kuk.ng_nn.Clone, Double())

            Me.nk_kn_29 = DirectCast(c_kuk.nk_kn_29.Clone, Double())

        End Sub

    End Structure

    Public Structure Doso '----------------------------------------- 土層
        Public cs_sw() As Integer
        Public sw_Nmm As Integer '基本土質定数（１＝工研の場合　２＝中央の場合）
        Public Kcs As Double  '杭の変形係数 (cm / kN) --> 杭の特性値算定で使用
        Public N_a As Double
        Public N_z As Double
        Public Nas As Double '杭先端地盤のN値（杭先端より1d(上の範囲内）の位置のN値を平均した値。（1d=杭径）
        Public Nzs As Double
        Public qu_Bunbo As Double  '一軸圧縮強さ（1軸圧縮強さの平均値）qu（kN/m2）基礎は算定（qu / t）
        Public Dalph() As Double
        Public K_teigen As Integer    '杭　断面　剛性の低減
        Public Sub Init()
            ReDim Me.cs_sw(1)
            ReDim Me.Dalph(1)
            Me.sw_Nmm = 0
            Me.cs_sw(0) = 0   '軟弱地盤 杭の特性値 切り替え
            Me.cs_sw(1) = 0 '軟弱地盤 杭の特性値 切り替え

            Me.Kcs = 0
            Me.N_a = 0
            Me.Nas = 0
            Me.Nzs = 0
            Me.N_z = 0
            Me.qu_Bunbo = 40
            Me.Dalph(0) = 0
            Me.Dalph(1) = 0
            Me.K_teigen = 0
        End Sub
        Public Sub Copy(ByVal c_Dos As Doso)
            Me.cs_sw = DirectCast(c_Dos.cs_sw.Clone(), Integer())
            Me.K_teigen = c_Dos.K_teigen
            Me.sw_Nmm = c_Dos.sw_Nmm
            Me.Kcs = c_Dos.Kcs
            Me.N_a = c_Dos.N_a
            Me.N_z = c_Dos.N_z
            Me.Nas = c_Dos.Nas
            Me.Nzs = c_Dos.Nzs
            Me.qu_Bunbo = c_Dos.qu_Bunbo
            Me.Dalph = DirectCast(c_Dos.Dalph.Clone(), Double())
        End Sub
    End Structure

    Public Structure jiban '----------------------------------------- 地盤
        Public ns As Integer
        Public hh() As Double
        Public c0() As Double
        Public kk() As Double
        Public fsw() As Integer
        Public Ksw() As Integer
        Public nn() As Double
        Public kh() As Double
        Public ee() As Double
        ''打込み杭対応
        Public cokjn As Double '１軸圧縮強さ TG22
        Public BrushNum() As Double

        Public Sub Init()
            ' 16 entries per array, 0 to 15.
            ReDim Me.hh(15)
            ReDim Me.c0(15)
            ReDim Me.kk(15)
            ReDim Me.fsw(15)
            ReDim Me.Ksw(15)
            ReDim Me.nn(15)
            ReDim Me.kh(15)
            ReDim Me.ee(15)
            ReDim Me.BrushNum(15)
            Me.cokjn = 0
        End Sub
        Public Sub Copy(ByVal c_jib As jiban)
            Me.ns = c_jib.ns
            Me.hh = DirectCast(c_jib.hh.Clone(), Double())
            Me.c0 = DirectCast(c_jib.c0.Clone(), Double())
            Me.kk = DirectCast(c_jib.kk.Clone(), Double())
            Me.fsw = DirectCast(c_jib.fsw.Clone(), Integer())
            Me.Ksw = DirectCast(c_jib.Ksw.Clone(), Integer())

            Me.nn = DirectCast(c_jib.nn.Clone(), Double())
            Me.kh = DirectCast(c_jib.kh.Clone(), Double())
            Me.ee = DirectCast(c_jib.ee.Clone(), Double())
            Me.cokjn = c_jib.cokjn
            Me.BrushNum = DirectCast(c_jib.BrushNum.Clone(), Double())
        End Sub
    End Structure

    Public Structure gairyoku '----------------------------------------- 外力
        Public NM(,) As String
        Public vv(,) As Double
        Public hh(,) As Double
        Public xx(,) As Double
        Public yy(,) As Double
        Public ny_sw() As Integer
        Public nt_sw() As Integer
        Public sw(,) As Integer
        Public sw_h As Integer
        Public sw_v As Integer

        Public Sub Init()
            Me.sw_h = 0 '水平力　軸力を考慮に入れるどうかを決定するスイッチ（0=無視する、1=考慮する）
            Me.sw_v = 0 '鉛直力　軸力を考慮に入れるどうかを決定するスイッチ（0=無視する、1=考慮する）

            ' NM, vv, hh, xx, yy and sw are 4 by 2. ny_sw and nt_sw hold 4 entries.
            ReDim Me.NM(3, 1)
            ReDim Me.vv(3, 1)
            ReDim Me.hh(3, 1)
            ReDim Me.xx(3, 1)
            ReDim Me.yy(3, 1)
            ReDim Me.ny_sw(3)
            ReDim Me.nt_sw(3)
            ReDim Me.sw(3, 1)
        End Sub

        Public Sub Copy(ByVal c_gyk As gairyoku)

            Me.NM = DirectCast(c_gyk.NM.Clone(), String(,))
            Me.vv = DirectCast(c_gyk.vv.Clone(), Double(,))
            Me.hh = DirectCast(c_gyk.hh.Clone(), Double(,))
            Me.xx = DirectCast(c_gyk.xx.Clone(), Double(,))
            Me.yy = DirectCast(c_gyk.yy.Clone(), Double(,))
            Me.ny_sw = DirectCast(c_gyk.ny_sw.Clone(), Integer())
            Me.nt_sw = DirectCast(c_gyk.nt_sw.Clone(), Integer())
            Me.sw = DirectCast(c_gyk.sw.Clone(), Integer(,))
            Me.sw_h = c_gyk.sw_h
            Me.sw_v = c_gyk.sw_v
        End Sub
    End Structure

    Public Structure Cal_joken '----------------------------------------- 計算条件
        Public ssw As Integer
        ''以外の変更(スプレッドの増え対応)
        Public ZktlSw As Integer '全ケースT/Fフラグ

        Public cal_ork As Integer

        Public nre_sw As Integer
        Public Xb_nre() As Double

        Public kuijsw() As Integer
        Public nk_sw As Integer
        Public syumn_sw As Integer
        Public Ksw() As Integer   ' 0=1開口　1=2開口（逆向き）2= 2開口（同じ向き）
        Public Kgb() As Double
        Public Masi_jiku_sw As Integer  ' 杭の断面係数<0=自動設定,1=手入力>'&&
        Public Masi_Mom_sw As Integer

        Public sw_Cskd As Integer     ''2013,8,15
        Public jg_Cskd As Double       ''2013,8,15

        ''20111110----------------------------------------
        Public sw_Jbk_G As Integer   '溶接機溶接英語の照査の 座標　対応
        '----------------------------
        Public sw_Cal_Fsk As Integer
        Public sw_KKa_Fsk As Integer

        ''20120125-----------------
        Public chk_soh_pic As Integer

        Public sw_Kui_Spc As Integer 'Default-->杭に作用する軸力・杭の軸回りのモーメント<False>  True--> 強軸測と弱軸側  - ガイドに関する共通仕様15-01-08
        Public Sub Init()
            ReDim Me.Xb_nre(1)
            ReDim Me.kuijsw(2)
            ReDim Me.Ksw(4)
            ReDim Me.Kgb(4)
            Me.sw_Cskd = 0
            ' jg_Cskd defaults to 6, and sw_Cal_Fsk and sw_KKa_Fsk default to 1.
            Me.jg_Cskd = 6    '2013,8,17
            Me.sw_Cal_Fsk = 1 'Stock Default-- >計算する
            Me.sw_KKa_Fsk = 1  'Default-- >強軸方向座標
        End Sub
        Public Sub Copy(ByVal c_Cal As Cal_joken)
            Me.ssw = c_Cal.ssw
            ''以外の変更(スプレッドの増え対応)
            Me.ZktlSw = c_Cal.ZktlSw

            Me.cal_ork = c_Cal.cal_ork
            Me.nre_sw = c_Cal.nre_sw
            Me.Xb_nre = DirectCast(c_Cal.Xb_nre.Clone(), Double())
            Me.kuijsw = DirectCast(c_Cal.kuijsw.Clone(), Integer())
            Me.nk_sw = c_Cal.nk_sw
            Me.syumn_sw = c_Cal.syumn_sw
            Me.Ksw = DirectCast(c_Cal.Ksw.Clone(), Integer())
            Me.Kgb = DirectCast(c_Cal.Kgb.Clone(), Double())
            Me.sw_Cskd = c_Cal.sw_Cskd           ''2013,8,15
            Me.jg_Cskd = c_Cal.jg_Cskd           ''2013,8,15
            ''20111110-------------------------------------------------------
            Me.sw_Jbk_G = c_Cal.sw_Jbk_G
            '----------------------------------------------------------------
            Me.sw_Cal_Fsk = c_Cal.sw_Cal_Fsk
            Me.sw_KKa_Fsk = c_Cal.sw_KKa_Fsk

            ''20120125-----------------
            Me.chk_soh_pic = c_Cal.chk_soh_pic
            Me.Masi_jiku_sw = c_Cal.Masi_jiku_sw
            Me.Masi_Mom_sw = c_Cal.Masi_Mom_sw
            Me.sw_Kui_Spc = c_Cal.sw_Kui_Spc
        End Sub
    End Structure

    Public Structure anzenkeisu '----------------------------------------- 安全係数
        Public Gmc() As Double
        Public Gms() As Double
        Public Gfa(,) As Double
        Public Gfb(,) As Double
        Public Gfc(,) As Double
        Public Gfd(,) As Double
        Public Gfe(,) As Double
        Public Gba(,) As Double
        Public Gbb(,) As Double
        Public Gia(,) As Double
        Public Ga_s As Double
        Public Gb_s As Double
        Public Gc_s As Double
        Public Sub Init()
            ' Gmc and Gms hold 4 entries. The Gf, Gb and Gi tables are 4 by 3.
            ReDim Me.Gmc(3)
            ReDim Me.Gms(3)
            ReDim Me.Gfa(3, 2)
            ReDim Me.Gfb(3, 2)
            ReDim Me.Gfc(3, 2)
            ReDim Me.Gfd(3, 2)
            ReDim Me.Gfe(3, 2)
            ReDim Me.Gba(3, 2)
            ReDim Me.Gbb(3, 2)
            ReDim Me.Gia(3, 2)
        End Sub
        Public Sub Copy(ByVal c_Azk As anzenkeisu)
            Me.Gmc = DirectCast(c_Azk.Gmc.Clone(), Double())
            Me.Gms = DirectCast(c_Azk.Gms.Clone(), Double())
            Me.Gfa = DirectCast(c_Azk.Gfa.Clone(), Double(,))
            Me.Gfb = DirectCast(c_Azk.Gfb.Clone(), Double(,))
            Me.Gfc = DirectCast(c_Azk.Gfc.Clone(), Double(,))
            Me.Gfd = DirectCast(c_Azk.Gfd.Clone(), Double(,))
            Me.Gfe = DirectCast(c_Azk.Gfe.Clone(), Double(,))
            Me.Gba = DirectCast(c_Azk.Gba.Clone(), Double(,))
            Me.Gbb = DirectCast(c_Azk.Gbb.Clone(), Double(,))
            Me.Gia = DirectCast(c_Azk.Gia.Clone(), Double(,))
            Me.Ga_s = c_Azk.Ga_s
            Me.Gb_s = c_Azk.Gb_s
            Me.Gc_s = c_Azk.Gc_s
        End Sub
    End Structure

    Public Structure GK_nami_jk
        Public np As Integer
        Public Wl As Double
        Public ni() As Double
        Public hy() As Double
        Public hd() As Double
        Public ll() As Double
        Public tt() As Double
        Public bt() As Double
        Public sw1() As Integer
        Public sw4() As Integer
        Public ram1() As Double
        Public ram2() As Double
        Public ram0() As Double
        Public hb() As Double
        ''----------------------
        Public Caln As Double

        Public Sub Init()
            ' 21 entries each, 0 to 20.
            ReDim Me.ni(20)
            ReDim Me.hy(20)
            ReDim Me.hd(20)
            ReDim Me.ll(20)
            ReDim Me.tt(20)
            ReDim Me.bt(20)
            ReDim Me.sw1(20)
            ReDim Me.sw4(20)
            ReDim Me.hb(20)
            ReDim Me.ram0(20)
            ReDim Me.ram1(20)
            ReDim Me.ram2(20)
        End Sub
        Public Sub Copy(ByVal c_Gmk As GK_nami_jk)
            Me.np = c_Gmk.np
            Me.Wl = c_Gmk.Wl
            Me.Caln = c_Gmk.Caln
            Me.ni = c_Gmk.ni.Clone()
            Me.hy = c_Gmk.hy.Clone()
            Me.hd = c_Gmk.hd.Clone()
            Me.ll = c_Gmk.ll.Clone()
            Me.tt = c_Gmk.tt.Clone()
            Me.bt = c_Gmk.bt.Clone()
            Me.sw1 = c_Gmk.sw1.Clone()
            Me.sw4 = c_Gmk.sw4.Clone()
            Me.hb = c_Gmk.hb.Clone()
            Me.ram0 = c_Gmk.ram0.Clone
            Me.ram1 = c_Gmk.ram1.Clone
            Me.ram2 = c_Gmk.ram2.Clone
        End Sub
    End Structure
    Public Structure GK_nami_jkS
        Public hd() As Double '波高hd
        Public hy() As Double '波長H
        Public ll() As Double
        Public tt() As Double
        Public bt() As Double
        Public hb() As Double
        Public R0() As Double
        Public R1() As Double
        Public R2() As Double
        Public sw1() As Integer
        Public sw2() As Integer
        Public sw4() As Integer
        Public sw5 As Integer
        Public sw_eg() As Integer
        Public sw_sg() As Integer
        Public sw_hg() As Integer
        Public Wlim As Double
        Public EpF As Double
        Public TKsg As Double
        Public mdK2 As Double
        Public SW_CAL As Integer      ' Switch for Ganmacb Calculation
        Public W_C As Double
        Public Ganmacb As Double
        Public Betae As Double
        Public Ganmae As Double
        Public Cb_C As Double
        Public Cbr_Ck As Double
        Public Clim As Double
        Public C0 As Double
        Public D0 As Double
        Public SW_DKCAL As Integer
        Public SW_DDCAL As Integer
        Public Dk As Double
        Public Kk_a As Double
        Public Ganmasp As Double
        Public SW_Ckval As Integer
        Public Ganmacl As Double


        Public Sub Init()
            ' Most arrays hold 5 entries. sw_eg has 2, and sw_sg and sw_hg have 3.
            ReDim Me.hd(4)
            ReDim Me.hy(4)
            ReDim Me.ll(4)
            ReDim Me.tt(4)
            ReDim Me.bt(4)
            ReDim Me.hb(4)
            ReDim Me.sw1(4)
            ReDim Me.sw2(4)
            ReDim Me.sw4(4)
            ReDim Me.sw_eg(1)
            ReDim Me.sw_sg(2)
            ReDim Me.sw_hg(2)
            ReDim Me.R0(4)
            ReDim Me.R1(4)
            ReDim Me.R2(4)
        End Sub
        Public Sub Copy(ByVal c_Gms As GK_nami_jkS)
            Me.hd = c_Gms.hd.Clone()
            Me.hy = c_Gms.hy.Clone()
            Me.ll = c_Gms.ll.Clone()
            Me.tt = c_Gms.tt.Clone()
            Me.bt = c_Gms.bt.Clone()
            Me.hb = c_Gms.hb.Clone()
            Me.sw1 = c_Gms.sw1.Clone()
            Me.sw2 = c_Gms.sw2.Clone()
            Me.sw4 = c_Gms.sw4.Clone()
            Me.sw5 = c_Gms.sw5
            Me.R0 = c_Gms.R0.Clone()
            Me.R1 = c_Gms.R1.Clone()
            Me.R2 = c_Gms.R2.Clone()
            Me.Wlim = c_Gms.Wlim
            Me.EpF = c_Gms.EpF
            Me.TKsg = c_Gms.TKsg
            Me.mdK2 = c_Gms.mdK2
            Me.SW_CAL = c_Gms.SW_CAL
            Me.W_C = c_Gms.W_C
            Me.Ganmacb = c_Gms.Ganmacb
            Me.Betae = c_Gms.Betae
            Me.Ganmae = c_Gms.Ganmae
            Me.Cb_C = c_Gms.Cb_C
            Me.Cbr_Ck = c_Gms.Cbr_Ck
            Me.Clim = c_Gms.Clim
            Me.C0 = c_Gms.C0

            Me.D0 = c_Gms.D0
            Me.SW_DKCAL = c_Gms.SW_DKCAL
            Me.SW_DDCAL = c_Gms.SW_DDCAL
            Me.Dk = c_Gms.Dk
            Me.Kk_a = c_Gms.Kk_a
            Me.Ganmasp = c_Gms.Ganmasp
            Me.Ganmacl = c_Gms.Ganmacl
            Me.SW_Ckval = c_Gms.SW_Ckval

            Me.sw_eg = c_Gms.sw_eg.Clone()
            Me.sw_sg = c_Gms.sw_sg.Clone()
            Me.sw_hg = c_Gms.sw_hg.Clone()
        End Sub
    End Structure

    Public Structure Fushoku_New
        Public np As Integer
        Public StLv() As Double
        Public Dval() As Double
        Public Bsyk() As Integer
        Public Sub Init()
            ' 9 entries each, 0 to 8.
            ReDim Me.StLv(8)
            ReDim Me.Dval(8)
            ReDim Me.Bsyk(8)
        End Sub
        Public Sub Copy(ByVal c_Fsk As Fushoku_New)
            Me.np = c_Fsk.np
            Me.StLv = DirectCast(c_Fsk.StLv.Clone(), Double())
            Me.Dval = DirectCast(c_Fsk.Dval.Clone(), Double())
            Me.Bsyk = DirectCast(c_Fsk.Bsyk.Clone(), Integer())
        End Sub
    End Structure

    Public Structure BKS_LST_Data
        Public GR() As Double
        Public GS() As Double
        Public mG() As Double
        Public Sub Init()
            ' 3 entries each.
            ReDim Me.GR(2)
            ReDim Me.GS(2)
            ReDim Me.mG(2)
        End Sub
        Public Sub Copy(ByVal c_K_Ks As BKS_LST_Data)
            Me.GR = DirectCast(c_K_Ks.GR.Clone(), Double())
            Me.GS = DirectCast(c_K_Ks.GS.Clone(), Double())
            Me.mG = DirectCast(c_K_Ks.mG.Clone(), Double())
        End Sub
    End Structure

    Public Structure B_Ks
        Public BeT() As Double
        Public Pft() As Double
        Public Gko() As Double
        Public GKh() As Double
        Public GPk() As Double
        Public Gqk() As Double
        Public Gak() As Double
        Public Ako() As Double
        Public AKh() As Double
        Public APk() As Double
        Public Mko() As Double
        Public MKh() As Double
        Public MPk() As Double
        Public Vko() As Double
        Public VKh() As Double
        Public VPk() As Double
        Public GPs() As Double
        Public Gc0() As Double
        Public Gn0() As Double
        Public Gh1() As Double
        Public Gh2() As Double
        Public Ga1() As Double
        Public Ga2() As Double
        Public Ga3() As Double
        Public Ga4() As Double


        Public Sub Init()
            ' All 25 arrays hold 3 entries, 0 to 2.
            ReDim Me.BeT(2)
            ReDim Me.Pft(2)
            ReDim Me.Gko(2)
            ReDim Me.GKh(2)
            ReDim Me.GPk(2)
            ReDim Me.Gqk(2)
            ReDim Me.Gak(2)
            ReDim Me.Ako(2)
            ReDim Me.AKh(2)
            ReDim Me.APk(2)
            ReDim Me.Mko(2)
            ReDim Me.MKh(2)
            ReDim Me.MPk(2)
            ReDim Me.Vko(2)
            ReDim Me.VKh(2)
            ReDim Me.VPk(2)
            ReDim Me.GPs(2)
            ReDim Me.Gc0(2)
            ReDim Me.Gn0(2)
            ReDim Me.Gh1(2)
            ReDim Me.Gh2(2)
            ReDim Me.Ga1(2)
            ReDim Me.Ga2(2)
            ReDim Me.Ga3(2)
            ReDim Me.Ga4(2)

        End Sub
        Public Sub Copy(ByVal c_Kk As B_Ks)
            Me.BeT = DirectCast(c_Kk.BeT.Clone(), Double())
            Me.Pft = DirectCast(c_Kk.Pft.Clone(), Double())
            Me.Gko = DirectCast(c_Kk.Gko.Clone(), Double())
            Me.GKh = DirectCast(c_Kk.GKh.Clone(), Double())
            Me.GPk = DirectCast(c_Kk.GPk.Clone(), Double())
            Me.Gqk = DirectCast(c_Kk.Gqk.Clone(), Double())
            Me.Gak = DirectCast(c_Kk.Gak.Clone(), Double())
            Me.Ako = DirectCast(c_Kk.Ako.Clone(), Double())
            Me.AKh = DirectCast(c_Kk.AKh.Clone(), Double())
            Me.APk = DirectCast(c_Kk.APk.Clone(), Double())
            Me.Mko = DirectCast(c_Kk.Mko.Clone(), Double())
            Me.MKh = DirectCast(c_Kk.MKh.Clone(), Double())
            Me.MPk = DirectCast(c_Kk.MPk.Clone(), Double())
            Me.Vko = DirectCast(c_Kk.Vko.Clone(), Double())
            Me.VKh = DirectCast(c_Kk.VKh.Clone(), Double())
            Me.VPk = DirectCast(c_Kk.VPk.Clone(), Double())
            Me.GPs = DirectCast(c_Kk.GPs.Clone(), Double())
            Me.Gc0 = DirectCast(c_Kk.Gc0.Clone(), Double())
            Me.Gn0 = DirectCast(c_Kk.Gn0.Clone(), Double())
            Me.Gh1 = DirectCast(c_Kk.Gh1.Clone(), Double())
            Me.Gh2 = DirectCast(c_Kk.Gh2.Clone(), Double())
            Me.Ga1 = DirectCast(c_Kk.Ga1.Clone(), Double())
            Me.Ga2 = DirectCast(c_Kk.Ga2.Clone(), Double())
            Me.Ga3 = DirectCast(c_Kk.Ga3.Clone(), Double())
            Me.Ga4 = DirectCast(c_Kk.Ga4.Clone(), Double())
        End Sub
    End Structure

    Public Structure B_Ks_data
        Public Gn() As B_Ks
        Public Sub Init()
            ReDim Me.Gn(1)
            For i As Integer = 0 To 1
                ' Each of the two B_Ks entries needs Init before use. Copy also requires Me.Gn to
                ' be allocated, because it copies into Me.Gn(i).
                Me.Gn(i).Init()
            Next
        End Sub
        Public Sub Copy(ByVal c_BK As B_Ks_data)
            For i As Integer = 0 To 1
                Me.Gn(i).Copy(c_BK.Gn(i))
            Next
        End Sub
    End Structure

    Public Structure D_Ks
        Public Gsc() As Double
        Public Sub Init()
            ReDim Me.Gsc(2)
        End Sub
        Public Sub Copy(ByVal c_MK As D_Ks)
            Me.Gsc = DirectCast(c_MK.Gsc.Clone(), Double())
        End Sub
    End Structure
    ''--------------------------------------------------------------スペクトルデータ
    Public Structure Spc_Data
        Public np As Integer
        Public Tim() As Double
        Public Gal() As Double
        Public Sub Init()
            ' 1025 entries each, 0 to 1024.
            ReDim Me.Tim(1024)
            ReDim Me.Gal(1024)
        End Sub
        Public Sub Copy(ByVal c_Spc As Spc_Data)
            Me.np = c_Spc.np
            ' When the source's np is zero or negative, np is still taken over, but Me keeps its
            ' own Tim and Gal arrays with their previous contents.
            If Me.np > 0 Then
                Me.Tim = DirectCast(c_Spc.Tim.Clone(), Double())
                Me.Gal = DirectCast(c_Spc.Gal.Clone(), Double())
            End If
        End Sub
    End Structure

    Public Structure yaita
        Public name As String
        Public I As Double
        Public Z As Double
        Public A As Double
        Public Ap As Double
        Public alf As Double
        Public np As Integer
        Public Lv() As Double
        Public koufk As Double
        '2013,9
        Public kyoyou As Double
        Public ita() As Integer
        Public Sub Init()
            name = ""
            Z = 0
            A = 0
            Ap = 0
            alf = 0
            koufk = 0
            kyoyou = 0
            np = 0
            ' Lv and ita hold 6 entries each.
            ReDim Me.Lv(5)
            ReDim Me.ita(5)
        End Sub
        Public Sub Copy(ByVal c_YIT As yaita)
            Me.name = c_YIT.name
            Me.I = c_YIT.I
            Me.Z = c_YIT.Z
            Me.A = c_YIT.A
            Me.Ap = c_YIT.Ap
            Me.alf = c_YIT.alf
            Me.np = c_YIT.np
            '-------2013,9
            Me.kyoyou = c_YIT.kyoyou
            Me.koufk = c_YIT.koufk
            Me.np = c_YIT.np
            '-------
            Me.Lv = DirectCast(c_YIT.Lv.Clone(), Double())
            Me.ita = DirectCast(c_YIT.ita.Clone(), Integer())
        End Sub
    End Structure

    Public Structure BlgData ' 挿入データ  Stockに合わせて！！
        Public Cal_sw As Integer
        Public Cal_Sp As Integer
        Public Cal_Fp As Integer
        Public sw_cju As Integer
        Public Gensui As Double
        Public Time_I As Double
        Public max_Ag As Double
        Public Spc As Spc_Data
        Public Kui_n As Integer
        Public DrtH() As Double
        Public jsnH() As Double
        Public mdKr() As Double
        Public mdWr() As Double
        Public mdTs() As Double
        Public Cmb_Fpc As Integer
        Public GalData As Double
        Public SndData As Double
        Public Njsn() As String
        '
        Public np As Integer
        Public Sub Init()
            np = 0
            Cmb_Fpc = 0
            Cal_Sp = 0
            Cal_Fp = 0
            ' 8 entries each, 0 to 7.
            ReDim Me.DrtH(7)
            ReDim Me.jsnH(7)
            ReDim Me.Njsn(7)
            ReDim Me.mdKr(7)
            ReDim Me.mdWr(7)
            ReDim Me.mdTs(7)
        End Sub
        Public Sub Copy(ByVal c_blg As BlgData)
            Me.Cal_sw = c_blg.Cal_sw
            Me.Cal_Sp = c_blg.Cal_Sp
            Me.Cal_Fp = c_blg.Cal_Fp
            Me.sw_cju = c_blg.sw_cju
            Me.Gensui = c_blg.Gensui
            Me.Time_I = c_blg.Time_I
            Me.max_Ag = c_blg.max_Ag
            Me.np = c_blg.np
            Me.Kui_n = c_blg.Kui_n
            Me.DrtH = DirectCast(c_blg.DrtH.Clone(), Double())
            Me.jsnH = DirectCast(c_blg.jsnH.Clone(), Double())
            Me.mdKr = DirectCast(c_blg.mdKr.Clone(), Double())
            Me.mdWr = DirectCast(c_blg.mdWr.Clone(), Double())
            Me.mdTs = DirectCast(c_blg.mdTs.Clone(), Double())
            ''---
            Me.Njsn = DirectCast(c_blg.Njsn.Clone(), String())
            Me.Cmb_Fpc = c_blg.Cmb_Fpc
            Me.GalData = c_blg.GalData
            Me.SndData = c_blg.SndData
        End Sub
    End Structure
    ''------------------------------------------------------------------------
    Public Structure DPos_Data
        Public np As Integer
        Public Dp() As Double
        Sub Init()
            ' 11 entries, 0 to 10.
            ReDim Me.Dp(10)
        End Sub
        Public Sub Copy(ByVal c_pD As DPos_Data)
            Me.np = c_pD.np
            Me.Dp = DirectCast(c_pD.Dp.Clone(), Double())
        End Sub
    End Structure

    ''------------------------------------------------------------------------
    Public Structure Kaju_Data
        Public ns As Integer
        Public ci() As Double
        Public cj() As Double
        Public Qi() As Double
        Public Qj() As Double
        Public Sub Init()
            ' 11 entries each, 0 to 10.
            ReDim Me.ci(10)
            ReDim Me.cj(10)
            ReDim Me.Qi(10)
            ReDim Me.Qj(10)
        End Sub
        Public Sub Copy(ByVal c_Kju As Kaju_Data)
            Me.ns = c_Kju.ns
            Me.ci = DirectCast(c_Kju.ci.Clone(), Double())
            Me.cj = DirectCast(c_Kju.cj.Clone(), Double())
            Me.Qi = DirectCast(c_Kju.Qi.Clone(), Double())
            Me.Qj = DirectCast(c_Kju.Qj.Clone(), Double())
        End Sub
    End Structure

    ''------------------------------------------------------------------------
    Public Structure kt_Kaju_Data
        Public Nms As String
        Public Kju As Kaju_Data
        Public Sub Copy(ByVal c_gpw As kt_Kaju_Data)
            Me.Nms = c_gpw.Nms
            Me.Kju.Copy(c_gpw.Kju)
        End Sub
    End Structure
    '-------------------------------------------------


    Public Structure KtlogKuiSunData
        ''' <summary>
        ''' No Init, so these arrays stay Nothing until assigned.
        ''' </summary>
        Public ns As Integer
        Public Kuikei As Double
        Public Atsu() As Double
        Public A() As Double
        Public Im() As Double
        Public Z() As Double
        Public r() As Double
    End Structure
    ''' <summary>
    ''' No Init, so these arrays stay Nothing until assigned.
    ''' </summary>
    Public Structure Ktlog_H_SunData
        Public ns As Integer
        Public Sers As String
        Public H() As Double
        Public B() As Double
        Public t1() As Double
        Public t2() As Double
        Public A() As Double
        Public Ix() As Double
        Public Iy() As Double
        Public zx() As Double
        Public zy() As Double
    End Structure
    Public Structure Picture_Disp
        Public scl As Double
        Public kx As Double
        Public ky As Double
        Public Gx As Integer
        Public Gy As Integer
    End Structure
    Public pd As Picture_Disp
    Public sd As Picture_Disp

    Public Structure SaveCheck_Flg
        Public Yes As Boolean    ''変更あり
        Public No As Boolean
        Public Cancel As Boolean
    End Structure
    Public hozon As SaveCheck_Flg

    ''-------------------------------------------------------------
    Public AUTO_SW As Boolean = False
    ''' <summary>
    ''' In VB, True stored in an Integer is -1, so LoadSw starts at -1, not 1.
    ''' </summary>
    Public LoadSw As Integer = True

    ''' <summary>
    ''' Each of these arrays holds 5 entries, 0 to 4.
    ''' </summary>
    Public Kui_Mj(4) As String
    Public At_Mj1(4) As String
    Public At_Mj2(4) As String

    Public Hk_Nm(4) As Integer
    Public chk_Flg(2) As Integer

    Public Cmb_n() As Integer
    Public n_wv As Integer
    Public Cmb_wv() As Integer
    Public C_n_wv As Integer
    ''' <summary>
    ''' Kek and KTk hold 21 entries (0 to 20) and KTg holds 2. Each element's arrays are Nothing
    ''' until its Init is called.
    ''' </summary>
    Public Kek(20) As Kekka_Data
    Public KTk(20) As KT_Kyy_Data
    Public KTg(1) As KT_Gnk_Data

    Public Structure Kekka_Data
        Public WlName As String
        Public Wl As Double
        Public HGsw As Integer
        Public YTsw As Integer
        Public Osw() As Integer
        Public Ofj() As Double
        Public Off() As Double
        Public Osgt() As Double
        Public Osgba() As Double
        Public psw() As Integer
        Public sltL(,) As Double
        Public sltLs(,) As Double
        Public khi As Double
        Public heni() As Double
        Public Sijsw() As Integer
        Public Sra() As Double
        Public Snn() As Double
        Public Sff() As Double
        Public Sru() As Double
        Public Srt() As Double
        Public Sww() As Double

        Public f_nm As String
        Public f_tk As Double
        Public fYsw As Integer

        Public f_sw As Integer
        Public rnfmax As Double
        Public rp As Double
        Public ra As Double
        Public sg0 As Double
        Public sg1 As Double
        Public sg2 As Double
        Public ae As Double
        Public bb As Double
        Public uhn0 As Double
        Public uhn1 As Double
        Public m_SdRd1 As Double
        Public m_SdRd2 As Double
        Public lln As Double
        Public ksu As Double
        Public len As Double
        Public hnk As Integer
        Public bln As Double
        Public llg As Double
        Public ksg As Double
        Public lng As Double
        Public blg As Double
        Public D_Ptn As Integer
        Public tgh As Double

        ''' <summary>
        ''' Per-case arrays hold 11 entries. sltL and sltLs are 11 by 2.
        ''' </summary>
        Public Sub Init()
            ReDim Me.Osw(10)
            ReDim Me.Ofj(10)
            ReDim Me.Off(10)
            ReDim Me.Osgt(10)
            ReDim Me.Osgba(10)
            ReDim Me.heni(10)

            ReDim Me.Sijsw(10)
            ReDim Me.Sra(10)
            ReDim Me.Snn(10)
            ReDim Me.Sff(10)
            ReDim Me.Sru(10)
            ReDim Me.Srt(10)
            ReDim Me.Sww(10)

            ReDim Me.psw(10)
            ReDim Me.sltL(10, 1)
            ReDim Me.sltLs(10, 1)
        End Sub


    End Structure
    Public Structure KT_Kyy_Data
        Public WlName As String
        Public WL As Double
        Public HGsw As Integer
        Public YTsw As Integer
        Public ksw(,) As Integer
        Public j_sw() As Integer
        Public h_sw() As Integer
        Public sigcv() As Double
        Public sigch() As Double
        Public sigca() As Double
        Public tauv() As Double
        Public tauvt() As Double
        Public tauh() As Double
        Public taua() As Double
        Public tauat() As Double '--用途変更（岩盤根入れ時の"aq"比較）
        Public la() As Double
        Public lb() As Double
        Public lz() As Double
        Public Sub Init()
            ' ksw is 11 by 4 and the other arrays hold 11 entries.
            ReDim Me.ksw(10, 3)
            ReDim Me.j_sw(10)
            ReDim Me.h_sw(10)
            ReDim Me.sigcv(10)
            ReDim Me.sigch(10)
            ReDim Me.sigca(10)
            ReDim Me.tauv(10)
            ReDim Me.tauvt(10)
            ReDim Me.tauh(10)
            ReDim Me.taua(10)
            ReDim Me.tauat(10)
            ReDim Me.la(10)
            ReDim Me.lb(10)
            ReDim Me.lz(10)
        End Sub
    End Structure

    Public Structure KT_Gnk_Data
        Public ksw(,) As Integer
        Public gisdv0() As Double
        Public gisdv1() As Double
        Public la() As Double
        Public lb() As Double
        Public lz0() As Double
        Public lz1() As Double
        Public tuh() As Double
        Public fpgb() As Double
        '- 2016/07/22 RENKO-151 (１扁平杭）対案（その１３－２）
        Public giVdVpd0() As Double
        Public giVdVpd1() As Double
        Public giPdPud() As Double
        Public giMdMud() As Double

        Public giVdVud() As Double '---用途変更（鉛直）
        '-----------------end
        Public Sub Init()
            ' ksw is 11 by 6 and the other arrays hold 11 entries.
            ReDim Me.ksw(10, 5)
            ReDim Me.gisdv0(10)
            ReDim Me.gisdv1(10)
            ReDim Me.la(10)
            ReDim Me.lz0(10)
            ReDim Me.lb(10)
            ReDim Me.lz1(10)
            ReDim Me.tuh(10)
            ReDim Me.fpgb(10)
            ReDim Me.giVdVpd0(10)
            ReDim Me.giVdVpd1(10)
            ReDim Me.giPdPud(10)
            ReDim Me.giMdMud(10)
            ReDim Me.giVdVud(10)
        End Sub
    End Structure

    Public Structure BKS_Data
        Public KOK As BKS_LST_Data
        Public KSO As BKS_LST_Data
        Public KSH As BKS_LST_Data
        Public KFS As BKS_LST_Data
    End Structure

    ''' <summary>
    ''' No Init, so KNum stays Nothing until assigned.
    ''' </summary>
    Public Structure KT_khn_Data
        Public N_Ptn As Integer  ''2014・１・９時点の      1〜１８回転（変更）
        Public D_ptn As Integer
        Public D_ptk As Integer
        Public D_ptg As Integer
        Public N_Kui As Integer  ''検討結果-杭打設時に対応
        Public D_ptc As Integer
        Public sw_f_smn As Integer
        Public NkPTN As Integer
        Public DkPTN As Integer

        Public GK_SW As Integer  ' 1=鋼管杭 2=ＰＨＣ杭（横方向Ｒ／Ｆ）3=ＰＨＣ杭（縦方向Ｒ／Ｆ）

        Public Jr_sw As Integer
        Public KNum() As Integer
        Public Nre_sw As Integer

        Public jrt_sw As Integer   ''2017,08
        Public yit_sw As Integer

    End Structure

    Public frmMainName As String

    Public eltenia_newName As String
    ''-打込み杭-振動による動的解析を行う-< モデル地盤を使用しない>の<計算条件> ---------------
    Public nami_no() As Integer
    Public n_yt_sw() As Integer
    Public cBlg As BlgData

    Public ErrIndex As Integer
    Public ErType As Integer
    Public ErNumber As Integer
    Public ErMsgMoji As String
    Public ErMsgTitl As String

    Public Structure Prst_data
        Public khn As khn_data   '//条件グループ
        Public CalNum As Integer
        Public Cs() As Case_data
        Public Std As Std_data
        Public CalDoNum As Integer
        Public ReadCsID As Integer
        Public KeiFlg As Integer
        Public AtsuFlg As Integer
        Public ZaiFlg As Integer
        Public ski_sw As Integer
        Public Kka_Ptn As Integer
        Public Ptn_Name() As String
        Public Kt_Ptn As Integer
        Public KuiNum As Integer
        Public KeiNum As Integer
        Public Slct_Kei() As Double
        Public b_sw As Integer
        '採用ケース追加要望Ｎｏ３ (雛形越のプレ杭)  11-4-19
        '2011.04.19	プレストレストの計算書出力 2011,2,23
        Public DspRsltFlg As Integer  ' 1--> A断面　　　2-->B断面
        Public ReadCaseNo As Integer

        ''' <summary>
        ''' khn.Init must come first, because it allocates Atsu, kAtsu and kZai, which the loop
        ''' below fills. Kei.Init and Zai.Init allocate the arrays that khn.Init leaves unset.
        ''' </summary>
        Public Sub Init()
            khn.Init()
            khn.Kei.Init()
            khn.Zai.Init()
            ' i covers kZai and the first index of kAtsu only from 0 to 2, although both are sized
            ' to MAXPRSTKUINUM (3). j runs to MAXPRSTKEINUM inclusive, so all 41 entries are
            ' covered. Atsu(j) is re-initialised on each pass of i with the same result.
            For i As Integer = 0 To 2
                khn.kZai(i).Init()
                For j = 0 To Include.MAXPRSTKEINUM
                    khn.Atsu(j).Init()
                    khn.kAtsu(i, j).Init()
                Next
            Next
            Std.Jbk.Init()
            Std.Kui.Init()
            Std.Ctn.Init()
            Me.KeiFlg = 0
            Me.AtsuFlg = 0
            Me.ZaiFlg = 0
        End Sub
        ''' <summary>
        ''' Me must have been through Init. Std.Jbk.ksu_a, khn.kAtsu and khn.kZai are written into
        ''' Me's existing arrays, while khn.Atsu and the chkFlg and slct arrays are replaced by
        ''' clones.
        ''' </summary>
        Public Sub Copy(ByVal c_prst As Prst_data)
            Me.khn.ItaDifFlg = c_prst.khn.ItaDifFlg
            Me.khn.ZaiDifFlg = c_prst.khn.ZaiDifFlg
            Me.khn.BziAutoFlg = c_prst.khn.BziAutoFlg
            Me.khn.Kei.slct_n = c_prst.khn.Kei.slct_n
            Me.khn.Kei.slct_Kei = DirectCast(c_prst.khn.Kei.slct_Kei.Clone(), Double())
            Me.khn.Kei.slct_KeiID = DirectCast(c_prst.khn.Kei.slct_KeiID.Clone(), Integer())
            Me.khn.Kei.chkFlg = DirectCast(c_prst.khn.Kei.chkFlg.Clone(), Integer())
            ' Clone on an array of structures copies each element, but arrays held inside those
            ' elements stay shared with the source. The loop below gives slct_Atsu and chkFlg of
            ' each entry it visits their own clones, so edits to Me do not reach c_prst.
            Me.khn.Atsu = DirectCast(c_prst.khn.Atsu.Clone(), khn_data.Atsu_data())

            For j = 0 To Include.MAXPRSTKEINUM
                Me.khn.Atsu(j).slct_n = c_prst.khn.Atsu(j).slct_n
                Me.khn.Atsu(j).AllSlctFlg = c_prst.khn.Atsu(j).AllSlctFlg
                Me.khn.Atsu(j).slct_Atsu = DirectCast(c_prst.khn.Atsu(j).slct_Atsu.Clone(), Double())
                Me.khn.Atsu(j).chkFlg = DirectCast(c_prst.khn.Atsu(j).chkFlg.Clone(), Integer())

                ' The bound comes from the global Eltenia.kjk.k_n, not from c_prst. Init allocates
                ' arrays only for k indices 0 to 2, so on instances prepared by Init alone, k_n
                ' must not exceed 3. Otherwise Clone is called on an array that was never
                ' allocated.
                For k As Integer = 0 To Eltenia.kjk.k_n - 1
                    Me.khn.kAtsu(k, j).slct_n = c_prst.khn.kAtsu(k, j).slct_n
                    Me.khn.kAtsu(k, j).AllSlctFlg = c_prst.khn.kAtsu(k, j).AllSlctFlg
                    Me.khn.kAtsu(k, j).slct_Atsu = DirectCast(c_prst.khn.kAtsu(k, j).slct_Atsu.Clone(), Double())
                    Me.khn.kAtsu(k, j).chkFlg = DirectCast(c_prst.khn.kAtsu(k, j).chkFlg.Clone(), Integer())
                Next
            Next
            Me.khn.Zai.slct_n = c_prst.khn.Zai.slct_n
            Me.khn.Zai.slct_Zai = DirectCast(c_prst.khn.Zai.slct_Zai.Clone(), Integer())
            Me.khn.Zai.chkFlg = DirectCast(c_prst.khn.Zai.chkFlg.Clone(), Integer())
            ' Same bound as in the kAtsu loop above: k_n from the global Eltenia, and only k indices 0
            ' to 2 are prepared by Init.
            For k As Integer = 0 To Eltenia.kjk.k_n - 1
                Me.khn.kZai(k).slct_n = c_prst.khn.kZai(k).slct_n
                Me.khn.kZai(k).slct_Zai = DirectCast(c_prst.khn.kZai(k).slct_Zai.Clone(), Integer())
                Me.khn.kZai(k).chkFlg = DirectCast(c_prst.khn.kZai(k).chkFlg.Clone(), Integer())
            Next

            ' ksu_a is overwritten element by element in Me's existing array, which needs at least
            ' 4 entries. Any structure that shares this array through plain assignment sees the
            ' new values too.
            For i As Integer = 0 To 3
                Me.Std.Jbk.ksu_a(i) = c_prst.Std.Jbk.ksu_a(i)
            Next
            Me.Std.Kui.ksu_d = c_prst.Std.Kui.ksu_d
            Me.Std.Kui.marume = c_prst.Std.Kui.marume
            Me.Std.Jbk.ZahyoFlg = DirectCast(c_prst.Std.Jbk.ZahyoFlg.Clone(), Integer())
            Me.Std.Ctn.Kaburi1 = c_prst.Std.Ctn.Kaburi1
            Me.Std.Ctn.Kaburi2 = c_prst.Std.Ctn.Kaburi2
            Me.Std.Ctn.Slope = c_prst.Std.Ctn.Slope
            Me.Std.Ctn.IchiFlg = c_prst.Std.Ctn.IchiFlg

        End Sub
        Public Structure khn_data
            Public Kei As KuiKei_data '//条件グループ--杭径
            Public Atsu() As Atsu_data
            Public kAtsu(,) As Atsu_data
            Public Zai As Zai_data '//条件グループ--杭種，g，
            Public kZai() As Zai_data '//条件グループ--杭種，g，
            Public ItaDifFlg As Integer
            Public ZaiDifFlg As Integer
            Public BziAutoFlg As Integer

            Sub Init()
                Me.ItaDifFlg = 0
                Me.ZaiDifFlg = 0
                Me.BziAutoFlg = 1
                ' Atsu gets 41 entries, kAtsu 4 by 41 and kZai 4, so the first index of kAtsu and
                ' kZai runs from 0 to 3.
                ReDim Me.Atsu(Include.MAXPRSTKEINUM)
                ReDim Me.kAtsu(Include.MAXPRSTKUINUM, Include.MAXPRSTKEINUM)
                ReDim Me.kZai(Include.MAXPRSTKUINUM)
            End Sub

            Public Structure KuiKei_data
                Public slct_n As Integer
                Public slct_Kei() As Double
                Public slct_KeiID() As Integer
                Public chkFlg() As Integer
                Sub Init()
                    Me.slct_n = 0
                    ' 41 entries each, 0 to MAXPRSTKEINUM.
                    ReDim Me.slct_Kei(Include.MAXPRSTKEINUM)
                    ReDim Me.slct_KeiID(Include.MAXPRSTKEINUM)
                    ReDim Me.chkFlg(Include.MAXPRSTKEINUM)
                End Sub
            End Structure

            Public Structure Zai_data
                Public slct_n As Integer       ''1-->考慮する
                Public slct_Zai() As Integer
                Public chkFlg() As Integer
                Sub Init()
                    Me.slct_n = 0
                    ' 5 entries each, 0 to MAXPRSTZAIKOKNNUM.
                    ReDim Me.slct_Zai(Include.MAXPRSTZAIKOKNNUM)
                    ReDim Me.chkFlg(Include.MAXPRSTZAIKOKNNUM)   ''1-->考慮する
                End Sub
            End Structure
            Public Structure Atsu_data
                Public slct_n As Integer
                Public slct_Atsu() As Double
                Public chkFlg() As Integer
                Public AllSlctFlg As Integer
                Sub Init()
                    Me.slct_n = 0
                    Me.AllSlctFlg = 0
                    ' 21 entries each, 0 to 20.
                    ReDim Me.slct_Atsu(20)
                    ReDim Me.chkFlg(20)
                End Sub
            End Structure
        End Structure

        Public Structure Std_data
            Public Jbk As Jbk_Std
            Public Kui As Kui_Std
            Public Ctn As Ctn_Std
            Public Structure Jbk_Std
                Public ksu_a() As Double '//条件グループ杭基準面上震度
                Public ZahyoFlg() As Integer '//条件グループ座標
                Public Sub Init()
                    ' Defaults for the four entries are 1, 2.5, 2.5 and 1.
                    ReDim Me.ksu_a(3)
                    Me.ksu_a(0) = 1
                    Me.ksu_a(1) = 2.5
                    Me.ksu_a(2) = 2.5
                    Me.ksu_a(3) = 1
                    ReDim Me.ZahyoFlg(50)
                End Sub
            End Structure
            Public Structure Kui_Std
                Public ksu_d As Double '//条件グループ杭基準面下震度
                Public marume As Double
                Public Sub Init()
                    Me.ksu_d = 1
                    ' In VB, / is floating-point division, so this is 0.5, not 0.
                    Me.marume = 1 / 2
                End Sub
            End Structure
            Public Structure Ctn_Std
                Public Kaburi1 As Double '//条件グループかぶり１（杭芯?[面?
                Public Kaburi2 As Double         '//条件グループかぶり２（杭芯筋面?
                Public Slope As Double '//条件グループ勾配
                Public IchiFlg As Integer '//条件グループフーチング幅と杭位置
                Public Sub Init()
                    Me.Kaburi1 = 0.0
                    Me.Kaburi2 = 0.0
                    Me.Slope = 0.0
                    Me.IchiFlg = 0
                End Sub
            End Structure
        End Structure

        Public Structure Case_data
            Public ID As Integer
            Public Kei As Double
            Public Atsu() As Double
            Public ZaiFlg() As Integer
            ''' <summary>
            ''' Atsu and ZaiFlg get 4 entries each. Grid and Rst are not prepared by this Init.
            ''' </summary>
            Public Sub Init()
                ReDim Me.Atsu(3)
                ReDim Me.ZaiFlg(3)
            End Sub

            Public Grid As Grid_Info
            Public Structure Grid_Info
                Public ID As Integer
                Public RowNo As Integer
            End Structure

            Public Rst As Result_Data
            Public Structure Result_Data
                Public NgFlg As Integer  ' 0:OK  1:NG
                Public Ptn() As CaseRslt_data
                Public Structure CaseRslt_data
                    Public Oryk() As Double
                    Public Heni As Double
                    Public Shiji() As Double
                    Public Sub Init()
                        ReDim Me.Oryk(10)
                        Me.Heni = 0.0
                        ReDim Me.Shiji(10)
                    End Sub
                End Structure

                Public Kt_Gyo() As KTGyoRslt_data
                Public Structure KTGyoRslt_data
                    Public ksw(,) As Integer
                    Public j_sw() As Integer
                    Public sigc() As Double
                    Public tauv() As Double
                    Public tauvt() As Double
                    Public Jiku() As Double
                    Public Mom() As Double
                    ' 2015/05/02 プレスト継手の杭体応力度照査表示追加
                    Public sigch() As Double
                    Public tauh() As Double
                    '
                    Public Sub Init()
                        ' ksw is 11 by 6 and the other arrays hold 11 entries.
                        ReDim Me.ksw(10, 5)
                        ReDim Me.j_sw(10)
                        ReDim Me.sigc(10)
                        ReDim Me.tauv(10)
                        ReDim Me.tauvt(10)
                        ReDim Me.Jiku(10)
                        ReDim Me.Mom(10)
                        ReDim Me.sigch(10)
                        ReDim Me.tauh(10)
                    End Sub
                End Structure
                Public Mx_KtGyo As MaxKTGyoRslt_data
                Public Structure MaxKTGyoRslt_data
                    Public Maxsigc() As Double
                    Public Maxtau() As Double
                    Public MaxJiku() As Double
                    Public MaxMom() As Double
                    ' 2015/05/02 プレスト継手の杭体応力度照査表示追加
                    Public Maxsigch() As Double
                    Public Maxtauh() As Double
                    '
                    Public Sub Init()
                        ReDim Me.Maxsigc(10)
                        ReDim Me.Maxtau(10)
                        ReDim Me.MaxJiku(10)
                        ReDim Me.MaxMom(10)
                        ReDim Me.Maxsigch(10)
                        ReDim Me.Maxtauh(10)
                    End Sub
                End Structure

                Public Kt_Kwn() As KTKwnRslt_data
                Public Structure KTKwnRslt_data
                    Public ksw(,) As Integer
                    Public gisdv() As Double
                    Public gisdvt() As Double
                    Public Jiku() As Double
                    Public Mom() As Double
                    ''-------------2016,07,25 開端計算用
                    Public gisdh() As Double         ''?水平変位度　2016,01,22
                    ''----end----
                    Public Sub Init()
                        ' ksw is 11 by 6 and the other arrays hold 11 entries.
                        ReDim Me.ksw(10, 5)
                        ReDim Me.gisdv(10)
                        ReDim Me.gisdvt(10)
                        ReDim Me.Jiku(10)
                        ReDim Me.Mom(10)
                        ''-------------2016,07,25 開端計算用
                        ReDim Me.gisdh(10)
                        ''----end----
                    End Sub
                End Structure
                Public Mx_KtKwn As MaxKTKwnRslt_data
                Public Structure MaxKTKwnRslt_data
                    Public Maxgisdv() As Double
                    Public Maxgisdvt() As Double
                    Public MaxJiku() As Double
                    Public MaxMom() As Double
                    ''------------2016,07,25 開端計算用
                    Public Maxgisdh() As Double
                    ''----end----
                    Public Sub Init()
                        ReDim Me.Maxgisdv(10)
                        ReDim Me.Maxgisdvt(10)
                        ReDim Me.MaxJiku(10)
                        ReDim Me.MaxMom(10)
                        ''------------2016,07,25 開端計算用
                        ReDim Me.Maxgisdh(10)
                        ''----end----
                    End Sub
                End Structure

                Public MaxOryk() As Double
                Public MaxHeni As Double
                Public MaxShiji() As Double

                Public Neire() As Double

                Public F_sw() As Integer '浮き上がりの　照査スイッチ　0:OK 1:NG
                ' 2015/05/02 プレスト継手の杭体応力度照査表示追加
                Public Frictn1() As Double  ' ks=1の際の摩擦力
                Public Frictn2() As Double  ' ks=1の際の摩擦力＋自重

                Public CalFlg As Integer  ' 0-->未計算  1-->計算済み
                Public ErrMsg As String '計算保留時にエラーメッセージ格納

                ''' <summary>
                ''' Ptn and Kt_Gyo get 21 entries and Kt_Kwn gets 3. The arrays inside each element
                ''' stay Nothing until that element's own Init runs.
                ''' </summary>
                Sub Init()
                    Me.NgFlg = 0
                    ReDim Me.Ptn(20)

                    ReDim Me.Kt_Gyo(20)
                    ReDim Me.Kt_Kwn(2)
                    ReDim Me.MaxOryk(10)
                    Me.MaxHeni = 0.0
                    ReDim Me.MaxShiji(10)
                    ReDim Me.Neire(10)
                    ReDim Me.F_sw(10)
                    ReDim Me.Frictn1(10)
                    ReDim Me.Frictn2(10)
                    Me.CalFlg = 0
                    Me.ErrMsg = ""
                End Sub
            End Structure

        End Structure
    End Structure

    Public cSpc As Spc_Data  ''V201
    ''-------------------------------------------------------------------------

    Public Hko_Flg As Integer
    Public Kka As KT_khn_Data

End Module
