''' <summary>
''' Loads and saves the curtain-wall section-calculation input held in the shared Cal_CWL globals,
''' as a Shift-JIS text file of space-separated values read line by line. Read_Cwall_Kg and
''' OpenFile_CWL both recreate the two-element CWk, CWg and CWh arrays, reset the shared records
''' with Init, and parse a header line. Depending on kozo_sw and GK_SW they then fill either the CWk
''' strength-check records or the CWg, CWt and CWh limit-state records; the two readers differ in
''' how many fields each record line carries. SaveFile_CWL writes the same globals back in the line
''' order OpenFile_CWL expects. Because every value lives in module-level state, each load replaces
''' what was there before, and a save writes whatever the globals hold at that moment.
''' </summary>
Module FILE_IO_CW
    ''' <summary>
    ''' Loads a curtain-wall input file into the Cal_CWL globals using a shorter per-record layout
    ''' than OpenFile_CWL. It returns kozo_sw + sw_Cwl on success and -1 if anything throws. The
    ''' body is parsed whenever kozo_sw is 0, whatever the value of sw_Cwl, which is where its
    ''' behaviour parts from OpenFile_CWL.
    ''' </summary>
    Public Function Read_Cwall_Kg(OpenFileName As String)

        ' Holds the tokens of the current line only; each ReadLine/Split replaces it, so every
        ' field of a line must be taken before the next line is read.
        Dim StrRead() As String

        Dim i As Integer
        Dim j As Integer
        Dim n As Integer
        ' nn serves twice, first as the index for the Init loop and then as the record index while
        ' parsing.
        Dim nn As Integer

        ' Each array is declared with upper bound 1, so it has exactly two elements, index 0 and
        ' 1. The record loops run 0 To cw_ccl, so cw_ccl must be 0 or 1; a value of 2 fails on the
        ' third record and ends the load through the Catch.
        Cal_CWL.CWk = New Cal_CWL.CWL_Kyy_Data(1) {}
        Cal_CWL.CWg = New Cal_CWL.CWL_Gnk_Data(1) {}
        Cal_CWL.CWh = New Cal_CWL.CWL_GKH_Data(1) {}
        '配列の初期化
        Call Cal_CWL.CWL.Init()
        ' CWL (on the line above) and CWt are reset before any parsing, so fields that the chosen
        ' layout does not read keep their Init values instead of leftovers from an earlier load.
        ' CWk elements get no Init call here, only the fresh array.
        Call Cal_CWL.CWt.Init()
        ' Resets both CWg and both CWh elements, indices 0 and 1, matching the two-element arrays
        ' just created.
        For nn = 0 To 1
            Call Cal_CWL.CWg(nn).Init()
            Call Cal_CWL.CWh(nn).Init()
        Next nn

        ' Everything that can fail on bad input (opening, reading past the end, short lines,
        ' out-of-range indices) sits inside this Try, so one Catch covers all of it.
        Try
            ' Shift-JIS decoding matches what SaveFile_CWL writes, so the Japanese names and
            ' heading text decode the same way. A missing or locked file throws here and produces
            ' -1.
            Using cReader As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' ReadLine returns Nothing at end of file, and Split on Nothing throws, so an
                ' empty file or a file that ends early lands in the Catch.
                StrRead = cReader.ReadLine.Split(" ")
                ' Val turns each token into a Double, giving 0 for an empty or non-numeric token
                ' and stopping at the first character that cannot be part of a number. Splitting
                ' on a single space yields an empty token for each extra space, so two spaces
                ' between values shift every later index by one.
                Cal_CWL.CWL.kozo_sw = Val(StrRead(0))
                Cal_CWL.CWL.GK_SW = Val(StrRead(1))
                Cal_CWL.CWL.cw_ccl = Val(StrRead(2))
                Cal_CWL.CWL.sw_TKK_cwl = Val(StrRead(3))
                Cal_CWL.CWL.TKK_cwl(0) = Val(StrRead(4))
                Cal_CWL.CWL.TKK_cwl(1) = Val(StrRead(5))
                Cal_CWL.CWL.nen = Val(StrRead(6))
                ' The eighth header token is optional: a seven-token header such as "0 1 1 0 3 5
                ' 10" leaves StrRead.Length at 7, so sw_Cwl becomes 0 and the file loads as if the
                ' flag were off.
                If StrRead.Length > 7 Then
                    Cal_CWL.CWL.sw_Cwl = Val(StrRead(7))
                Else
                    Cal_CWL.CWL.sw_Cwl = 0
                End If

                ' Any nonzero kozo_sw means only the header is read and all records keep their
                ' Init values. GK_SW then selects the strength-check layout when 0 and the
                ' limit-state layout for any other value.
                If Cal_CWL.CWL.kozo_sw = 0 Then
                    If Cal_CWL.CWL.GK_SW = 0 Then    'カーテンウォール形式：強度の確認
                        ' The line after the header holds heading text, consumed without parsing;
                        ' SaveFile_CWL writes a label there.
                        cReader.ReadLine()
                        ' cw_ccl is the last record index, not a count: 0 reads one record into
                        ' CWk(0), 1 reads two. Each strength-check record takes three lines in
                        ' this layout.
                        For nn = 0 To Cal_CWL.CWL.cw_ccl
                            ' First record line: the name followed by ten numbers, eleven tokens
                            ' in all, read by fixed position.
                            StrRead = cReader.ReadLine.Split(" ")
                            ' The name is kept as the raw first token, so a name containing a
                            ' space would push every number on this line one position to the
                            ' right.
                            Cal_CWL.CWk(nn).nami_name = StrRead(0)
                            Cal_CWL.CWk(nn).nm_tks = Val(StrRead(1))
                            Cal_CWL.CWk(nn).jyo_ji_sw = Val(StrRead(2))
                            Cal_CWL.CWk(nn).swz = Val(StrRead(3))
                            Cal_CWL.CWk(nn).wd = Val(StrRead(4))
                            Cal_CWL.CWk(nn).ld = Val(StrRead(5))
                            Cal_CWL.CWk(nn).Mmax1 = Val(StrRead(6))
                            Cal_CWL.CWk(nn).Mmax2 = Val(StrRead(7))
                            Cal_CWL.CWk(nn).Md = Val(StrRead(8))
                            Cal_CWL.CWk(nn).Sd = Val(StrRead(9))
                            Cal_CWL.CWk(nn).nm_ya_sw = Val(StrRead(10))
                            ' In this layout the second line has only three tokens (hd, dd,
                            ' pitch); OpenFile_CWL expects six here.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWk(nn).hd = Val(StrRead(0))
                            Cal_CWL.CWk(nn).dd = Val(StrRead(1))
                            Cal_CWL.CWk(nn).pitch = Val(StrRead(2))
                            ' The third line carries just the three allowable values. OpenFile_CWL
                            ' instead reads four lines per record and finds these three at the end
                            ' of its fourth line, so a file has to be read by the function whose
                            ' layout it follows.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWk(nn).sgca = Val(StrRead(0))
                            Cal_CWL.CWk(nn).sgsa = Val(StrRead(1))
                            Cal_CWL.CWk(nn).taua = Val(StrRead(2))
                        Next nn
                    Else                         'カーテンウォール形式：限界状態
                        ' Skips the heading line of the limit-state layout without parsing it.
                        cReader.ReadLine()

                        StrRead = cReader.ReadLine.Split(" ")
                        ' Only the first token counts; a label written after the number does not
                        ' change it, because Val stops at the first character that cannot belong
                        ' to a number.
                        Cal_CWL.CWL.g_Cnt = Val(StrRead(0))

                        ' Each limit-state record takes thirteen lines here: a name line and
                        ' twelve numeric lines. OpenFile_CWL's layout uses nineteen lines per
                        ' record, so the two are not interchangeable.
                        For nn = 0 To Cal_CWL.CWL.cw_ccl
                            StrRead = cReader.ReadLine.Split(" ")
                            ' Only the first token is kept, so a member name is cut at its first
                            ' space.
                            Cal_CWL.CWg(nn).nnm = StrRead(0)    '部材名
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).swa = Val(StrRead(0))
                            Cal_CWL.CWg(nn).swb = Val(StrRead(1))
                            Cal_CWL.CWg(nn).swc = Val(StrRead(2))
                            Cal_CWL.CWg(nn).HL = Val(StrRead(3))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).pa = Val(StrRead(0))
                            Cal_CWL.CWg(nn).pb = Val(StrRead(1))
                            Cal_CWL.CWg(nn).pc = Val(StrRead(2))
                            Cal_CWL.CWg(nn).pd = Val(StrRead(3))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).hh = Val(StrRead(0))
                            Cal_CWL.CWg(nn).ll = Val(StrRead(1))
                            Cal_CWL.CWg(nn).tg = Val(StrRead(2))
                            Cal_CWL.CWg(nn).KH = Val(StrRead(3))
                            ' Only the (0,0), (0,1) and (1,0) cells of gmf and gmi are filled in
                            ' this function; (1,1) keeps its Init value. The same three-cell
                            ' pattern holds for gba, gbb, pp, md and sd below.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).gmf(0, 0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).gmf(0, 1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).gmf(1, 0) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).gmi(0, 0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).gmi(0, 1) = Val(StrRead(4))
                            Cal_CWL.CWg(nn).gmi(1, 0) = Val(StrRead(5))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).gba(0, 0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).gba(0, 1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).gba(1, 0) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).gbb(0, 0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).gbb(0, 1) = Val(StrRead(4))
                            Cal_CWL.CWg(nn).gbb(1, 0) = Val(StrRead(5))
                            ' Seven tokens here: fck, the two fcd values, the two gmc values and
                            ' both fvcd values. OpenFile_CWL reads only the first five on this
                            ' line and takes fvcd from a later line.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).fck = Val(StrRead(0))
                            Cal_CWL.CWg(nn).fcd(0) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).fcd(1) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).gmc(0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).gmc(1) = Val(StrRead(4))
                            Cal_CWL.CWg(nn).fvcd(0) = Val(StrRead(5))
                            Cal_CWL.CWg(nn).fvcd(1) = Val(StrRead(6))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).fyk = Val(StrRead(0))
                            Cal_CWL.CWg(nn).fyd(0) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).fyd(1) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).gms(0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).gms(1) = Val(StrRead(4))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).pp(0, 0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).pp(0, 1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).pp(1, 0) = Val(StrRead(2))
                            ' md gets three cells and mp six of its eight, the two (1,1,x) cells
                            ' being left at their Init values; sd and sp on the next line follow
                            ' the same pattern.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).md(0, 0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).md(0, 1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).md(1, 0) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).mp(0, 0, 0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).mp(0, 0, 1) = Val(StrRead(4))
                            Cal_CWL.CWg(nn).mp(0, 1, 0) = Val(StrRead(5))
                            Cal_CWL.CWg(nn).mp(0, 1, 1) = Val(StrRead(6))
                            Cal_CWL.CWg(nn).mp(1, 0, 0) = Val(StrRead(7))
                            Cal_CWL.CWg(nn).mp(1, 0, 1) = Val(StrRead(8))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).sd(0, 0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).sd(0, 1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).sd(1, 0) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).sp(0, 0, 0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).sp(0, 0, 1) = Val(StrRead(4))
                            Cal_CWL.CWg(nn).sp(0, 1, 0) = Val(StrRead(5))
                            Cal_CWL.CWg(nn).sp(0, 1, 1) = Val(StrRead(6))
                            Cal_CWL.CWg(nn).sp(1, 0, 0) = Val(StrRead(7))
                            Cal_CWL.CWg(nn).sp(1, 0, 1) = Val(StrRead(8))
                            ' Five tokens with pt last; OpenFile_CWL reads only four here and
                            ' takes pt from the following line.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).bb = Val(StrRead(0))
                            Cal_CWL.CWg(nn).da = Val(StrRead(1))
                            Cal_CWL.CWg(nn).db = Val(StrRead(2))
                            Cal_CWL.CWg(nn).dd = Val(StrRead(3))
                            Cal_CWL.CWg(nn).pt = Val(StrRead(4))
                            ' Ec comes before Es on this line, whereas OpenFile_CWL reads Es
                            ' first; the last record line in this layout also carries k1 to k3.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).Ec = Val(StrRead(0))
                            Cal_CWL.CWg(nn).Es = Val(StrRead(1))
                            Cal_CWL.CWg(nn).k1 = Val(StrRead(2))
                            Cal_CWL.CWg(nn).k2 = Val(StrRead(3))
                            Cal_CWL.CWg(nn).k3 = Val(StrRead(4))
                        Next nn

                        ' After the last record come the transom values in the single CWt record,
                        ' which is not indexed by record.
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.Tr_sw = Val(StrRead(0))     'トランサム
                        Cal_CWL.CWt.ly_sw = Val(StrRead(1))     '梁の耐力の入力（０：入力モード　１：計算モード）
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.lcw_yd(0) = Val(StrRead(0))     '梁間隔（ｍ）
                        Cal_CWL.CWt.lcw_yd(1) = Val(StrRead(1))     '梁間隔（ｍ）
                        Cal_CWL.CWt.B_ritsu = Val(StrRead(2))   'B比率
                        Cal_CWL.CWt.Mr_Atsu = Val(StrRead(3))   '耐風圧Ｍr
                        Cal_CWL.CWt.ycw_pit(0) = Val(StrRead(4))
                        Cal_CWL.CWt.ycw_pit(1) = Val(StrRead(5))
                        Cal_CWL.CWt.ycw_kab(0) = Val(StrRead(6))
                        Cal_CWL.CWt.ycw_kab(1) = Val(StrRead(7))

                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.cw_jj = Val(StrRead(0))     '主方向圧縮側応力度σccal
                        Cal_CWL.CWt.cw_tt = Val(StrRead(1))     '主方向引張応力度σｔ
                        Cal_CWL.CWt.cw_yk = Val(StrRead(2))     '主方向曲げ応力度
                        Cal_CWL.CWt.hh_yt = Val(StrRead(3))     'トランサム高さ
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.kkD(0) = Val(StrRead(0))    '圧縮力
                        Cal_CWL.CWt.kkD(1) = Val(StrRead(1))    '圧縮力
                        Cal_CWL.CWt.skkD(0) = Val(StrRead(2))   'そり圧縮力
                        Cal_CWL.CWt.skkD(1) = Val(StrRead(3))   'そり圧縮力
                        Cal_CWL.CWt.cw_A_hg(0) = Val(StrRead(4)) 'トランサムの断面積
                        Cal_CWL.CWt.cw_A_hg(1) = Val(StrRead(5)) 'トランサムの断面積
                        StrRead = cReader.ReadLine.Split(" ")
                        ' Two tokens: the main-direction and secondary-direction widths.
                        Cal_CWL.CWt.cw_pw = Val(StrRead(0))     '	●主方向受け持ち幅		Pw(1) ●副方向負担幅
                        Cal_CWL.CWt.cw_py = Val(StrRead(1))
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.pp_t = Val(StrRead(0))      '	常時の風等分布荷重 /*P'/
                        Cal_CWL.CWt.md_t = Val(StrRead(1))      '	●常時の風の線荷重	MD(0)
                        Cal_CWL.CWt.sd_t = Val(StrRead(2))      '	地震時の線荷重SD(1)
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.bb_yt = Val(StrRead(0))     '	センターライン距離
                        Cal_CWL.CWt.gb_yt = Val(StrRead(1))     '	トランサムの幅
                        Cal_CWL.CWt.gi_yt = Val(StrRead(2))     '	トランサムの高さ

                        ' Two transom entries follow, two lines each. Here pp_yt is the first
                        ' column and pt_yt the fourth, while OpenFile_CWL reads pt_yt first, so
                        ' the same column ends up in different fields depending on which reader is
                        ' used.
                        For nn = 0 To 1
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWt.pp_yt(nn) = Val(StrRead(0))     ' 風等分布荷重(N/m2)
                            Cal_CWL.CWt.md_yt_m(nn) = Val(StrRead(1))       'モーメント負担幅（ｍ）
                            Cal_CWL.CWt.sd_yt_m(nn) = Val(StrRead(2))       'モーメント負担幅（ｍ）
                            Cal_CWL.CWt.pt_yt(nn) = Val(StrRead(3))     '	地震動による等分布荷重(t/m2)(力の負担幅と長さの乗数)
                            StrRead = cReader.ReadLine.Split(" ")
                            ' Line loads are stored by entry nn and case 0 or 1, interleaved md,
                            ' sd, md, sd across the four tokens.
                            Cal_CWL.CWt.md_yt(nn, 0) = Val(StrRead(0))      '	常時の風の線荷重
                            Cal_CWL.CWt.sd_yt(nn, 0) = Val(StrRead(1))      '	地震時の線荷重
                            Cal_CWL.CWt.md_yt(nn, 1) = Val(StrRead(2))      '	常時の風の線荷重
                            Cal_CWL.CWt.sd_yt(nn, 1) = Val(StrRead(3))      '	地震時の線荷重
                        Next nn

                        ' Nine tokens: Hiro_keisan, then the switches sw_Eg(0..1), sw_Sg(0..2) and
                        ' sw_Hg(0..2).
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.Hiro_keisan = Val(StrRead(0))
                        Cal_CWL.CWL.sw_Eg(0) = Val(StrRead(1))		 '0:端境期を起こさない,1:起こす
                        Cal_CWL.CWL.sw_Eg(1) = Val(StrRead(2))		 '0:たわみ計算をしない,1:スパンに対して計算
                        Cal_CWL.CWL.sw_Sg(0) = Val(StrRead(3))		 '0:計算を行わない,1:縦枠
                        Cal_CWL.CWL.sw_Sg(1) = Val(StrRead(4))		 '0:計算を行わない,1:中横桟
                        Cal_CWL.CWL.sw_Sg(2) = Val(StrRead(5))		 '0:計算を行わない,1:け出し
                        Cal_CWL.CWL.sw_Hg(0) = Val(StrRead(6))		 '0:計算を行わない,1:端中横框
                        Cal_CWL.CWL.sw_Hg(1) = Val(StrRead(7))		 '0:計算を行わない,1:端横框
                        Cal_CWL.CWL.sw_Hg(2) = Val(StrRead(8))		 '0:計算を行わない,1:端中横框
                        ' Starts five fixed lines of CWL design settings holding five, four, four,
                        ' two and five values, each read by position.
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.Epf = Val(StrRead(0))		    'ガラスの縁端クリアランス
                        Cal_CWL.CWL.Wlim = Val(StrRead(1))		        '許容たわみ下限値
                        Cal_CWL.CWL.TKsg = Val(StrRead(2))		        '縦桟の添付されるC-hl,の厚さ
                        Cal_CWL.CWL.mdK2 = Val(StrRead(3))		        '許容線材係数
                        Cal_CWL.CWL.W_C = Val(StrRead(4))		        '科学目地の幅
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.m_dGcb = Val(StrRead(0))		    '数値入力(hl直下)
                        Cal_CWL.CWL.m_dBe = Val(StrRead(1))		        '縦桟有効幅
                        Cal_CWL.CWL.Cb_c = Val(StrRead(2))		        '縦桟有効幅(軸力用)
                        Cal_CWL.CWL.Cbr_ck = Val(StrRead(3))			'縦桟の圧縮に対する曲げ許容応力度の割増し係数
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.sw_CLCAL = Val(StrRead(0))	        '柱スパンの計算
                        Cal_CWL.CWL.sw_DDCAL = Val(StrRead(1))	        '構面内変形による計算
                        Cal_CWL.CWL.sw_Ckval = Val(StrRead(2))	        'せん断による座屈　1:a,b計算 0:kを求める
                        Cal_CWL.CWL.sw_DKCAL = Val(StrRead(3))	        '構面内変形
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.m_dGcl = Val(StrRead(0))	        '主方向横桟の負担幅
                        Cal_CWL.CWL.m_dGsp = Val(StrRead(1))	        'け出し
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.Clim = Val(StrRead(0))	        '垂直せん断力に対する許容応力度
                        Cal_CWL.CWL.C0 = Val(StrRead(1))	        '設計力を求める時の割増し係数
                        Cal_CWL.CWL.Dk = Val(StrRead(2))	            '構面内変形設計用割り増し係
                        Cal_CWL.CWL.D0 = Val(StrRead(3))	        '構面内変形を求める時
                        Cal_CWL.CWL.ka = Val(StrRead(4))	    '縦枠の座屈に対して

                        ' The CWh records come after all CWg records and the CWL settings, so the
                        ' file walks the records 0 To cw_ccl a second time. Each record here is
                        ' two fixed lines, a count line, then ng group lines.
                        For i = 0 To Cal_CWL.CWL.cw_ccl

                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWh(i).fck = Val(StrRead(0))
                            Cal_CWL.CWh(i).gmc = Val(StrRead(1))
                            Cal_CWL.CWh(i).fcd = Val(StrRead(2))
                            Cal_CWL.CWh(i).fuk = Val(StrRead(3))
                            Cal_CWL.CWh(i).gms = Val(StrRead(4))
                            Cal_CWL.CWh(i).fud = Val(StrRead(5))

                            ' Three partial factors on their own line.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWh(i).gmi = Val(StrRead(0))
                            Cal_CWL.CWh(i).gmb = Val(StrRead(1))
                            Cal_CWL.CWh(i).gmbs = Val(StrRead(2))

                            StrRead = cReader.ReadLine.Split(" ")
                            ' ng sets how many group lines follow for this record.
                            Cal_CWL.CWh(i).ng = Val(StrRead(0))

                            ' With ng = 0 the body does not run and no group lines are consumed;
                            ' with ng = 3 three lines are read. hag, ni and the two-column arrays
                            ' need room for ng entries from Init, otherwise the index error ends
                            ' the load through the Catch.
                            For n = 0 To Cal_CWL.CWh(i).ng - 1
                                StrRead = cReader.ReadLine.Split(" ")
                                Cal_CWL.CWh(i).hag(n) = Val(StrRead(0))
                                Cal_CWL.CWh(i).ni(n) = Val(StrRead(1))
                                ' Each group line has eight tokens: hag, ni, then mxp, mdg and sdg
                                ' for column 0 at positions 2, 3, 4 and for column 1 at 5, 6, 7 (2
                                ' + 1 * 3 = 5).
                                For j = 0 To 1
                                    Cal_CWL.CWh(i).mxp(n, j) = Val(StrRead(2 + j * 3))
                                    Cal_CWL.CWh(i).mdg(n, j) = Val(StrRead(3 + j * 3))
                                    Cal_CWL.CWh(i).sdg(n, j) = Val(StrRead(4 + j * 3))
                                Next j
                            Next n
                        Next i
                    End If
                End If
                ' The Using block also disposes the reader when an exception leaves it early, so
                ' the file is released on the failure path too.
                cReader.Close()
            End Using
        Catch ex As Exception
            ' Any failure returns -1. Fields assigned before the failing line keep their new
            ' values and the rest keep their Init values, so after -1 the globals hold a partly
            ' loaded set.
            Return (-1)
        End Try
        ' On success the result is kozo_sw + sw_Cwl: both 0 gives 0, kozo_sw = 0 with sw_Cwl = 1
        ' gives 1, kozo_sw = 2 with sw_Cwl = 0 gives 2. The function declares no return type, so
        ' the value comes back as Object.
        Read_Cwall_Kg = Cal_CWL.CWL.kozo_sw + Cal_CWL.CWL.sw_Cwl
    End Function

    ''' <summary>
    ''' Reads the full layout that SaveFile_CWL writes into the shared Cal_CWL globals, returning 0
    ''' on success or 1 on any exception. The body is parsed only when both kozo_sw and sw_Cwl are
    ''' 0; otherwise just the header line is read and the freshly reset records stay as they are.
    ''' </summary>
    Public Function OpenFile_CWL(OpenFileName As String)
        '戻り値:(0:正常終了)

        Dim StrRead() As String

        Dim i As Integer
        Dim j As Integer
        Dim n As Integer
        Dim nn As Integer

        ' Same two-element arrays and reset order as Read_Cwall_Kg, so cw_ccl must again be 0 or 1
        ' for the record loops to stay in range.
        Cal_CWL.CWk = New Cal_CWL.CWL_Kyy_Data(1) {}
        Cal_CWL.CWg = New Cal_CWL.CWL_Gnk_Data(1) {}
        Cal_CWL.CWh = New Cal_CWL.CWL_GKH_Data(1) {}
        '配列の初期化
        Call Cal_CWL.CWL.Init()
        Call Cal_CWL.CWt.Init()
        For nn = 0 To 1
            Call Cal_CWL.CWg(nn).Init()
            Call Cal_CWL.CWh(nn).Init()
        Next nn

        Try
            ' Shift-JIS matches the encoding SaveFile_CWL writes with; a missing file throws here
            ' and yields 1.
            Using cReader As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                StrRead = cReader.ReadLine.Split(" ")
                Cal_CWL.CWL.kozo_sw = Val(StrRead(0))
                Cal_CWL.CWL.GK_SW = Val(StrRead(1))
                Cal_CWL.CWL.cw_ccl = Val(StrRead(2))
                Cal_CWL.CWL.sw_TKK_cwl = Val(StrRead(3))
                Cal_CWL.CWL.TKK_cwl(0) = Val(StrRead(4))
                Cal_CWL.CWL.TKK_cwl(1) = Val(StrRead(5))
                Cal_CWL.CWL.nen = Val(StrRead(6))
                ' As in Read_Cwall_Kg, a seven-token header gives sw_Cwl = 0.
                If StrRead.Length > 7 Then
                    Cal_CWL.CWL.sw_Cwl = Val(StrRead(7))
                Else
                    Cal_CWL.CWL.sw_Cwl = 0
                End If

                ' Unlike Read_Cwall_Kg, the body also requires sw_Cwl = 0. A header with sw_Cwl =
                ' 1 leaves every record at its Init values and the function still returns 0. And
                ' evaluates both comparisons, and either one being nonzero skips the rest of the
                ' file.
                If Cal_CWL.CWL.kozo_sw = 0 And Cal_CWL.CWL.sw_Cwl = 0 Then
                    If Cal_CWL.CWL.GK_SW = 0 Then    'カーテンウォール形式：強度の確認
                        ' Skips the heading line SaveFile_CWL writes after the header.
                        cReader.ReadLine()
                        ' Four lines per strength-check record, in the order SaveFile_CWL writes
                        ' them, loaded into CWk(0) and, when cw_ccl is 1, CWk(1).
                        For nn = 0 To Cal_CWL.CWL.cw_ccl
                            StrRead = cReader.ReadLine.Split(" ")
                            ' The name is the raw first token; SaveFile_CWL writes it followed by
                            ' one space, so a name containing a space would shift every number on
                            ' this line.
                            Cal_CWL.CWk(nn).nami_name = StrRead(0)
                            Cal_CWL.CWk(nn).nm_tks = Val(StrRead(1))
                            Cal_CWL.CWk(nn).jyo_ji_sw = Val(StrRead(2))
                            Cal_CWL.CWk(nn).swz = Val(StrRead(3))
                            Cal_CWL.CWk(nn).wd = Val(StrRead(4))
                            Cal_CWL.CWk(nn).ld = Val(StrRead(5))
                            Cal_CWL.CWk(nn).Mmax1 = Val(StrRead(6))
                            Cal_CWL.CWk(nn).Mmax2 = Val(StrRead(7))
                            Cal_CWL.CWk(nn).Md = Val(StrRead(8))
                            Cal_CWL.CWk(nn).Sd = Val(StrRead(9))
                            Cal_CWL.CWk(nn).nm_ya_sw = Val(StrRead(10))
                            ' Six tokens here: hd, dd, pitch, kei, kNm and Ask.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWk(nn).hd = Val(StrRead(0))
                            Cal_CWL.CWk(nn).dd = Val(StrRead(1))
                            Cal_CWL.CWk(nn).pitch = Val(StrRead(2))
                            Cal_CWL.CWk(nn).kei = Val(StrRead(3))
                            Cal_CWL.CWk(nn).kNm = Val(StrRead(4))
                            Cal_CWL.CWk(nn).Ask = Val(StrRead(5))
                            ' Five tokens: Ass, pw, kk, jj and sgc.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWk(nn).Ass = Val(StrRead(0))
                            Cal_CWL.CWk(nn).pw = Val(StrRead(1))
                            Cal_CWL.CWk(nn).kk = Val(StrRead(2))
                            Cal_CWL.CWk(nn).jj = Val(StrRead(3))
                            Cal_CWL.CWk(nn).sgc = Val(StrRead(4))
                            ' Five tokens: sgs and tau, then the three allowable values sgca, sgsa
                            ' and taua at positions 2 to 4.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWk(nn).sgs = Val(StrRead(0))
                            Cal_CWL.CWk(nn).tau = Val(StrRead(1))
                            Cal_CWL.CWk(nn).sgca = Val(StrRead(2))
                            Cal_CWL.CWk(nn).sgsa = Val(StrRead(3))
                            Cal_CWL.CWk(nn).taua = Val(StrRead(4))
                        Next nn
                    Else                         'カーテンウォール形式：限界状態
                        ' Skips the limit-state heading line.
                        cReader.ReadLine()

                        StrRead = cReader.ReadLine.Split(" ")
                        ' The saved line is the count followed directly by a label; Val reads the
                        ' leading number and stops at the label.
                        Cal_CWL.CWL.g_Cnt = Val(StrRead(0))

                        ' Each limit-state record spans nineteen lines, the name line and eighteen
                        ' numeric lines, in exactly the order SaveFile_CWL emits them. A line with
                        ' fewer tokens than expected raises an index error and aborts the whole
                        ' load.
                        For nn = 0 To Cal_CWL.CWL.cw_ccl
                            StrRead = cReader.ReadLine.Split(" ")
                            ' Only the first token is kept, so a member name is cut at its first
                            ' space.
                            Cal_CWL.CWg(nn).nnm = StrRead(0)    '部材名
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).swa = Val(StrRead(0))
                            Cal_CWL.CWg(nn).swb = Val(StrRead(1))
                            Cal_CWL.CWg(nn).swc = Val(StrRead(2))
                            Cal_CWL.CWg(nn).HL = Val(StrRead(3))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).pa = Val(StrRead(0))
                            Cal_CWL.CWg(nn).pb = Val(StrRead(1))
                            Cal_CWL.CWg(nn).pc = Val(StrRead(2))
                            Cal_CWL.CWg(nn).pd = Val(StrRead(3))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).hh = Val(StrRead(0))
                            Cal_CWL.CWg(nn).ll = Val(StrRead(1))
                            Cal_CWL.CWg(nn).tg = Val(StrRead(2))
                            Cal_CWL.CWg(nn).KH = Val(StrRead(3))
                            StrRead = cReader.ReadLine.Split(" ")
                            ' Only cells (0,0), (0,1) and (1,0) are read for gmf and gmi, the same
                            ' three cells SaveFile_CWL writes; gba, gbb, pp, md and sd follow this
                            ' pattern.
                            Cal_CWL.CWg(nn).gmf(0, 0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).gmf(0, 1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).gmf(1, 0) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).gmi(0, 0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).gmi(0, 1) = Val(StrRead(4))
                            Cal_CWL.CWg(nn).gmi(1, 0) = Val(StrRead(5))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).gba(0, 0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).gba(0, 1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).gba(1, 0) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).gbb(0, 0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).gbb(0, 1) = Val(StrRead(4))
                            Cal_CWL.CWg(nn).gbb(1, 0) = Val(StrRead(5))
                            ' Five tokens here; in this layout fvcd is read later, on the btd
                            ' line.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).fck = Val(StrRead(0))
                            Cal_CWL.CWg(nn).fcd(0) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).fcd(1) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).gmc(0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).gmc(1) = Val(StrRead(4))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).fyk = Val(StrRead(0))
                            Cal_CWL.CWg(nn).fyd(0) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).fyd(1) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).gms(0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).gms(1) = Val(StrRead(4))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).pp(0, 0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).pp(0, 1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).pp(1, 0) = Val(StrRead(2))
                            StrRead = cReader.ReadLine.Split(" ")
                            ' md gets three cells and mp six of its eight, matching what
                            ' SaveFile_CWL writes; sd and sp on the next line do the same.
                            Cal_CWL.CWg(nn).md(0, 0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).md(0, 1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).md(1, 0) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).mp(0, 0, 0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).mp(0, 0, 1) = Val(StrRead(4))
                            Cal_CWL.CWg(nn).mp(0, 1, 0) = Val(StrRead(5))
                            Cal_CWL.CWg(nn).mp(0, 1, 1) = Val(StrRead(6))
                            Cal_CWL.CWg(nn).mp(1, 0, 0) = Val(StrRead(7))
                            Cal_CWL.CWg(nn).mp(1, 0, 1) = Val(StrRead(8))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).sd(0, 0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).sd(0, 1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).sd(1, 0) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).sp(0, 0, 0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).sp(0, 0, 1) = Val(StrRead(4))
                            Cal_CWL.CWg(nn).sp(0, 1, 0) = Val(StrRead(5))
                            Cal_CWL.CWg(nn).sp(0, 1, 1) = Val(StrRead(6))
                            Cal_CWL.CWg(nn).sp(1, 0, 0) = Val(StrRead(7))
                            Cal_CWL.CWg(nn).sp(1, 0, 1) = Val(StrRead(8))
                            ' Four tokens; pt moves to the following line in this layout.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).bb = Val(StrRead(0))
                            Cal_CWL.CWg(nn).da = Val(StrRead(1))
                            Cal_CWL.CWg(nn).db = Val(StrRead(2))
                            Cal_CWL.CWg(nn).dd = Val(StrRead(3))
                            ' Seven tokens. tki and np are saved with integer patterns and the
                            ' rest with six decimals, but all come back through Val into the same
                            ' fields.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).tki = Val(StrRead(0))
                            Cal_CWL.CWg(nn).tkd = Val(StrRead(1))
                            Cal_CWL.CWg(nn).np = Val(StrRead(2))
                            Cal_CWL.CWg(nn).pt = Val(StrRead(3))
                            Cal_CWL.CWg(nn).Ass = Val(StrRead(4))
                            Cal_CWL.CWg(nn).pw = Val(StrRead(5))
                            Cal_CWL.CWg(nn).kNm = Val(StrRead(6))
                            ' The two Mud values and the two hta values, each pair indexed 0 and
                            ' 1.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).Mud(0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).Mud(1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).hta(0) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).hta(1) = Val(StrRead(3))
                            ' btd, btp and btn, then the two fvcd values that the shorter layout
                            ' had placed on the fck line.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).btd = Val(StrRead(0))
                            Cal_CWL.CWg(nn).btp = Val(StrRead(1))
                            Cal_CWL.CWg(nn).btn = Val(StrRead(2))
                            Cal_CWL.CWg(nn).fvcd(0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).fvcd(1) = Val(StrRead(4))
                            ' Three cells of Vcd followed by the two htb values.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).Vcd(0, 0) = Val(StrRead(0))
                            Cal_CWL.CWg(nn).Vcd(0, 1) = Val(StrRead(1))
                            Cal_CWL.CWg(nn).Vcd(1, 0) = Val(StrRead(2))
                            Cal_CWL.CWg(nn).htb(0) = Val(StrRead(3))
                            Cal_CWL.CWg(nn).htb(1) = Val(StrRead(4))
                            ' Eight tokens: k1 to k3, kk, jj, se, ef and ww.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).k1 = Val(StrRead(0))
                            Cal_CWL.CWg(nn).k2 = Val(StrRead(1))
                            Cal_CWL.CWg(nn).k3 = Val(StrRead(2))
                            Cal_CWL.CWg(nn).kk = Val(StrRead(3))
                            Cal_CWL.CWg(nn).jj = Val(StrRead(4))
                            Cal_CWL.CWg(nn).se = Val(StrRead(5))
                            Cal_CWL.CWg(nn).ef = Val(StrRead(6))
                            Cal_CWL.CWg(nn).ww = Val(StrRead(7))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).ks = Val(StrRead(0))
                            Cal_CWL.CWg(nn).wl = Val(StrRead(1))
                            ' Es is read before Ec here, the reverse of Read_Cwall_Kg's order.
                            Cal_CWL.CWg(nn).Es = Val(StrRead(2))
                            Cal_CWL.CWg(nn).Ec = Val(StrRead(3))
                            Cal_CWL.CWg(nn).nn = Val(StrRead(4))
                            StrRead = cReader.ReadLine.Split(" ")
                            ' Vcd7 and htd close the nineteen-line record.
                            Cal_CWL.CWg(nn).Vcd7 = Val(StrRead(0))
                            Cal_CWL.CWg(nn).htd = Val(StrRead(1))
                        Next nn

                        ' The transom block starts the same way as in Read_Cwall_Kg, up to the
                        ' uniform-load line.
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.Tr_sw = Val(StrRead(0))     'トランサム
                        Cal_CWL.CWt.ly_sw = Val(StrRead(1))     '梁の耐力の入力（０：入力モード　１：計算モード）
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.lcw_yd(0) = Val(StrRead(0))     '梁間隔（ｍ）
                        Cal_CWL.CWt.lcw_yd(1) = Val(StrRead(1))     '梁間隔（ｍ）
                        Cal_CWL.CWt.B_ritsu = Val(StrRead(2))   'B比率
                        Cal_CWL.CWt.Mr_Atsu = Val(StrRead(3))   '耐風圧Ｍr
                        Cal_CWL.CWt.ycw_pit(0) = Val(StrRead(4))
                        Cal_CWL.CWt.ycw_pit(1) = Val(StrRead(5))
                        Cal_CWL.CWt.ycw_kab(0) = Val(StrRead(6))
                        Cal_CWL.CWt.ycw_kab(1) = Val(StrRead(7))

                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.cw_jj = Val(StrRead(0))     '主方向圧縮側応力度σccal
                        Cal_CWL.CWt.cw_tt = Val(StrRead(1))     '主方向引張応力度σｔ
                        Cal_CWL.CWt.cw_yk = Val(StrRead(2))     '主方向曲げ応力度
                        Cal_CWL.CWt.hh_yt = Val(StrRead(3))     'トランサム高さ
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.kkD(0) = Val(StrRead(0))    '圧縮力
                        Cal_CWL.CWt.kkD(1) = Val(StrRead(1))    '圧縮力
                        Cal_CWL.CWt.skkD(0) = Val(StrRead(2))   'そり圧縮力
                        Cal_CWL.CWt.skkD(1) = Val(StrRead(3))   'そり圧縮力
                        Cal_CWL.CWt.cw_A_hg(0) = Val(StrRead(4)) 'トランサムの断面積
                        Cal_CWL.CWt.cw_A_hg(1) = Val(StrRead(5)) 'トランサムの断面積
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.cw_pw = Val(StrRead(0))     '	●主方向受け持ち幅		Pw(1) ●副方向負担幅
                        Cal_CWL.CWt.cw_py = Val(StrRead(1))
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.pp_t = Val(StrRead(0))      '	常時の風等分布荷重 /*P'/
                        Cal_CWL.CWt.md_t = Val(StrRead(1))      '	●常時の風の線荷重	MD(0)
                        Cal_CWL.CWt.sd_t = Val(StrRead(2))      '	地震時の線荷重SD(1)
                        ' This layout then adds two lines per record, for Mud_t/hta_t and
                        ' Vcd_t/htb_t, stored on CWg rather than CWt; with cw_ccl = 1 that is four
                        ' lines before the transom geometry line.
                        For nn = 0 To Cal_CWL.CWL.cw_ccl
                            '縦枠
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).Mud_t = Val(StrRead(0))
                            Cal_CWL.CWg(nn).hta_t = Val(StrRead(1))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).Vcd_t = Val(StrRead(0))
                            Cal_CWL.CWg(nn).htb_t = Val(StrRead(1))
                        Next nn

                        ' Three tokens of transom geometry.
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWt.bb_yt = Val(StrRead(0))     '	センターライン距離
                        Cal_CWL.CWt.gb_yt = Val(StrRead(1))     '	トランサムの幅
                        Cal_CWL.CWt.gi_yt = Val(StrRead(2))     '	トランサムの高さ

                        ' Five lines per transom entry, ten in all. pt_yt is the first column
                        ' here, unlike Read_Cwall_Kg, which reads pp_yt first.
                        For nn = 0 To 1
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWt.pt_yt(nn) = Val(StrRead(0))
                            Cal_CWL.CWt.pp_yt(nn) = Val(StrRead(1))     ' 風等分布荷重(N/m2)
                            Cal_CWL.CWt.md_yt_m(nn) = Val(StrRead(2))       'モーメント負担幅（ｍ）
                            Cal_CWL.CWt.sd_yt_m(nn) = Val(StrRead(3))       'モーメント負担幅（ｍ）
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWt.md_yt(nn, 0) = Val(StrRead(0))      '	常時の風の線荷重
                            Cal_CWL.CWt.sd_yt(nn, 0) = Val(StrRead(1))      '	地震時の線荷重
                            Cal_CWL.CWt.md_yt(nn, 1) = Val(StrRead(2))      '	常時の風の線荷重
                            Cal_CWL.CWt.sd_yt(nn, 1) = Val(StrRead(3))      '	地震時の線荷重
                            ' Five tokens: db_yt, dd_yt, tki_yt, tkd_yt and As_yt for entry nn.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWt.db_yt(nn) = Val(StrRead(0))
                            Cal_CWL.CWt.dd_yt(nn) = Val(StrRead(1))
                            Cal_CWL.CWt.tki_yt(nn) = Val(StrRead(2))
                            Cal_CWL.CWt.tkd_yt(nn) = Val(StrRead(3))
                            Cal_CWL.CWt.As_yt(nn) = Val(StrRead(4))
                            ' Three tokens, pw_yt, Mud_yt and hta_yt, followed by a five-token
                            ' line for the remaining values of entry nn.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWt.pw_yt(nn) = Val(StrRead(0))
                            Cal_CWL.CWt.Mud_yt(nn) = Val(StrRead(1))
                            Cal_CWL.CWt.hta_yt(nn) = Val(StrRead(2))
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWt.btd_yt(nn) = Val(StrRead(0))
                            Cal_CWL.CWt.btp_yt(nn) = Val(StrRead(1))
                            Cal_CWL.CWt.btn_yt(nn) = Val(StrRead(2))
                            Cal_CWL.CWt.Vcd_yt(nn) = Val(StrRead(3))
                            Cal_CWL.CWt.htb_yt(nn) = Val(StrRead(4))
                        Next nn

                        ' The CWL settings block has the same six lines in the same positions as
                        ' in Read_Cwall_Kg.
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.Hiro_keisan = Val(StrRead(0))
                        Cal_CWL.CWL.sw_Eg(0) = Val(StrRead(1))		 '0:端境期を起こさない,1:起こす
                        Cal_CWL.CWL.sw_Eg(1) = Val(StrRead(2))		 '0:たわみ計算をしない,1:スパンに対して計算
                        Cal_CWL.CWL.sw_Sg(0) = Val(StrRead(3))		 '0:計算を行わない,1:縦枠
                        Cal_CWL.CWL.sw_Sg(1) = Val(StrRead(4))		 '0:計算を行わない,1:中横桟
                        Cal_CWL.CWL.sw_Sg(2) = Val(StrRead(5))		 '0:計算を行わない,1:け出し
                        Cal_CWL.CWL.sw_Hg(0) = Val(StrRead(6))		 '0:計算を行わない,1:端中横框
                        Cal_CWL.CWL.sw_Hg(1) = Val(StrRead(7))		 '0:計算を行わない,1:端横框
                        Cal_CWL.CWL.sw_Hg(2) = Val(StrRead(8))		 '0:計算を行わない,1:端中横框
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.Epf = Val(StrRead(0))		    'ガラスの縁端クリアランス
                        Cal_CWL.CWL.Wlim = Val(StrRead(1))		        '許容たわみ下限値
                        Cal_CWL.CWL.TKsg = Val(StrRead(2))		        '縦桟の添付されるC-hl,の厚さ
                        Cal_CWL.CWL.mdK2 = Val(StrRead(3))		        '許容線材係数
                        Cal_CWL.CWL.W_C = Val(StrRead(4))		        '科学目地の幅
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.m_dGcb = Val(StrRead(0))		    '数値入力(hl直下)
                        Cal_CWL.CWL.m_dBe = Val(StrRead(1))		        '縦桟有効幅
                        Cal_CWL.CWL.Cb_c = Val(StrRead(2))		        '縦桟有効幅(軸力用)
                        Cal_CWL.CWL.Cbr_ck = Val(StrRead(3))			'縦桟の圧縮に対する曲げ許容応力度の割増し係数
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.sw_CLCAL = Val(StrRead(0))	        '柱スパンの計算
                        Cal_CWL.CWL.sw_DDCAL = Val(StrRead(1))	        '構面内変形による計算
                        Cal_CWL.CWL.sw_Ckval = Val(StrRead(2))	        'せん断による座屈　1:a,b計算 0:kを求める
                        Cal_CWL.CWL.sw_DKCAL = Val(StrRead(3))	        '構面内変形
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.m_dGcl = Val(StrRead(0))	        '主方向横桟の負担幅
                        Cal_CWL.CWL.m_dGsp = Val(StrRead(1))	        'け出し
                        StrRead = cReader.ReadLine.Split(" ")
                        Cal_CWL.CWL.Clim = Val(StrRead(0))	        '垂直せん断力に対する許容応力度
                        Cal_CWL.CWL.C0 = Val(StrRead(1))	        '設計力を求める時の割増し係数
                        Cal_CWL.CWL.Dk = Val(StrRead(2))	            '構面内変形設計用割り増し係
                        Cal_CWL.CWL.D0 = Val(StrRead(3))	        '構面内変形を求める時
                        Cal_CWL.CWL.ka = Val(StrRead(4))	    '縦枠の座屈に対して

                        ' One six-token line per record, written by SaveFile_CWL in the same
                        ' order.
                        For nn = 0 To Cal_CWL.CWL.cw_ccl
                            '縦枠
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWg(nn).Ddd = Val(StrRead(0))
                            Cal_CWL.CWg(nn).dwl = Val(StrRead(1))
                            Cal_CWL.CWg(nn).dcw = Val(StrRead(2))
                            Cal_CWL.CWg(nn).Cdd = Val(StrRead(3))
                            Cal_CWL.CWg(nn).htc = Val(StrRead(4))
                            Cal_CWL.CWg(nn).Cnn = Val(StrRead(5))
                        Next nn

                        ' Each CWh record reads five fixed lines (6, 3, 7, 8 and 8 tokens), the ng
                        ' line, six lines per group and then twelve summary lines. With ng = 2
                        ' that is 5 + 1 + 12 + 12 = 30 lines per record.
                        For i = 0 To Cal_CWL.CWL.cw_ccl

                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWh(i).fck = Val(StrRead(0))
                            Cal_CWL.CWh(i).gmc = Val(StrRead(1))
                            Cal_CWL.CWh(i).fcd = Val(StrRead(2))
                            Cal_CWL.CWh(i).fuk = Val(StrRead(3))
                            Cal_CWL.CWh(i).gms = Val(StrRead(4))
                            Cal_CWL.CWh(i).fud = Val(StrRead(5))

                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWh(i).gmi = Val(StrRead(0))
                            Cal_CWL.CWh(i).gmb = Val(StrRead(1))
                            Cal_CWL.CWh(i).gmbs = Val(StrRead(2))

                            ' Seven tokens: ll, Asa, Asb, da, db, pwa and pwb.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWh(i).ll = Val(StrRead(0))
                            Cal_CWL.CWh(i).Asa = Val(StrRead(1))
                            Cal_CWL.CWh(i).Asb = Val(StrRead(2))
                            Cal_CWL.CWh(i).da = Val(StrRead(3))
                            Cal_CWL.CWh(i).db = Val(StrRead(4))
                            Cal_CWL.CWh(i).pwa = Val(StrRead(5))
                            Cal_CWL.CWh(i).pwb = Val(StrRead(6))

                            ' Eight tokens: bb, nn, kk, btd, btp, btn, vcd and fvcd.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWh(i).bb = Val(StrRead(0))
                            Cal_CWL.CWh(i).nn = Val(StrRead(1))
                            Cal_CWL.CWh(i).kk = Val(StrRead(2))
                            Cal_CWL.CWh(i).btd = Val(StrRead(3))
                            Cal_CWL.CWh(i).btp = Val(StrRead(4))
                            Cal_CWL.CWh(i).btn = Val(StrRead(5))
                            Cal_CWL.CWh(i).vcd = Val(StrRead(6))
                            Cal_CWL.CWh(i).fvcd = Val(StrRead(7))

                            ' Eight tokens: k1, ka, sgcp, fai, alf, k0, kb and sgsp.
                            StrRead = cReader.ReadLine.Split(" ")
                            Cal_CWL.CWh(i).k1 = Val(StrRead(0))
                            Cal_CWL.CWh(i).ka = Val(StrRead(1))
                            Cal_CWL.CWh(i).sgcp = Val(StrRead(2))
                            Cal_CWL.CWh(i).fai = Val(StrRead(3))
                            Cal_CWL.CWh(i).alf = Val(StrRead(4))
                            Cal_CWL.CWh(i).k0 = Val(StrRead(5))
                            Cal_CWL.CWh(i).kb = Val(StrRead(6))
                            Cal_CWL.CWh(i).sgsp = Val(StrRead(7))

                            StrRead = cReader.ReadLine.Split(" ")
                            ' ng decides how many six-line group blocks follow; it must match the
                            ' number of blocks SaveFile_CWL wrote.
                            Cal_CWL.CWh(i).ng = Val(StrRead(0))

                            ' ng = 0 skips the group blocks entirely and the summary lines follow
                            ' at once.
                            For n = 0 To Cal_CWL.CWh(i).ng - 1
                                StrRead = cReader.ReadLine.Split(" ")
                                Cal_CWL.CWh(i).hag(n) = Val(StrRead(0))
                                Cal_CWL.CWh(i).ni(n) = Val(StrRead(1))
                                For j = 0 To 1
                                    ' First group line: hag, ni, then three values per column at 2
                                    ' + j * 3, so column 1 starts at position 5.
                                    Cal_CWL.CWh(i).mxp(n, j) = Val(StrRead(2 + j * 3))
                                    Cal_CWL.CWh(i).mdg(n, j) = Val(StrRead(3 + j * 3))
                                    Cal_CWL.CWh(i).sdg(n, j) = Val(StrRead(4 + j * 3))
                                Next j
                                ' Positions 0 to 2 hold column 0 and 3 to 5 column 1 (offset j *
                                ' 3), six tokens in all; the next three lines use the same stride.
                                StrRead = cReader.ReadLine.Split(" ")
                                For j = 0 To 1
                                    Cal_CWL.CWh(i).sgc1(n, j) = Val(StrRead(0 + j * 3))
                                    Cal_CWL.CWh(i).sgc2(n, j) = Val(StrRead(1 + j * 3))
                                    Cal_CWL.CWh(i).sgcri(n, j) = Val(StrRead(2 + j * 3))
                                Next j

                                StrRead = cReader.ReadLine.Split(" ")
                                For j = 0 To 1
                                    Cal_CWL.CWh(i).nicj(n, j) = Val(StrRead(0 + j * 3))
                                    Cal_CWL.CWh(i).nica(n, j) = Val(StrRead(1 + j * 3))
                                    Cal_CWL.CWh(i).nicb(n, j) = Val(StrRead(2 + j * 3))
                                Next j

                                StrRead = cReader.ReadLine.Split(" ")
                                For j = 0 To 1
                                    Cal_CWL.CWh(i).sgs1(n, j) = Val(StrRead(0 + j * 3))
                                    Cal_CWL.CWh(i).sgs2(n, j) = Val(StrRead(1 + j * 3))
                                    Cal_CWL.CWh(i).sgsri(n, j) = Val(StrRead(2 + j * 3))
                                Next j

                                StrRead = cReader.ReadLine.Split(" ")
                                For j = 0 To 1
                                    Cal_CWL.CWh(i).nisj(n, j) = Val(StrRead(0 + j * 3))
                                    Cal_CWL.CWh(i).nisa(n, j) = Val(StrRead(1 + j * 3))
                                    Cal_CWL.CWh(i).nisb(n, j) = Val(StrRead(2 + j * 3))
                                Next j

                                ' This line holds four values per column, so the stride is 4:
                                ' column 0 at positions 0 to 3, column 1 at 4 to 7.
                                StrRead = cReader.ReadLine.Split(" ")
                                For j = 0 To 1
                                    Cal_CWL.CWh(i).vri(n, j) = Val(StrRead(0 + j * 4))
                                    Cal_CWL.CWh(i).nivj(n, j) = Val(StrRead(1 + j * 4))
                                    Cal_CWL.CWh(i).niva(n, j) = Val(StrRead(2 + j * 4))
                                    Cal_CWL.CWh(i).nivb(n, j) = Val(StrRead(3 + j * 4))
                                Next j
                            Next n

                            ' The summary block is ordered by column j first: for j = 0 the two
                            ' sgrd/sgrdn lines (n = 0, 1), then the vrd, znic, znis and zniv
                            ' lines; then the same six lines for j = 1. n is reused as the inner
                            ' index because the group loop above has already finished with it.
                            For j = 0 To 1
                                For n = 0 To 1
                                    StrRead = cReader.ReadLine.Split(" ")
                                    Cal_CWL.CWh(i).sgrd(j, n) = Val(StrRead(0))
                                    Cal_CWL.CWh(i).sgrdn(j, n) = Val(StrRead(1))
                                Next n

                                StrRead = cReader.ReadLine.Split(" ")
                                ' Two tokens per line from here on, then three on each of the next
                                ' three lines.
                                Cal_CWL.CWh(i).vrd(j) = Val(StrRead(0))
                                Cal_CWL.CWh(i).vrdn(j) = Val(StrRead(1))

                                StrRead = cReader.ReadLine.Split(" ")
                                Cal_CWL.CWh(i).znic(j) = Val(StrRead(0))
                                Cal_CWL.CWh(i).fcrd(j) = Val(StrRead(1))
                                Cal_CWL.CWh(i).jdc(j) = Val(StrRead(2))

                                StrRead = cReader.ReadLine.Split(" ")
                                Cal_CWL.CWh(i).znis(j) = Val(StrRead(0))
                                Cal_CWL.CWh(i).fsrd(j) = Val(StrRead(1))
                                Cal_CWL.CWh(i).jds(j) = Val(StrRead(2))

                                StrRead = cReader.ReadLine.Split(" ")
                                Cal_CWL.CWh(i).zniv(j) = Val(StrRead(0))
                                Cal_CWL.CWh(i).vrcd(j) = Val(StrRead(1))
                                Cal_CWL.CWh(i).jdv(j) = Val(StrRead(2))
                            Next j
                        Next i
                    End If
                End If
                ' The Using block also disposes the reader if an exception leaves early.
                cReader.Close()
            End Using
        Catch ex As Exception
            ' Any exception returns 1 and leaves the globals partly loaded, with fields past the
            ' failing line still at their Init values.
            Return (1)
        End Try
        ' 0 is returned whenever no exception occurred, including the case where only the header
        ' was read because kozo_sw or sw_Cwl was nonzero.
        OpenFile_CWL = 0

    End Function

    ''' <summary>
    ''' Writes the Cal_CWL globals in the layout OpenFile_CWL reads and returns 0 on success or 1 if
    ''' anything throws. The arrays must already hold entries up to cw_ccl, as the readers create
    ''' them, and which body is written is chosen by kozo_sw and GK_SW alone.
    ''' </summary>
    Public Function SaveFile_CWL(SaveFileName As String)
        Dim WriteStr As String
        ' datalen starts at 0 and is handed to every F_WriteLine call; nothing else in this
        ' function reads it.
        Dim datalen As Integer = 0
        Dim i As Integer, j As Integer, n As Integer

        Try
            ' False makes the writer replace any existing file instead of appending. Shift-JIS is
            ' the same encoding the readers decode with, so names and heading text are stored in
            ' the form they expect.
            Using cWriter As New System.IO.StreamWriter(SaveFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Header tokens in the order both readers expect: kozo_sw, GK_SW, cw_ccl,
                ' sw_TKK_cwl, the two TKK_cwl values, nen and sw_Cwl. The "" joins add no
                ' separator, so the spaces the readers split on have to come from the text
                ' StrTool.ValToStrB returns; the same holds for every line below.
                WriteStr = StrTool.ValToStrB(Cal_CWL.CWL.kozo_sw, "0") & "" &
                            StrTool.ValToStrB(Cal_CWL.CWL.GK_SW, "0") &
                            StrTool.ValToStrB(Cal_CWL.CWL.cw_ccl, "0") & "" &
                            StrTool.ValToStrB(Cal_CWL.CWL.sw_TKK_cwl, "0") & "" &
                            StrTool.ValToStrB(Cal_CWL.CWL.TKK_cwl(0), "#0") & "" &
                            StrTool.ValToStrB(Cal_CWL.CWL.TKK_cwl(1), "#0") & "" &
                            StrTool.ValToStrB(Cal_CWL.CWL.nen, "#0") & "" &
                            StrTool.ValToStrB(Cal_CWL.CWL.sw_Cwl, "0")
                F_WriteLine(cWriter, WriteStr, datalen)
                ' Only kozo_sw is tested here. A header with kozo_sw = 0 and sw_Cwl = 1 still gets
                ' a body written, while OpenFile_CWL reads only the header of such a file.
                If Cal_CWL.CWL.kozo_sw = 0 Then
                    If Cal_CWL.CWL.GK_SW = 0 Then    'カーテンウォール形式：強度の確認
                        '/*** カーテンウォールの断面計算：許容応力度法***/
                        WriteStr = "$cwdk.h   カーテンウオールの断面計算：許容応力度法"
                        F_WriteLine(cWriter, WriteStr, datalen)
                        ' Four lines per strength-check record, matching the four lines
                        ' OpenFile_CWL reads for each CWk entry.
                        For i = 0 To Cal_CWL.CWL.cw_ccl
                            ' The name is written raw with one space after it. The readers take
                            ' token 0 as the name, so a name with a space in it would shift every
                            ' number on the line.
                            WriteStr = Cal_CWL.CWk(i).nami_name & " " & StrTool.ValToStrB(Cal_CWL.CWk(i).nm_tks, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).jyo_ji_sw, "0") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).swz, "0") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).wd, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).ld, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).Mmax1, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).Mmax2, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).Md, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).Sd, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).nm_ya_sw, "0")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            ' Six values on the second line; kei is written with an integer
                            ' pattern, kNm as a single digit.
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWk(i).hd, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).dd, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).pitch, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).kei, "##0") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).kNm, "0") & StrTool.ValToStrB(Cal_CWL.CWk(i).Ask, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWk(i).Ass, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).pw, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).kk, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).jj, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).sgc, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWk(i).sgs, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).tau, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).sgca, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).sgsa, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWk(i).taua, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                        Next i
                    Else                         'カーテンウォール形式：限界状態
                        '/*** カーテンウォールの断面計算：限界状態設計法***/
                        WriteStr = "$cwdk_g.h  カーテンウオールの断面計算：限界状態設計法"
                        F_WriteLine(cWriter, WriteStr, datalen)
                        ' The count is followed directly by a label; on reload Val reads only the
                        ' leading number.
                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWL.g_Cnt, "0") & "$限界状態作用数"
                        F_WriteLine(cWriter, WriteStr, datalen)
                        For i = 0 To Cal_CWL.CWL.cw_ccl
                            ' The member name goes on a line of its own, and the readers keep only
                            ' its first space-separated token.
                            WriteStr = Cal_CWL.CWg(i).nnm
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).swa, "0") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).swb, "0") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).swc, "0") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).HL, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).pa, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).pb, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).pc, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).pd, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).hh, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).ll, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).tg, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).KH, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            ' Only three cells of each 2x2 array are written, the same cells the
                            ' readers fill.
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).gmf(0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gmf(0, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gmf(1, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gmi(0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gmi(0, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gmi(1, 0), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).gba(0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gba(0, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gba(1, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gbb(0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gbb(0, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gbb(1, 0), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).fck, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).fcd(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).fcd(1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gmc(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gmc(1), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).fyk, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).fyd(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).fyd(1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gms(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).gms(1), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).pp(0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).pp(0, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).pp(1, 0), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            ' Three md cells and six mp cells, in the exact order OpenFile_CWL
                            ' assigns them.
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).md(0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).md(0, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).md(1, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).mp(0, 0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).mp(0, 0, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).mp(0, 1, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).mp(0, 1, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).mp(1, 0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).mp(1, 0, 1), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).sd(0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).sd(0, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).sd(1, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).sp(0, 0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).sp(0, 0, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).sp(0, 1, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).sp(0, 1, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).sp(1, 0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).sp(1, 0, 1), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).bb, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).da, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).db, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).dd, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            ' tki uses an integer pattern and np a wider one; the rest use six
                            ' decimals.
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).tki, "##0") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).tkd, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).np, "###0") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).pt, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).Ass, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).pw, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).kNm, "0")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).Mud(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).Mud(1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).hta(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).hta(1), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).btd, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).btp, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).btn, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).fvcd(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).fvcd(1), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).Vcd(0, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).Vcd(0, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).Vcd(1, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).htb(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).htb(1), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            ' ef is written with eight decimals and the rest with six; Val reads
                            ' either form back.
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).k1, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).k2, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).k3, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).kk, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).jj, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).se, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).ef, "##0.00000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).ww, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            ' Es and Ec use patterns with no decimal places, and ks and nn a
                            ' single leading #; the five values must stay in this order because
                            ' OpenFile_CWL reads Es before Ec.
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).ks, "#0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).wl, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).Es, "#########0") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).Ec, "#######0") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).nn, "#0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            ' Closes each record with the same two values OpenFile_CWL reads last.
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).Vcd7, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).htd, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                        Next i

                        ' The transom block follows, line by line in the order OpenFile_CWL reads
                        ' it.
                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.Tr_sw, "0") & "" & StrTool.ValToStrB(Cal_CWL.CWt.ly_sw, "0")
                        F_WriteLine(cWriter, WriteStr, datalen)
                        ' B_ritsu and Mr_Atsu use a one-# pattern; the other six values use
                        ' ##0.000000.
                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.lcw_yd(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.lcw_yd(1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.B_ritsu, "#0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.Mr_Atsu, "#0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.ycw_pit(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.ycw_pit(1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.ycw_kab(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.ycw_kab(1), "##0.000000")
                        F_WriteLine(cWriter, WriteStr, datalen)
                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.cw_jj, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.cw_tt, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.cw_yk, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.hh_yt, "##0.000000")
                        F_WriteLine(cWriter, WriteStr, datalen)

                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.kkD(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.kkD(1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.skkD(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.skkD(1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.cw_A_hg(0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.cw_A_hg(1), "##0.000000")
                        F_WriteLine(cWriter, WriteStr, datalen)

                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.cw_pw, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.cw_py, "##0.000000")
                        F_WriteLine(cWriter, WriteStr, datalen)
                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.pp_t, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.md_t, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.sd_t, "##0.000000")
                        F_WriteLine(cWriter, WriteStr, datalen)
                        ' Two lines per record for the Mud_t/Vcd_t pairs, placed between the
                        ' uniform-load line and the transom geometry line as the reader expects.
                        For i = 0 To Cal_CWL.CWL.cw_ccl
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).Mud_t, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).hta_t, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).Vcd_t, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).htb_t, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                        Next i

                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.bb_yt, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.gb_yt, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.gi_yt, "##0.000000")
                        F_WriteLine(cWriter, WriteStr, datalen)
                        ' Five lines per transom entry, with pt_yt first to match OpenFile_CWL's
                        ' column order.
                        For i = 0 To 1
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.pt_yt(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.pp_yt(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.md_yt_m(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.sd_yt_m(i), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.md_yt(i, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.sd_yt(i, 0), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.md_yt(i, 1), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.sd_yt(i, 1), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.db_yt(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.dd_yt(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.tki_yt(i), "##0") & "" & StrTool.ValToStrB(Cal_CWL.CWt.tkd_yt(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.As_yt(i), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.pw_yt(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.Mud_yt(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.hta_yt(i), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWt.btd_yt(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.btp_yt(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.btn_yt(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.Vcd_yt(i), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWt.htb_yt(i), "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                        Next i

                        ' Nine single-digit switch tokens in the reader's order.
                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWL.Hiro_keisan, "0") & "" & StrTool.ValToStrB(Cal_CWL.CWL.sw_Eg(0), "0") & "" & StrTool.ValToStrB(Cal_CWL.CWL.sw_Eg(1), "0") & "" & StrTool.ValToStrB(Cal_CWL.CWL.sw_Sg(0), "0") & "" & StrTool.ValToStrB(Cal_CWL.CWL.sw_Sg(1), "0") & "" & StrTool.ValToStrB(Cal_CWL.CWL.sw_Sg(2), "0") & "" & StrTool.ValToStrB(Cal_CWL.CWL.sw_Hg(0), "0") & "" & StrTool.ValToStrB(Cal_CWL.CWL.sw_Hg(1), "0") & "" & StrTool.ValToStrB(Cal_CWL.CWL.sw_Hg(2), "0")
                        F_WriteLine(cWriter, WriteStr, datalen)
                        ' Epf uses eight decimals with a fixed leading zero; the other four values
                        ' use six.
                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWL.Epf, "0.00000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.Wlim, "#0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.TKsg, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.mdK2, "#0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.W_C, "##0.000000")
                        F_WriteLine(cWriter, WriteStr, datalen)
                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWL.m_dGcb, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.m_dBe, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.Cb_c, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.Cbr_ck, "##0.000000")
                        F_WriteLine(cWriter, WriteStr, datalen)
                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWL.sw_CLCAL, "0") & "" & StrTool.ValToStrB(Cal_CWL.CWL.sw_DDCAL, "0") & "" & StrTool.ValToStrB(Cal_CWL.CWL.sw_Ckval, "0") & "" & StrTool.ValToStrB(Cal_CWL.CWL.sw_DKCAL, "0")
                        F_WriteLine(cWriter, WriteStr, datalen)
                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWL.m_dGcl, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.m_dGsp, "##0.000000")
                        F_WriteLine(cWriter, WriteStr, datalen)
                        WriteStr = StrTool.ValToStrB(Cal_CWL.CWL.Clim, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.C0, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.Dk, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.D0, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWL.ka, "##0.000000")
                        F_WriteLine(cWriter, WriteStr, datalen)

                        ' One six-value line per record, written after the CWL settings and before
                        ' the CWh records.
                        For i = 0 To Cal_CWL.CWL.cw_ccl
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWg(i).Ddd, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).dwl, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).dcw, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).Cdd, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).htc, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWg(i).Cnn, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)
                        Next i

                        ' Each CWh record is written as five fixed lines, the ng line, six lines
                        ' per group and twelve summary lines, mirroring the reader.
                        For i = 0 To Cal_CWL.CWL.cw_ccl
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).fck, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).gmc, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).fcd, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).fuk, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).gms, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).fud, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)

                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).gmi, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).gmb, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).gmbs, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)

                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).ll, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).Asa, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).Asb, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).da, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).db, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).pwa, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).pwb, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)

                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).bb, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).nn, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).kk, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).btd, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).btp, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).btn, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).vcd, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).fvcd, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)

                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).k1, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).ka, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).sgcp, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).fai, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).alf, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).k0, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).kb, "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).sgsp, "##0.000000")
                            F_WriteLine(cWriter, WriteStr, datalen)

                            ' ng is written on its own line and becomes the reader's group count,
                            ' so it must match the number of group blocks written below.
                            WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).ng, "##0")
                            F_WriteLine(cWriter, WriteStr, datalen)
                            ' With ng = 0 no group lines are written and the summary lines follow
                            ' directly after the count.
                            For n = 0 To Cal_CWL.CWh(i).ng - 1
                                ' The first group line starts with hag and ni; the loop below
                                ' appends three values per column.
                                WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).hag(n), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).ni(n), "########0")

                                For j = 0 To 1
                                    WriteStr &= "" & StrTool.ValToStrB(Cal_CWL.CWh(i).mxp(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).mdg(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).sdg(n, j), "##0.000000")
                                Next j
                                F_WriteLine(cWriter, WriteStr, datalen)
                                ' The next lines are built by appending with &=, so WriteStr is
                                ' cleared before each one; without the reset the previous line's
                                ' text would reappear at its front.
                                WriteStr = ""
                                For j = 0 To 1
                                    WriteStr &= "" & StrTool.ValToStrB(Cal_CWL.CWh(i).sgc1(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).sgc2(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).sgcri(n, j), "##0.000000")
                                Next j
                                F_WriteLine(cWriter, WriteStr, datalen)
                                WriteStr = ""
                                For j = 0 To 1
                                    WriteStr &= "" & StrTool.ValToStrB(Cal_CWL.CWh(i).nicj(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).nica(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).nicb(n, j), "##0.000000")
                                Next j
                                F_WriteLine(cWriter, WriteStr, datalen)
                                WriteStr = ""
                                For j = 0 To 1
                                    WriteStr &= "" & StrTool.ValToStrB(Cal_CWL.CWh(i).sgs1(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).sgs2(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).sgsri(n, j), "##0.000000")
                                Next j
                                F_WriteLine(cWriter, WriteStr, datalen)
                                WriteStr = ""
                                For j = 0 To 1
                                    WriteStr &= "" & StrTool.ValToStrB(Cal_CWL.CWh(i).nisj(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).nisa(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).nisb(n, j), "##0.000000")
                                Next j
                                F_WriteLine(cWriter, WriteStr, datalen)
                                WriteStr = ""
                                ' Four values per column here, matching the stride of 4 the reader
                                ' uses for this line.
                                For j = 0 To 1
                                    WriteStr &= "" & StrTool.ValToStrB(Cal_CWL.CWh(i).vri(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).nivj(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).niva(n, j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).nivb(n, j), "##0.000000")
                                Next j
                                F_WriteLine(cWriter, WriteStr, datalen)
                            Next n
                            ' Column j outer, n inner: two sgrd/sgrdn lines, then vrd, znic, znis
                            ' and zniv for j = 0, then the same for j = 1, the order the reader
                            ' consumes.
                            For j = 0 To 1
                                For n = 0 To 1
                                    WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).sgrd(j, n), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).sgrdn(j, n), "##0.000000")
                                    F_WriteLine(cWriter, WriteStr, datalen)
                                Next n
                                ' The ##.000000 pattern used for vrd, znic, znis and zniv may
                                ' leave out the leading zero for values below one; Val still reads
                                ' a token such as .250000 as 0.25.
                                WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).vrd(j), "##.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).vrdn(j), "##0.000000")
                                F_WriteLine(cWriter, WriteStr, datalen)
                                WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).znic(j), "##.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).fcrd(j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).jdc(j), "##0.000000")
                                F_WriteLine(cWriter, WriteStr, datalen)
                                WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).znis(j), "##.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).fsrd(j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).jds(j), "##0.000000")
                                F_WriteLine(cWriter, WriteStr, datalen)
                                WriteStr = StrTool.ValToStrB(Cal_CWL.CWh(i).zniv(j), "##.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).vrcd(j), "##0.000000") & "" & StrTool.ValToStrB(Cal_CWL.CWh(i).jdv(j), "##0.000000")
                                F_WriteLine(cWriter, WriteStr, datalen)
                            Next j
                        Next i
                    End If
                End If
                ' The Using block also disposes the writer if an exception leaves it early.
                cWriter.Close()
            End Using
        Catch ex As Exception
            ' Any exception returns 1; lines written before the failure stay in the file, which
            ' was already replaced when the writer opened.
            Return (1)
        End Try
        ' 0 means every line was written, including the header-only case when kozo_sw is nonzero.
        Return (0)
    End Function

End Module
