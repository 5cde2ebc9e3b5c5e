' Loads one fixed-column input file line by line into the shared Eltenia record, where each
' ReadLine consumes exactly one line and every field is cut from it by column. Counts read from
' the file (k_n, np, ns, n_wv) and switches (swa, Kei_sw, dsw, nk_tp, Cal_Sp, Cal_Fp, DATA_VER)
' decide how many of the following lines belong to each section and which column layout applies.
' Because the position in the stream is never checked, reading one line too many or too few in any
' branch shifts every later field onto the wrong line. Option Compare Text makes string
' comparisons in this file, such as the Njsn = "" test, text comparisons rather than binary ones.
Option Compare Text

Partial Module FILE_IO

    '************************************************************
    '	Subroutine	:	ワークシート入力データ読込
    '	処理内容	:	ワークシートの入力データを読み込む
    '************************************************************
    Public Function OpenFile_ws2(OpenFileName As String)
        ' Reads one design-input file into Eltenia. The file is Shift-JIS, fixed-column text, and is
        ' read strictly in order. After a full read it applies the ELTENIA_SW overrides, copies Eltenia
        ' into CWs, and sets the main window title to ELTENIA_FTitle minus its last four characters
        ' (for example "case1.dat" becomes "case1"). It then loads ELTENIA_PATH & "\G_KS.COF". A
        ' ELTENIA_FTitle shorter than four characters makes Left throw, and that lands in the Catch.
        Dim bn, E, i, line_Renamed As Integer
        ' Holds the most recent raw line. Each field is cut from it by Mid with a 1-based start
        ' and a width, so Mid(data_Renamed, 9, 8) takes characters 9 to 16. Val then turns the
        ' leading numeric text into a number and gives 0 for a blank slice. A start past the end
        ' of a short line gives an empty slice, so missing trailing columns read as 0 rather than
        ' failing.
        Dim data_Renamed As String
        ' Carries a gradient triple whose index 0 is always set to 1 and whose indexes 1 and 2
        ' come from the file. It is filled twice, first from the line read at 765 and then from
        ' the line read at 908. Each fill goes to different targets.
        Dim Tmp_DAT(10) As Double

        ' Any exception ends the load at that point: a missing file, or a count such as np, ns,
        ' k_n or n_wv that is larger than its target array. Fields assigned before the failure
        ' keep their new values. The ELTENIA_SW overrides, CWs.Copy, the title update and G_KS.COF
        ' loading are then all skipped.
        Try
            ' The Using block disposes the reader both when the whole file is read and when an
            ' exception jumps to the Catch.
            Using sR As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' DATA VERSION (2桁 & 4桁対応)  2015.10.12
                line_Renamed = 1
                ' The first line is the data version, and it must be read before anything else
                ' because later branches compare it against thresholds.
                data_Renamed = sR.ReadLine
                ' DATA_VER is shared state consulted at 727, 777 and 939 to choose a column layout
                ' or a unit conversion. For example, a first line of "15010" makes Val return
                ' 15010, which skips the njk.ram copy at 777 and the ni scaling at 939 and selects
                ' the wider layout at 727.
                DATA_VER = Val(data_Renamed)

                ' Name
                line_Renamed = line_Renamed + 1
                ' A label line is read and discarded before the name line.
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                ' The name is read directly from the next line, with its padding trimmed. Unlike
                ' the fields around it, it is not cut by column.
                Eltenia.kjk.gmn = Trim(sR.ReadLine)

                ' //// 上部工・本体
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                ' This line holds two 8-column switches: bsw in columns 1-8 and Kei_sw in columns
                ' 9-16.
                data_Renamed = sR.ReadLine
                ' Kei_sw : 0=上部工・本体 1=一般ケーソン
                Eltenia.kjk.bsw = Val(Mid(data_Renamed, 1, 8))
                ' Kei_sw also decides at 462 and 531 whether each row's first value lands in
                ' tp/tp2 or in htp/htp2.
                Eltenia.kjk.Kei_sw = Val(Mid(data_Renamed, 9, 8))

                ' i captures the variant used by the ktlog selection at 450. It equals Kei_sw
                ' unless bsw is 1, in which case it is forced to 0; for example, bsw = 1 and
                ' Kei_sw = 1 give i = 0. i is reused as a loop counter from 1030 onward, so this
                ' meaning holds only until then.
                i = Eltenia.kjk.Kei_sw
                If Eltenia.kjk.bsw = 1 Then i = 0


                ' sw_Cwl is reset on every load instead of being read, so a value left by an
                ' earlier file does not carry over.
                Eltenia.kjk.sw_Cwl = 0
                ' k_n : 潜堤時の条数 ※ケーソンの時は１
                ' khat_sw : 0=潜堤 1=堤外/堤内、2=潜堤3連ケーソン
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' k_n sets how many per-row line groups are read later (Fsk2, kus, kuk, jib, pD)
                ' and how many rows the ktlog, Teigen and sw_C_Kei copies fill. A value of 0 or
                ' less skips all of those loops and their lines entirely.
                Eltenia.kjk.k_n = Val(Mid(data_Renamed, 1, 8))
                Eltenia.kjk.khat_sw = Val(Mid(data_Renamed, 9, 8))
                ' 知り得る諸条件
                Eltenia.kjk.Chinka = Val(Mid(data_Renamed, 17, 9))

                ' *****   Kd2 Data  *****
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.njk.kij = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' swa changes how many lines the njk block below consumes. With swa = 1, a sw4
                ' line and an hb line are read (9 lines in all). With swa = 3, the bt line is
                ' skipped (7 lines). Any other value reads hy instead of sw4 and skips hb (8
                ' lines).
                Eltenia.njk.swa = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.njk.swb = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' jkt is read from its own line, and yat below is zeroed on every load instead of
                ' being read.
                Eltenia.kjk.jkt = Val(Mid(data_Renamed, 1, 8))
                Eltenia.njk.yat = 0

                line_Renamed = line_Renamed + 1
                ' Each group of levels and water levels starts with a header line that is read and
                ' discarded.
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' The five levels lv(0) to lv(4) each sit on their own line in columns 1-8. lv(1)
                ' is also used at 316 as the reference that every jbk.yy is shifted by.
                Eltenia.kjk.lv(0) = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.kjk.lv(1) = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.kjk.lv(2) = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.kjk.lv(3) = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.kjk.lv(4) = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                ' After another header, the four wtl values follow, one per line.
                data_Renamed = sR.ReadLine
                Eltenia.kjk.wtl(0) = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.kjk.wtl(1) = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.kjk.wtl(2) = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.kjk.wtl(3) = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                ' Unlike gmn, wnm keeps the whole line untrimmed, including any padding.
                data_Renamed = sR.ReadLine
                Eltenia.kjk.wnm = data_Renamed

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                ' Of these three reads, only the last is parsed; the first two are header lines.
                data_Renamed = sR.ReadLine

                For bn = 0 To 3
                    ' Four 8-column fields sit side by side on one line. For bn = 2, the start is
                    ' 1 + 2 * 8 = 17, so the field covers columns 17-24. The njk loops below use
                    ' the same layout.
                    Eltenia.kjk.Ksw(bn) = Val(Mid(data_Renamed, 1 + bn * 8, 8))
                Next bn


                ' sw4 and hy share one line position, and swa picks which array receives it. The
                ' array that is not chosen keeps whatever values it already held.
                If Eltenia.njk.swa = 1 Then
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    For bn = 0 To 3
                        Eltenia.njk.sw4(bn) = Val(Mid(data_Renamed, 1 + bn * 8, 8))
                    Next bn
                Else
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    For bn = 0 To 3
                        Eltenia.njk.hy(bn) = Val(Mid(data_Renamed, 1 + bn * 8, 8))
                    Next bn
                End If

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                For bn = 0 To 3
                    Eltenia.njk.hd(bn) = Val(Mid(data_Renamed, 1 + bn * 8, 8))
                Next bn

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                For bn = 0 To 3
                    Eltenia.njk.sw1(bn) = Val(Mid(data_Renamed, 1 + bn * 8, 8))
                Next bn

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                For bn = 0 To 3
                    Eltenia.njk.tt(bn) = Val(Mid(data_Renamed, 1 + bn * 8, 8))
                Next bn

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                For bn = 0 To 3
                    Eltenia.njk.ll(bn) = Val(Mid(data_Renamed, 1 + bn * 8, 8))
                Next bn

                ' When swa is 3, no bt line exists in the file, so bt is zeroed rather than read.
                ' Reading a line here would shift every later field.
                If Eltenia.njk.swa <> 3 Then
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    For bn = 0 To 3
                        Eltenia.njk.bt(bn) = Val(Mid(data_Renamed, 1 + bn * 8, 8))
                    Next bn
                Else
                    For bn = 0 To 3
                        Eltenia.njk.bt(bn) = 0
                    Next bn
                End If

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                For bn = 0 To 3
                    Eltenia.njk.sw2(bn) = Val(Mid(data_Renamed, 1 + bn * 8, 8))
                Next bn

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                For bn = 0 To 3
                    Eltenia.njk.sw3(bn) = Val(Mid(data_Renamed, 1 + bn * 8, 8))
                Next bn

                ' The hb line exists only when swa is 1; in every other case hb is zeroed and no
                ' line is consumed.
                If Eltenia.njk.swa = 1 Then
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    For bn = 0 To 3
                        Eltenia.njk.hb(bn) = Val(Mid(data_Renamed, 1 + bn * 8, 8))
                    Next bn
                Else
                    For bn = 0 To 3
                        Eltenia.njk.hb(bn) = 0
                    Next bn
                End If

                ' 外郭
                'Eltenia.gai[0] 作業中外郭
                'Eltenia.gai[1] 未来中外郭
                line_Renamed = line_Renamed + 1
                ' After a header, the working outline name and the future outline name each take
                ' one full line and are trimmed.
                data_Renamed = sR.ReadLine
                ' Only NM(0,0) is read for each outline. The loops below copy it into all eight
                ' (bn, E) slots, and the cleanup at 1031 may later blank some of them.
                Eltenia.gai(0).NM(0, 0) = Trim(sR.ReadLine)
                Eltenia.gai(1).NM(0, 0) = Trim(sR.ReadLine)
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                ' One data line describes outline 0. Its 11-column fields at 1, 12, 23, 34, 45 and
                ' 56 are copied unchanged into all four bn slots and both E slots, so the slots
                ' start identical.
                data_Renamed = sR.ReadLine
                For bn = 0 To 3
                    For E = 0 To 1
                        Eltenia.gai(0).NM(bn, E) = Eltenia.gai(0).NM(0, 0)
                        Eltenia.gai(0).vv(bn, E) = Val(Mid(data_Renamed, 1, 11))
                        Eltenia.gai(0).xx(bn, E) = Val(Mid(data_Renamed, 12, 11))
                        Eltenia.gai(0).hh(bn, E) = Val(Mid(data_Renamed, 23, 11))
                        Eltenia.gai(0).yy(bn, E) = Val(Mid(data_Renamed, 34, 11))    ' 印字用
                    Next E
                    ' ny_sw and nt_sw later decide at 1031 whether the E = 0 or E = 1 slot for
                    ' this bn is cleared.
                    Eltenia.gai(0).ny_sw(bn) = Val(Mid(data_Renamed, 45, 11))
                    Eltenia.gai(0).nt_sw(bn) = Val(Mid(data_Renamed, 56, 11))
                Next bn

                line_Renamed = line_Renamed + 1
                ' Outline 1 uses its own line with exactly the same column layout as outline 0.
                data_Renamed = sR.ReadLine
                For bn = 0 To 3
                    For E = 0 To 1
                        Eltenia.gai(1).NM(bn, E) = Eltenia.gai(1).NM(0, 0)
                        Eltenia.gai(1).vv(bn, E) = Val(Mid(data_Renamed, 1, 11))
                        Eltenia.gai(1).xx(bn, E) = Val(Mid(data_Renamed, 12, 11))
                        Eltenia.gai(1).hh(bn, E) = Val(Mid(data_Renamed, 23, 11))
                        Eltenia.gai(1).yy(bn, E) = Val(Mid(data_Renamed, 34, 11))    ' 印字用
                    Next E
                    Eltenia.gai(1).ny_sw(bn) = Val(Mid(data_Renamed, 45, 11))
                    Eltenia.gai(1).nt_sw(bn) = Val(Mid(data_Renamed, 56, 11))
                Next bn

                ' Snd
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' The snd line packs five 8-column values at columns 1, 9, 17, 25 and 33.
                Eltenia.snd.sw_snd = Val(Mid(data_Renamed, 1, 8))
                Eltenia.snd.ksu(0) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.snd.ksu(1) = Val(Mid(data_Renamed, 17, 8))
                Eltenia.snd.ksu(2) = Val(Mid(data_Renamed, 25, 8))
                Eltenia.snd.khData = Val(Mid(data_Renamed, 33, 8))

                '    'Kuk
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' Bane is read from a 10-column field and then remapped below.
                Eltenia.kuk.Bane = Val(Mid(data_Renamed, 1, 10))
                ' 入力データ ： 0=不変 1=矢板1.5m 2=矢板3m
                ' 内部データ ： 0=矢板1.5m 1=不変 2=矢板3m
                If Eltenia.kuk.Bane = 0 Then
                    Eltenia.kuk.Bane = 3
                ElseIf Eltenia.kuk.Bane = 1 Then
                    Eltenia.kuk.Bane = 0
                End If

                ' ### ケーソンレイアウトデータ追加 ###
                '    'Fsk2
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' For each of the k_n rows, a count line is followed by np detail lines, and only
                ' Fsk2(1, E) is filled. For example, k_n = 2 with np values 3 and 1 consumes 1 +
                ' (1 + 3) + (1 + 1) = 7 lines, counting the header.
                For E = 0 To Eltenia.kjk.k_n - 1
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.Fsk2(1, E).np = Val(Mid(data_Renamed, 1, 8))
                    For bn = 0 To Eltenia.Fsk2(1, E).np - 1
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        ' Each detail line holds three 10-column values: StLv, Dval and Bsyk.
                        Eltenia.Fsk2(1, E).StLv(bn) = Val(Mid(data_Renamed, 1, 10))
                        Eltenia.Fsk2(1, E).Dval(bn) = Val(Mid(data_Renamed, 11, 10))
                        Eltenia.Fsk2(1, E).Bsyk(bn) = Val(Mid(data_Renamed, 21, 10))
                    Next bn
                Next E

                '    'Fsk
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' The four fsk values each take their own line, read from columns 1-8.
                Eltenia.fsk.dbk = Val(Mid(data_Renamed, 1, 8))
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.fsk.dbn = Val(Mid(data_Renamed, 1, 8))
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.fsk.nen = Val(Mid(data_Renamed, 1, 8))
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.fsk.csw = Val(Mid(data_Renamed, 1, 8))


                '    'Jbk
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' jbk.np sets how many point lines follow, and a count of 0 reads none of them.
                Eltenia.jbk.np = Val(Mid(data_Renamed, 1, 8))
                For bn = 0 To Eltenia.jbk.np - 1
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine     ' jbkno not using
                    Eltenia.jbk.xx(bn) = Val(Mid(data_Renamed, 1, 8))
                    Eltenia.jbk.yy(bn) = Val(Mid(data_Renamed, 9, 8))
                    ' Each y value is stored relative to lv(1). For example, a file value of 5.0
                    ' with lv(1) = 2.0 is stored as 3.0, so lv(1) must already be loaded at this
                    ' point.
                    Eltenia.jbk.yy(bn) = Eltenia.jbk.yy(bn) - Eltenia.kjk.lv(1)
                Next bn
                line_Renamed = line_Renamed + 1
                ' After the point lines come one blank line and then the line holding the two
                ' weights.
                data_Renamed = sR.ReadLine     ' blank line
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' ジャケット重量
                Eltenia.jbk.gm(0) = Val(Mid(data_Renamed, 1, 8))   ' ジャケット重量
                Eltenia.jbk.gm(1) = Val(Mid(data_Renamed, 9, 8))   ' ジャケット重量


                '    'Cwl
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' cwlno not using
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' This one cwl line carries up to thirteen 8-column fields, ending at column 88.
                Eltenia.cwl.tp = Val(Mid(data_Renamed, 1, 8))
                Eltenia.cwl.l_cw = Val(Mid(data_Renamed, 9, 8))
                Eltenia.cwl.Lhds = Val(Mid(data_Renamed, 17, 8))
                Eltenia.cwl.Tr_sw = Val(Mid(data_Renamed, 25, 8))
                Eltenia.cwl.ly_cw = Val(Mid(data_Renamed, 33, 8))

                Eltenia.cwl.B_Ritsu = Val(Mid(data_Renamed, 41, 8))
                Eltenia.cwl.Mr_Atsu = Val(Mid(data_Renamed, 49, 8))
                Eltenia.cwl.cl_kbr = Val(Mid(data_Renamed, 57, 8))
                Eltenia.cwl.sw_kbr = Val(Mid(data_Renamed, 65, 8))
                Eltenia.cwl.st_kbr(0) = Val(Mid(data_Renamed, 73, 8))
                Eltenia.cwl.st_kbr(1) = Val(Mid(data_Renamed, 81, 8))

                ' E is reused here to hold the length of the cwl line.
                E = Len(data_Renamed)
                ' A cwl line of 60 characters or fewer counts as the shorter layout. Tr_sw, ly_cw,
                ' B_Ritsu and Mr_Atsu are then reset to Nothing, the default of their type, even
                ' when their columns within the first 60 characters held values.
                If E <= 60 Then
                    Eltenia.cwl.Tr_sw = Nothing
                    Eltenia.cwl.ly_cw = Nothing
                    Eltenia.cwl.Lyds = Nothing
                    Eltenia.cwl.B_Ritsu = Nothing
                    Eltenia.cwl.Mr_Atsu = Nothing
                    For bn = 0 To 1
                        Eltenia.cwl.yPit(bn) = Nothing
                        Eltenia.cwl.yKab(bn) = Nothing
                    Next bn

                End If

                ' 精度向上（プレート）
                For bn = 0 To 6
                    ' The seven sp values take seven consecutive lines, each read from columns
                    ' 1-8.
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.cwl.sp(bn) = Val(Mid(data_Renamed, 1, 8))

                Next bn

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' The two cwl weights share one line, in columns 1-8 and 9-16.
                Eltenia.cwl.gm(0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.cwl.gm(1) = Val(Mid(data_Renamed, 9, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' The first five fields on this line are 8 columns wide and the rest are 10
                ' columns wide. ork is stored in kjk even though it comes from this cwl line.
                Eltenia.cwl.pit(0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.cwl.kab(0) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.cwl.pit(1) = Val(Mid(data_Renamed, 17, 8))
                Eltenia.cwl.kab(1) = Val(Mid(data_Renamed, 25, 8))
                Eltenia.cwl.ccl = Val(Mid(data_Renamed, 33, 8))
                Eltenia.kjk.ork = Val(Mid(data_Renamed, 41, 10))
                Eltenia.cwl.kGx = Val(Mid(data_Renamed, 51, 10))

                ' A line shorter than 61 characters leaves yPit, yKab and Lyds at 0, because Mid
                ' past the end returns an empty slice.
                Eltenia.cwl.yPit(0) = Val(Mid(data_Renamed, 61, 10))
                Eltenia.cwl.yPit(1) = Val(Mid(data_Renamed, 71, 10))
                Eltenia.cwl.yKab(0) = Val(Mid(data_Renamed, 81, 10))
                Eltenia.cwl.yKab(1) = Val(Mid(data_Renamed, 91, 10))
                Eltenia.cwl.Lyds = Val(Mid(data_Renamed, 101, 10))

                'Ckd
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' The two ckd values share one line, each 10 columns wide.
                Eltenia.ckd.kkd(0) = Val(Mid(data_Renamed, 1, 10))
                Eltenia.ckd.kkd(1) = Val(Mid(data_Renamed, 11, 10))

                'Kus
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' After a header, knk and cal.ssw each take their own line.
                Eltenia.kus.knk = Val(Mid(data_Renamed, 1, 8))
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.cal.ssw = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' Only Teigen(0) comes from the file, and it is copied into every row at 460.
                Eltenia.kus.Teigen(0) = Val(Mid(data_Renamed, 1, 8))

                ''////////////     追加 1999-02-04    切り石５０％ カット対応
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.kus.CutSw = Val(Mid(data_Renamed, 1, 8))
                ''///////////////////////////////////////////////////////////

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.cal.ZktlSw = Val(Mid(data_Renamed, 1, 8))
                ' ork : 自動
                '           0 : 既定 hk1 hk2  未入力
                '           1 : 計算 hk1 hk2
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' cal_ork and the two kyh values share one line.
                Eltenia.cal.cal_ork = Val(Mid(data_Renamed, 1, 8))
                Eltenia.kjk.kyh(0) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.kjk.kyh(1) = Val(Mid(data_Renamed, 17, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' Only ktlog(0) and ktlog(1) are read. The row loop below then overwrites
                ' ktlog(bn) for each row, including rows 0 and 1 themselves.
                Eltenia.kus.ktlog(0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.kus.ktlog(1) = Val(Mid(data_Renamed, 9, 8))

                Eltenia.cal.nre_sw = Val(Mid(data_Renamed, 17, 8))
                Eltenia.kjk.kkn_sw = Val(Mid(data_Renamed, 25, 8))
                Eltenia.cal.Xb_nre(0) = Val(Mid(data_Renamed, 33, 8))
                Eltenia.cal.Xb_nre(1) = Val(Mid(data_Renamed, 41, 8))
                ' Blank or zero fields fall back to fixed values, so blank columns 33-48 give
                ' Xb_nre = {3, 2}.
                If Eltenia.cal.Xb_nre(0) = 0# Then Eltenia.cal.Xb_nre(0) = 3
                If Eltenia.cal.Xb_nre(1) = 0# Then Eltenia.cal.Xb_nre(1) = 2     ' 95/08/10  //

                'Hky
                For bn = 0 To Eltenia.kjk.k_n - 1
                    ' sw_C_Kei is zeroed for each row and the three Hky flags are zeroed, so none
                    ' of them keep values from a previously loaded file.
                    Eltenia.Hky.sw_C_Kei(bn) = 0
                Next bn
                Eltenia.Hky.Std_Kyd = 0
                Eltenia.Hky.Yst_cal_sw = 0
                Eltenia.Hky.Tpn_shgn_sw = 0

                ' Each row reads a fixed 28 lines: the tp/htp line, sa through tl, sh, si, the
                ' tp2/htp2 line, TKN_hi, the nine Nm fields and the kr line. For example, k_n = 3
                ' consumes 84 lines.
                For bn = 0 To Eltenia.kjk.k_n - 1

                    '/////////////////////////////////////////////////////

                    If Eltenia.kjk.bsw = 0 Then
                        ' With bsw = 0, every row takes ktlog(0) when i is 0 and ktlog(1)
                        ' otherwise. For example, a file ktlog of {5, 7} with Kei_sw = 1 sets
                        ' every row, including row 0, to 7. With bsw not 0, every row takes
                        ' ktlog(0).
                        If i = 0 Then
                            Eltenia.kus.ktlog(bn) = Eltenia.kus.ktlog(0)
                        Else
                            Eltenia.kus.ktlog(bn) = Eltenia.kus.ktlog(1)
                        End If
                    Else
                        Eltenia.kus.ktlog(bn) = Eltenia.kus.ktlog(0)
                    End If


                    Eltenia.kus.Teigen(bn) = Eltenia.kus.Teigen(0)

                    ' Both branches consume exactly one line. Only the target of the first field
                    ' differs, while columns 9-32 of the same line are parsed either way.
                    If Eltenia.kjk.Kei_sw = 0 Then
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        Eltenia.kus.tp(bn) = Val(Mid(data_Renamed, 1, 8))
                    Else
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        Eltenia.kus.htp(bn) = Val(Mid(data_Renamed, 1, 8))
                    End If
                    Eltenia.kus.y_sw(bn) = Val(Mid(data_Renamed, 9, 8))
                    Eltenia.kus.sTeign(bn) = Val(Mid(data_Renamed, 17, 8))
                    Eltenia.kus.sTegn2(bn) = Val(Mid(data_Renamed, 25, 8))

                    ' A zero or blank sTeign or sTegn2 defaults to 100.
                    If Eltenia.kus.sTeign(bn) = 0.0# Then Eltenia.kus.sTeign(bn) = 100
                    If Eltenia.kus.sTegn2(bn) = 0.0# Then Eltenia.kus.sTegn2(bn) = 100

                    '/////////////////////////////////////////////////////



                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.sa(bn) = Val(Mid(data_Renamed, 1, 8))
                    Eltenia.kus.y_kk(bn) = Val(Mid(data_Renamed, 9, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.sb(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.sc(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.sg(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.sd(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.se(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.sf(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.ta(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.tb(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.tl(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    ' sh and si are read from 16-column fields, twice the width of their
                    ' neighbours.
                    Eltenia.kus.sh(bn) = Val(Mid(data_Renamed, 1, 16))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.si(bn) = Val(Mid(data_Renamed, 1, 16))

                    ' As at 462, Kei_sw selects tp2 or htp2, and exactly one line is read either
                    ' way.
                    If Eltenia.kjk.Kei_sw = 0 Then
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        Eltenia.kus.tp2(bn) = Val(Mid(data_Renamed, 1, 8))
                    Else
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        Eltenia.kus.htp2(bn) = Val(Mid(data_Renamed, 1, 8))
                    End If

                    'Nm
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.TKN_hi(bn) = Val(Mid(data_Renamed, 1, 16))

                    'Nm
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.YK_Tks(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.SDN_As(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.Lib_vl(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.Lib_Nm(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.Lib_Pt(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.Lib_Hb(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.Lib_At(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.H(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.B(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.t1(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.t2(bn) = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.kus.sHk(bn) = Val(Mid(data_Renamed, 1, 8))

                    '--------------------------------------------------
                    ' ###  継手間隔を追加（継手形状パラメータ）

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    ' kr, kr1 and kr2 share one line as three 8-column fields.
                    Eltenia.kus.kr(bn) = Val(Mid(data_Renamed, 1, 8))           ' 継手間隔
                    Eltenia.kus.kr1(bn) = Val(Mid(data_Renamed, 9, 8))
                    Eltenia.kus.kr2(bn) = Val(Mid(data_Renamed, 17, 8))

                    ' Jtn_N and kou are not in the file; they are zeroed for each row read.
                    Eltenia.kus.Jtn_N(bn) = 0       '  ### デフォルト値=0
                    Eltenia.kus.kou(bn) = 0   ' 荷重強度
                Next bn

                ' Tau is zeroed on every load rather than read.
                Eltenia.kus.Tau = 0     ' Data-Input 96-01-31  Tau -> Kak_Si

                'Kuk
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' kukno not using
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' dsw selects which block each row reads at 632. A value of 1 or 4 reads 4 lines,
                ' 2 reads 2 to 4 lines depending on nk_tp, and 3 reads 3 lines. Any other value
                ' reads nothing per row.
                Eltenia.kuk.dsw = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' グラフ描画フラグ
                Eltenia.cal.nk_sw = Val(Mid(data_Renamed, 1, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine    'rmkNk0 Not Using
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' The two kuijsw switches share one line after a skipped header.
                Eltenia.cal.kuijsw(0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.cal.kuijsw(1) = Val(Mid(data_Renamed, 9, 8))

                For bn = 0 To Eltenia.kjk.k_n - 1
                    If Eltenia.kuk.dsw = 1 Or Eltenia.kuk.dsw = 4 Then
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        Eltenia.kuk.u_n1(bn) = Val(Mid(data_Renamed, 1, 8))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        Eltenia.kuk.u_n2(bn) = Val(Mid(data_Renamed, 1, 8))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        Eltenia.kuk.u_a1(bn) = Val(Mid(data_Renamed, 1, 8))
                    ElseIf Eltenia.kuk.dsw = 2 Then
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        ' nk_tp is a single value that each row overwrites, so every row's own
                        ' line decides how many more lines that row reads. A value of 1 reads two
                        ' more, 2, 3 or 5 read one more, and anything else reads none. For
                        ' example, k_n = 2 with nk_tp 1 and then 3 consumes (2 + 2) + (2 + 1) = 7
                        ' lines.
                        Eltenia.kuk.nk_tp = Val(Mid(data_Renamed, 1, 8))
                        ' 摩擦角設定方法
                        If Eltenia.kuk.nk_tp = 1 Then
                            line_Renamed = line_Renamed + 1
                            data_Renamed = sR.ReadLine
                            Eltenia.kuk.nk_kr(bn) = Val(Mid(data_Renamed, 1, 8))
                            line_Renamed = line_Renamed + 1
                            data_Renamed = sR.ReadLine
                            Eltenia.kuk.nk_kn(bn) = Val(Mid(data_Renamed, 1, 8))
                        ElseIf Eltenia.kuk.nk_tp = 2 Then
                            line_Renamed = line_Renamed + 1
                            data_Renamed = sR.ReadLine
                            Eltenia.kuk.nk_n1(bn) = Val(Mid(data_Renamed, 1, 8))
                        ElseIf Eltenia.kuk.nk_tp = 3 Then
                            line_Renamed = line_Renamed + 1
                            data_Renamed = sR.ReadLine
                            Eltenia.kuk.nk_n2(bn) = Val(Mid(data_Renamed, 1, 8))
                        ElseIf Eltenia.kuk.nk_tp = 5 Then
                            line_Renamed = line_Renamed + 1
                            data_Renamed = sR.ReadLine
                            Eltenia.kuk.nk_qu(bn) = Val(Mid(data_Renamed, 1, 8))
                        End If
                    ElseIf Eltenia.kuk.dsw = 3 Then
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        Eltenia.kuk.ng_it(bn) = Val(Mid(data_Renamed, 1, 8))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        Eltenia.kuk.ng_nn(bn) = Val(Mid(data_Renamed, 1, 8))
                    End If
                Next bn

                'Shk
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' shkno not using
                ' Dalph(0):堤外 Dalph(1):堤内
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' The Dos line uses 10-column fields, and Dalph(0) and Dalph(1) are the first two.
                Eltenia.Dos.Dalph(0) = Val(Mid(data_Renamed, 1, 10))
                Eltenia.Dos.Dalph(1) = Val(Mid(data_Renamed, 11, 10))
                ' Both cs_sw entries are read from the same columns 21-30, so they always start
                ' equal.
                Eltenia.Dos.cs_sw(0) = Val(Mid(data_Renamed, 21, 10))
                Eltenia.Dos.cs_sw(1) = Val(Mid(data_Renamed, 21, 10))

                ' Any nonzero switch is normalised to 2, so each cs_sw ends as 0 or 2. For
                ' example, a file value of 1 becomes 2 for both entries.
                If Eltenia.Dos.cs_sw(0) <> 0 Then Eltenia.Dos.cs_sw(0) = 2
                If Eltenia.Dos.cs_sw(1) <> 0 Then Eltenia.Dos.cs_sw(1) = 2

                Eltenia.Dos.Kcs = Val(Mid(data_Renamed, 31, 10))
                Eltenia.Dos.N_a = Val(Mid(data_Renamed, 41, 10))
                Eltenia.Dos.N_z = Val(Mid(data_Renamed, 51, 10))
                Eltenia.Dos.sw_Nmm = Val(Mid(data_Renamed, 61, 10))

                ' Nas and Nzs receive the N_a and N_z values as loaded.
                Eltenia.Dos.Nas = Eltenia.Dos.N_a
                Eltenia.Dos.Nzs = Eltenia.Dos.N_z

                For bn = 0 To Eltenia.kjk.k_n - 1
                    ' Hky
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    ' Each row starts with its ns count, then a cokjn line and a header line,
                    ' followed by ns member lines.
                    Eltenia.jib(bn).ns = Val(Mid(data_Renamed, 1, 8))
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.jib(bn).cokjn = Val(Mid(data_Renamed, 1, 8))

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    For E = 0 To Eltenia.jib(bn).ns - 1
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine

                        '//////////////////////////////////////////
                        Eltenia.jib(bn).hh(E) = Val(Mid(data_Renamed, 1, 8))    '部材厚
                        Eltenia.jib(bn).c0(E) = Val(Mid(data_Renamed, 9, 8))
                        Eltenia.jib(bn).kk(E) = Val(Mid(data_Renamed, 17, 8))
                        ' fsw and Ksw are narrow 4-column fields at 25-28 and 29-32.
                        Eltenia.jib(bn).fsw(E) = Val(Mid(data_Renamed, 25, 4))
                        Eltenia.jib(bn).Ksw(E) = Val(Mid(data_Renamed, 29, 4))

                        ' The member layout depends on DATA_VER. From 11129 upward, nn is 8
                        ' columns at 33 and the value field starts at 41; older files use a
                        ' 4-column nn and a value field starting at 37. Ksw = 1 stores that value
                        ' in kh, Ksw = 5 stores it in ee, and any other Ksw zeroes both.
                        If DATA_VER >= 11129 Then
                            Eltenia.jib(bn).nn(E) = Val(Mid(data_Renamed, 33, 8))
                            If Eltenia.jib(bn).Ksw(E) = 1 Then
                                Eltenia.jib(bn).kh(E) = Val(Mid(data_Renamed, 41, 16))
                                Eltenia.jib(bn).ee(E) = 0.0#
                            ElseIf Eltenia.jib(bn).Ksw(E) = 5 Then
                                Eltenia.jib(bn).kh(E) = 0.0#
                                Eltenia.jib(bn).ee(E) = Val(Mid(data_Renamed, 41, 16))
                            Else
                                Eltenia.jib(bn).kh(E) = 0.0#
                                Eltenia.jib(bn).ee(E) = 0.0#
                            End If
                        Else
                            Eltenia.jib(bn).nn(E) = Val(Mid(data_Renamed, 33, 4))
                            If Eltenia.jib(bn).Ksw(E) = 1 Then
                                Eltenia.jib(bn).kh(E) = Val(Mid(data_Renamed, 37, 16))
                                Eltenia.jib(bn).ee(E) = 0.0#
                            ElseIf Eltenia.jib(bn).Ksw(E) = 5 Then
                                Eltenia.jib(bn).kh(E) = 0.0#
                                Eltenia.jib(bn).ee(E) = Val(Mid(data_Renamed, 37, 16))
                            Else
                                Eltenia.jib(bn).kh(E) = 0.0#
                                Eltenia.jib(bn).ee(E) = 0.0#
                            End If
                        End If
                    Next E
                Next bn

                'Azk
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' Fix_Pin_Sw and Cw_jiku_Sw each take their own line.
                Eltenia.kjk.Fix_Pin_Sw = Val(Mid(data_Renamed, 1, 8))
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.kjk.Cw_jiku_Sw = Val(Mid(data_Renamed, 1, 8))

                'Gns
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine

                ' ### 2011.10.18  ###
                Tmp_DAT(1) = Val(Mid(data_Renamed, 1, 8))
                ' Columns 1-16 of this line fill the first Tmp_DAT triple. The Ga_s, Gb_s and Gc_s
                ' values below are fixed constants set on every load, whatever the file holds.
                Tmp_DAT(2) = Val(Mid(data_Renamed, 9, 8))
                Tmp_DAT(0) = 1
                Eltenia.Azk.Ga_s = 1
                Eltenia.Azk.Gb_s = 1.3
                Eltenia.Azk.Gc_s = 1
                ' ############

                ' 地中梁・スラブ部の勾配
                If DATA_VER < 15000 Then
                    ' Only files with DATA_VER below 15000 get njk.ram0-2 from this triple. Newer
                    ' files leave njk.ram* at whatever they already held.
                    For bn = 0 To 3
                        Eltenia.njk.ram0(bn) = Tmp_DAT(0)
                        Eltenia.njk.ram1(bn) = Tmp_DAT(1)
                        Eltenia.njk.ram2(bn) = Tmp_DAT(2)
                    Next bn
                End If

                'Gms
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.kjk.ssw = Val(Mid(data_Renamed, 1, 8))
                ' The value read from the file is immediately replaced, so ssw always ends as 2.
                ' The line must still be present to keep the rest aligned.
                Eltenia.kjk.ssw = 2

                'Gmc(水平震度)  adds 1999-02-02

                ' ### 2011.12.01 変更（0705,0709控　土木構造物設計計算例）###

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine

                ' Gmc and Gms each hold three 8-column values on their own line.
                Eltenia.Azk.Gmc(0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.Azk.Gmc(1) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.Azk.Gmc(2) = Val(Mid(data_Renamed, 17, 8))

                ' ### 2011.11.12 変更（計算書改良）###
                ' ### 2011.12.01 変更（0705,0709控　土木構造物設計計算例）###

                ' 組合せ荷重用　地震時鉛直震度
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine

                Eltenia.Azk.Gms(0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.Azk.Gms(1) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.Azk.Gms(2) = Val(Mid(data_Renamed, 17, 8))

                'Gmu
                'gfa ひびわれ
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' gmsno not using
                ' Each of the seven factor lines from here to Gia fills only slots (0,0), (0,1),
                ' (1,0) and (2,0) from four 8-column fields. Other slots of these arrays are left
                ' as they were.
                Eltenia.Azk.Gfa(0, 0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.Azk.Gfa(0, 1) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.Azk.Gfa(1, 0) = Val(Mid(data_Renamed, 17, 8))
                Eltenia.Azk.Gfa(2, 0) = Val(Mid(data_Renamed, 25, 8))

                'gfb せん断
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' gmsno not using
                Eltenia.Azk.Gfb(0, 0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.Azk.Gfb(0, 1) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.Azk.Gfb(1, 0) = Val(Mid(data_Renamed, 17, 8))
                Eltenia.Azk.Gfb(2, 0) = Val(Mid(data_Renamed, 25, 8))

                ' gfc  すべり
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' gmsno not using
                Eltenia.Azk.Gfc(0, 0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.Azk.Gfc(0, 1) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.Azk.Gfc(1, 0) = Val(Mid(data_Renamed, 17, 8))
                Eltenia.Azk.Gfc(2, 0) = Val(Mid(data_Renamed, 25, 8))

                ' gfd 接触
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' gmsno not using
                Eltenia.Azk.Gfd(0, 0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.Azk.Gfd(0, 1) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.Azk.Gfd(1, 0) = Val(Mid(data_Renamed, 17, 8))
                Eltenia.Azk.Gfd(2, 0) = Val(Mid(data_Renamed, 25, 8))

                ' gfe       補強材（下の①〜④ + プレートアンカーの時の中詰コンクリート）
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' gmsno not using
                Eltenia.Azk.Gfe(0, 0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.Azk.Gfe(0, 1) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.Azk.Gfe(1, 0) = Val(Mid(data_Renamed, 17, 8))
                Eltenia.Azk.Gfe(2, 0) = Val(Mid(data_Renamed, 25, 8))

                ' gba
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' gmsno not using
                Eltenia.Azk.Gba(0, 0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.Azk.Gba(0, 1) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.Azk.Gba(1, 0) = Val(Mid(data_Renamed, 17, 8))
                Eltenia.Azk.Gba(2, 0) = Val(Mid(data_Renamed, 25, 8))

                ' gbb
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' gmsno not using
                Eltenia.Azk.Gbb(0, 0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.Azk.Gbb(0, 1) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.Azk.Gbb(1, 0) = Val(Mid(data_Renamed, 17, 8))
                Eltenia.Azk.Gbb(2, 0) = Val(Mid(data_Renamed, 25, 8))

                ' gia  常時・地震時
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' gmsno not using
                Eltenia.Azk.Gia(0, 0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.Azk.Gia(0, 1) = Val(Mid(data_Renamed, 9, 8))
                Eltenia.Azk.Gia(1, 0) = Val(Mid(data_Renamed, 17, 8))
                Eltenia.Azk.Gia(2, 0) = Val(Mid(data_Renamed, 25, 8))

                'cal
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' Four lines each give one Ksw/Kgb pair, one pair for index 0 through index 3.
                Eltenia.cal.Ksw(0) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.cal.Kgb(0) = Val(Mid(data_Renamed, 9, 8))
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.cal.Ksw(1) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.cal.Kgb(1) = Val(Mid(data_Renamed, 9, 8))
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.cal.Ksw(2) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.cal.Kgb(2) = Val(Mid(data_Renamed, 9, 8))
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.cal.Ksw(3) = Val(Mid(data_Renamed, 1, 8))
                Eltenia.cal.Kgb(3) = Val(Mid(data_Renamed, 9, 8))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' fyk and fuk share one line.
                Eltenia.kjk.fyk = Val(Mid(data_Renamed, 1, 8))
                Eltenia.kjk.fuk = Val(Mid(data_Renamed, 9, 8))

                ' 15000 以降 再追加 2012.08.02 
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' gmsno not using
                ' GNm.Wl takes its own line before the gradient line.
                Eltenia.GNm.Wl = Val(Mid(data_Renamed, 1, 8))

                'Gnm
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' This second fill overwrites Tmp_DAT, so GNm and GNs below receive these values.
                ' njk.ram (set at 777) keeps the earlier triple.
                Tmp_DAT(1) = Val(Mid(data_Renamed, 1, 8))          ' 地中梁部勾配
                Tmp_DAT(2) = Val(Mid(data_Renamed, 9, 8))          ' 地中梁部勾配
                Tmp_DAT(0) = 1

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' GNm.np sets how many element lines follow. Their mixed widths are hd 1-8, hy
                ' 9-16, sw4 17-20, sw1 21-24, tt 25-32, ll 33-40, bt 41-48, hb 49-58 and ni 59-74.
                Eltenia.GNm.np = Val(Mid(data_Renamed, 1, 8))
                For bn = 0 To Eltenia.GNm.np - 1
                    ' ### 2011.12.26 修正 ### １エレ分しか記録してない
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    ' ############################################

                    Eltenia.GNm.hd(bn) = Val(Mid(data_Renamed, 1, 8))
                    Eltenia.GNm.hy(bn) = Val(Mid(data_Renamed, 9, 8))
                    Eltenia.GNm.sw4(bn) = Val(Mid(data_Renamed, 17, 4))
                    Eltenia.GNm.sw1(bn) = Val(Mid(data_Renamed, 21, 4))
                    Eltenia.GNm.tt(bn) = Val(Mid(data_Renamed, 25, 8))
                    Eltenia.GNm.ll(bn) = Val(Mid(data_Renamed, 33, 8))
                    Eltenia.GNm.bt(bn) = Val(Mid(data_Renamed, 41, 8))
                    Eltenia.GNm.hb(bn) = Val(Mid(data_Renamed, 49, 10))
                    Eltenia.GNm.ni(bn) = Val(Mid(data_Renamed, 59, 16))

                    ' ### 2011.11.12 追加（計算書改良）###
                    Eltenia.GNm.ram0(bn) = Tmp_DAT(0)
                    Eltenia.GNm.ram1(bn) = Tmp_DAT(1)
                    Eltenia.GNm.ram2(bn) = Tmp_DAT(2)
                    ' ############
                Next bn

                ' Files with DATA_VER below 10000 store ni in a unit 1000 times larger, so ni is
                ' scaled after all elements are read; for example, 2.5 becomes 2500.
                If DATA_VER < 10000 Then
                    For bn = 0 To Eltenia.GNm.np - 1
                        Eltenia.GNm.ni(bn) = Eltenia.GNm.ni(bn) * 1000
                    Next bn
                End If

                ' 表題：Gns
                Eltenia.GNs.Wlim = 0.0035
                ' GNs always reads exactly four lines, independent of GNm.np. Its R0-R2 receive
                ' the second Tmp_DAT triple, and Wlim above is a fixed constant.
                For bn = 0 To 3
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine

                    Eltenia.GNs.hd(bn) = Val(Mid(data_Renamed, 1, 8))
                    Eltenia.GNs.hy(bn) = Val(Mid(data_Renamed, 9, 8))
                    Eltenia.GNs.sw4(bn) = Val(Mid(data_Renamed, 17, 4))
                    Eltenia.GNs.sw1(bn) = Val(Mid(data_Renamed, 21, 4))
                    Eltenia.GNs.tt(bn) = Val(Mid(data_Renamed, 25, 8))
                    Eltenia.GNs.ll(bn) = Val(Mid(data_Renamed, 33, 8))
                    Eltenia.GNs.bt(bn) = Val(Mid(data_Renamed, 41, 8))
                    Eltenia.GNs.hb(bn) = Val(Mid(data_Renamed, 49, 10))

                    ' ### 2011.11.12 追加（計算書改良）###
                    Eltenia.GNs.R0(bn) = Tmp_DAT(0)
                    Eltenia.GNs.R1(bn) = Tmp_DAT(1)
                    Eltenia.GNs.R2(bn) = Tmp_DAT(2)
                    ' ############
                Next bn

                'Dos
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine      ' doskw not using
                ' qu_Bunbo comes from the first of the Dos lines.
                Eltenia.Dos.qu_Bunbo = Val(Mid(data_Renamed, 1, 8))     ' ### Adds 1999-01-08

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' dosno not using
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' dosno not using
                ' sw5 is read from the second of two lines; the first is a header.
                Eltenia.GNs.sw5 = Val(Mid(data_Renamed, 1, 10))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' dosno not using

                ' ### 2010.8.17 に削除（常時と地震時の摩擦係数を設定変更：Eltenia.GNs.Kmyu） ###
                line_Renamed = line_Renamed + 1
                ' Only columns 1-10 of this line are used, and they go to sw_sg(2).
                data_Renamed = sR.ReadLine     ' dosno not using
                ' ############################################################################

                ' ユーザがデータ入力時に常に同じ値を入力する意味がない　adds 2010.7.7
                Eltenia.GNs.sw_sg(2) = Val(Mid(data_Renamed, 1, 10))
                ' All the sw_sg, sw_eg and sw_hg entries other than sw_sg(2) are fixed on every
                ' load: sw_hg(2) is set to 1 and the rest to 2.
                Eltenia.GNs.sw_sg(1) = 2
                Eltenia.GNs.sw_sg(0) = 2
                Eltenia.GNs.sw_eg(0) = 2
                Eltenia.GNs.sw_eg(1) = 2
                Eltenia.GNs.sw_hg(0) = 2
                Eltenia.GNs.sw_hg(1) = 2
                Eltenia.GNs.sw_hg(2) = 1

                'Addes 95.01.27
                ' ### 2011.11.12 追加（計算書改良）###
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' Ganmacl, Clim, C0, Dk and D0 each occupy one line in a 10-column field.
                Eltenia.GNs.Ganmacl = Val(Mid(data_Renamed, 1, 10))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.GNs.Clim = Val(Mid(data_Renamed, 1, 10))
                ' ### 2014.4.15 名称変更（W, C0, Dk, D0）###
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.GNs.C0 = Val(Mid(data_Renamed, 1, 10))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.GNs.Dk = Val(Mid(data_Renamed, 1, 10))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                Eltenia.GNs.D0 = Val(Mid(data_Renamed, 1, 10))

                line_Renamed = line_Renamed + 1
                ' This line is read only to move past it.
                data_Renamed = sR.ReadLine     ' framename

                ' ### adds 2015.10.15 くり石波力算定
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' framename

                ' n_wv is shared state that sets how many wave groups are read at 1042.
                n_wv = Val(Mid(data_Renamed, 1, 10))

                ' Set_Hko_WPow runs after n_wv is read and before Cmb_wv is used to index gpw in
                ' the wave loop.
                Set_Hko_WPow(0)
                For bn = 0 To 1
                    For E = 0 To 3
                        For i = 0 To 1
                            ' A gai slot is blanked when its sw entry is 0, or when i = 0 and
                            ' ny_sw is 0, or when i = 1 and nt_sw is 0. For example, with sw(2, *)
                            ' = 1, ny_sw(2) = 0 and nt_sw(2) = 1, slot (2, 0) is cleared and slot
                            ' (2, 1) is kept.
                            If Eltenia.gai(bn).sw(E, i) = 0 Or (i = 0 And Eltenia.gai(bn).ny_sw(E) = 0) Or (i = 1 And Eltenia.gai(bn).nt_sw(E) = 0) Then
                                Eltenia.gai(bn).NM(E, i) = ""
                                Eltenia.gai(bn).vv(E, i) = 0.0#
                                Eltenia.gai(bn).xx(E, i) = 0.0#
                                Eltenia.gai(bn).hh(E, i) = 0.0#
                                Eltenia.gai(bn).yy(E, i) = 0.0#
                            End If
                        Next i
                    Next E
                Next bn

                ' Each wave group is one count line followed by ns lines of four 10-column values.
                ' Only gpw(Cmb_wv(bn), 0) is written.
                For bn = 0 To n_wv - 1
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine     ' framename
                    Eltenia.gpw(Cmb_wv(bn), 0).Kju.ns = Val(Mid(data_Renamed, 1, 10))

                    For E = 0 To Eltenia.gpw(Cmb_wv(bn), 0).Kju.ns - 1
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.gpw(Cmb_wv(bn), 0).Kju.ci(E) = Val(Mid(data_Renamed, 1, 10))
                        Eltenia.gpw(Cmb_wv(bn), 0).Kju.Qi(E) = Val(Mid(data_Renamed, 11, 10))
                        Eltenia.gpw(Cmb_wv(bn), 0).Kju.cj(E) = Val(Mid(data_Renamed, 21, 10))
                        Eltenia.gpw(Cmb_wv(bn), 0).Kju.Qj(E) = Val(Mid(data_Renamed, 31, 10))
                    Next E
                Next bn

                ' 2015.10.16
                line_Renamed = line_Renamed + 1
                ' After a header, three blocks of two cases each read 9 lines, so this section
                ' consumes 1 + 3 × 2 × 9 = 55 lines. Every value goes into index 2 of its array.
                data_Renamed = sR.ReadLine     ' framename
                For bn = 0 To 2
                    For E = 0 To 1
                        ' wpow(bk)
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.BK(bn).Gn(E).Gko(2) = Val(Mid(data_Renamed, 1, 10))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.BK(bn).Gn(E).GKh(2) = Val(Mid(data_Renamed, 1, 10))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.BK(bn).Gn(E).GPk(2) = Val(Mid(data_Renamed, 1, 10))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.BK(bn).Gn(E).Gqk(2) = Val(Mid(data_Renamed, 1, 10))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.BK(bn).Gn(E).Gak(2) = Val(Mid(data_Renamed, 1, 10))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.BK(bn).Gn(E).Gc0(2) = Val(Mid(data_Renamed, 1, 10))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.BK(bn).Gn(E).Gn0(2) = Val(Mid(data_Renamed, 1, 10))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.BK(bn).Gn(E).Gh1(2) = Val(Mid(data_Renamed, 1, 10))
                        Eltenia.BK(bn).Gn(E).Gh2(2) = Val(Mid(data_Renamed, 11, 10))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.BK(bn).Gn(E).Ga1(2) = Val(Mid(data_Renamed, 1, 10))
                        Eltenia.BK(bn).Gn(E).Ga2(2) = Val(Mid(data_Renamed, 11, 10))
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.BK(bn).Gn(E).Ga3(2) = Val(Mid(data_Renamed, 1, 10))
                        Eltenia.BK(bn).Gn(E).Ga4(2) = Val(Mid(data_Renamed, 11, 10))
                    Next E
                Next bn

                ' The KK section reads 5 lines for each of 3 blocks, 15 lines in all, again into
                ' index 2.
                For bn = 0 To 2
                    ' wpow(kk)
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine     ' framename
                    Eltenia.KK(bn).Gko(2) = Val(Mid(data_Renamed, 1, 10))
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine     ' framename
                    Eltenia.KK(bn).GKh(2) = Val(Mid(data_Renamed, 1, 10))
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine     ' framename
                    Eltenia.KK(bn).GPk(2) = Val(Mid(data_Renamed, 1, 10))
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine     ' framename
                    Eltenia.KK(bn).Gqk(2) = Val(Mid(data_Renamed, 1, 10))
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine     ' framename
                    Eltenia.KK(bn).Gak(2) = Val(Mid(data_Renamed, 1, 10))
                Next bn

                ' The two MK values each take their own line.
                For bn = 0 To 1
                    ' wpow(mk)
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine     ' framename
                    Eltenia.MK(bn).Gsc(2) = Val(Mid(data_Renamed, 1, 10))
                Next bn

                line_Renamed = line_Renamed + 1
                ' A header line is skipped before the flag line.
                data_Renamed = sR.ReadLine    'rmkNk0 Not Using
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' framename
                ' Cal_Sp and Cal_Fp decide whether the optional sections at 1150 and 1161 exist in
                ' the file at all.
                Eltenia.blg.Cal_Sp = Val(Mid(data_Renamed, 1, 11))
                Eltenia.blg.Cal_Fp = Val(Mid(data_Renamed, 12, 11))

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' framename
                Eltenia.blg.Gensui = Val(Mid(data_Renamed, 1, 11))    ' 水の体積弾性係数

                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine     ' framename
                Eltenia.blg.Time_I = Val(Mid(data_Renamed, 1, 11))    ' 打撃時間

                '/////////////////////////////////////////////////////////////////////
                ' ### 2016.2.5追加 CPU半径
                line_Renamed = line_Renamed + 1
                data_Renamed = sR.ReadLine
                ' The zero and negative checks below come after max_Ag only by position. They give
                ' Gensui a default of 0.2 and Time_I a default of 0.01 when the file value is 0 or
                ' less.
                Eltenia.blg.max_Ag = Val(Mid(data_Renamed, 1, 11))
                If Eltenia.blg.Gensui <= 0 Then Eltenia.blg.Gensui = 0.2              ' 水の体積弾性係数
                If Eltenia.blg.Time_I <= 0 Then Eltenia.blg.Time_I = 0.01             ' 打撃時間
                '/////////////////////////////////////////////////////////////////////

                If Eltenia.blg.Cal_Sp <> 0 Then                                      ' ### 2014.8.16 追加（スパイキング圧を算定しない時は読み飛ばす必要あり）
                    ' The spc section is present only when Cal_Sp is nonzero. It is a count line
                    ' followed by np lines of two 11-column values; when Cal_Sp is 0, none of
                    ' these lines are consumed.
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine     ' framename   
                    Eltenia.spc.np = Val(Mid(data_Renamed, 1, 11))    'データ行数
                    For bn = 0 To Eltenia.spc.np - 1
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.spc.Tim(bn) = Val(Mid(data_Renamed, 1, 11))    '水位
                        Eltenia.spc.Gal(bn) = Val(Mid(data_Renamed, 12, 11))   '波圧
                    Next bn
                End If

                If Eltenia.blg.Cal_Fp <> 0 Then                                      ' ### 2014.8.16 追加（フローティング力を算定しない時は読み飛ばす必要あり）
                    ' ### adds 2015.10.17 風荷重
                    For bn = 0 To 1
                        ' When Cal_Fp is nonzero, each of the two cases reads two lines of
                        ' 15-column fields. Three more lines follow the loop, so the section
                        ' consumes 7 lines.
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.blg.DrtH(bn) = Val(Mid(data_Renamed, 1, 15))
                        Eltenia.blg.jsnH(bn) = Val(Mid(data_Renamed, 16, 15))

                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine     ' framename
                        Eltenia.blg.mdKr(bn) = Val(Mid(data_Renamed, 1, 15))   ' ### sSng --> mdKr 2016.1.29
                        Eltenia.blg.mdWr(bn) = Val(Mid(data_Renamed, 16, 15))  ' ### sTts --> mdWr 2016.1.29
                        Eltenia.blg.mdTs(bn) = Val(Mid(data_Renamed, 31, 15))
                        ' if null ...
                        If Eltenia.blg.Njsn(bn) = "" Then
                            ' Njsn is filled only when it is empty, so a label already present
                            ' from an earlier load is kept. A single row (k_n = 1) gets one shared
                            ' label; otherwise row 0 and row 1 get different labels.
                            If Eltenia.kjk.k_n = 1 Then
                                Eltenia.blg.Njsn(bn) = "地震時"
                            Else
                                If bn = 0 Then
                                    Eltenia.blg.Njsn(bn) = "地震時  港外側"
                                Else
                                    Eltenia.blg.Njsn(bn) = "地震時  港内側"
                                End If
                            End If
                        End If
                    Next bn

                    ' 2015.10.17
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine          ' framename
                    ' Cmb_Fpc, GalData and SndData each take one line, read from 11-column fields.
                    Eltenia.blg.Cmb_Fpc = Val(Mid(data_Renamed, 1, 11)) ' フローティング力組合せ

                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine     ' framename
                    Eltenia.blg.GalData = Val(Mid(data_Renamed, 1, 11))   '震度
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine     ' framename
                    Eltenia.blg.SndData = Val(Mid(data_Renamed, 1, 11))   '使用単位体積重量
                End If

                ' blg.np is always 2, whatever the file contains.
                Eltenia.blg.np = 2                      ' Fix Data
                'Rep

                line_Renamed = line_Renamed + 1
                ' After a header, each of the k_n rows is a count line followed by np value lines.
                ' For example, k_n = 2 with counts 2 and 0 consumes 1 + 3 + 1 = 5 lines.
                data_Renamed = sR.ReadLine
                For bn = 0 To Eltenia.kjk.k_n - 1
                    line_Renamed = line_Renamed + 1
                    data_Renamed = sR.ReadLine
                    Eltenia.pD(bn).np = Val(Mid(data_Renamed, 1, 8))
                    For E = 0 To Eltenia.pD(bn).np - 1
                        line_Renamed = line_Renamed + 1
                        data_Renamed = sR.ReadLine
                        Eltenia.pD(bn).Dp(E) = Val(Mid(data_Renamed, 1, 8))
                    Next E
                Next bn

                'ファイルのクローズ
                sR.Close()

                '''        '2010/2/16レスト工事用ワークでの選択チェック
                '''        '潜堤法線
                If ELTENIA_SW(0) = 0 Then
                    ' The ELTENIA_SW switches override what the file said, after the whole file has
                    ' been read. They run before CWs.Copy, so the copy includes these overrides.
                    ' ELTENIA_SW(0) = 0 clears the trapezoid and block-stacking fields.
                    Eltenia.cwl.Tr_sw = Nothing            ' 台形部 0=中詰 1=天端
                    Eltenia.cwl.ly_cw = Nothing
                    Eltenia.cwl.B_Ritsu = Nothing
                    Eltenia.cwl.Mr_Atsu = Nothing
                    For i = 0 To 1
                        Eltenia.cwl.yPit(i) = Nothing         ' 敷ブロック段積0=中詰 1=天端
                        Eltenia.cwl.yKab(i) = Nothing         ' 被覆ブロック段積0=中詰 1=天端
                    Next i

                    Eltenia.cwl.Lyds = Nothing             ' 台形部 0=中詰 1=天端

                End If

                '       '石材情報
                If ELTENIA_SW(1) = 0 Then
                    ' ELTENIA_SW(1) = 0 clears the stone fields read from the cwl line.
                    Eltenia.cwl.cl_kbr = Nothing        ' 控え工5 石材比重 method add 95.11.01
                    Eltenia.cwl.sw_kbr = Nothing
                    Eltenia.cwl.st_kbr(0) = Nothing     ' 95.11.02
                    Eltenia.cwl.st_kbr(1) = Nothing
                End If

                'Jbkデータ計算法設定
                '       adds 2002-08-22
                If ELTENIA_SW(3) = 0 Then
                    ' When ELTENIA_SW(3) is nonzero, sw_Jbk_G is left as it was, because the file
                    ' never sets it.
                    Eltenia.cal.sw_Jbk_G = 0
                End If

                '被覆根固め工スペーサー
                '       adds 2002-08-22
                If ELTENIA_SW(7) = 0 Then
                    ' sw_Kui_Spc always ends as 0 or 1 here, following only ELTENIA_SW(7).
                    Eltenia.cal.sw_Kui_Spc = 0
                Else
                    Eltenia.cal.sw_Kui_Spc = 1
                End If

                'Eltenia_work[0設定
                CWs.Copy(Eltenia)

                'タイトルにファイル名を追加する
                frmMain.Text = frmMainName & Left(ELTENIA_FTitle, Len(ELTENIA_FTitle) - 4) '拡張子を取って

                '//////////////////////////////////////////////////////////////////

                '[95.02.27] データチェック追加
                Read_B_KS_Data(ELTENIA_PATH & "\G_KS.COF", 0)


            End Using
        Catch s As Exception
            ' End ファイルが見つから
            MsgBox("ファイルの読み込みに失敗しました。" & Chr(13) & s.Message, MsgBoxStyle.Critical, "ファイルエラー")
            bn = 1
            ' MsgBox is modal, so 1 is returned only after the user closes the message.
            Return 1

        End Try
        ' The result is 0 when the file was fully read, and 1 after an exception.
        Return 0
    End Function


End Module
