' Reads one project data file into the shared Eltenia structure and the module-level values
' DATA_VER, n_wv and C_n_wv. The file is Shift-JIS text made of a fixed sequence of lines with
' fixed-width numeric columns. The reader moves strictly forward, so which lines exist depends on
' values read earlier, such as k_n, swa, Kei_sw, dsw, the per-record counts and DATA_VER; one
' wrong branch shifts every later field. After the main file, options turned off in ELTENIA_SW are
' cleared, two companion files under ELTENIA_PATH are read, the result is passed to CWs.Copy and
' the main form title is updated. Any exception shows a message box and makes the result 1 instead
' of 0.
Option Compare Text

Partial Module FILE_IO
    ''' <summary>
    ''' The sw argument is consulted in just one place, the pre-10200 gate rule below: when it is 0,
    ''' the gate switches of older files are forced to 1. The result comes back boxed as Object and
    ''' holds the Integer 0 or 1.
    ''' </summary>
    Public Function OpenFile_eltenia(ByVal OpenFileName As String, ByVal sw As Integer) As Object
        Dim Buf As String
        Dim i As Integer, j As Integer, k As Integer, m As Integer
        ' Scratch coefficients. Only indices 0 to 2 are written: index 0 is fixed at 1.0, and 1
        ' and 2 come from the file. The array is refilled later for the GNm and GNs rows.
        Dim CWipt(10) As Double
        Try
            ' The file is decoded as Shift-JIS, so every Mid$ column position below counts decoded
            ' characters, not bytes. The Using block closes the reader even when a step throws
            ' into the Catch.
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                'データバージョン
                Buf = sr.ReadLine
                ' DATA_VER is parsed first because the later version tests (10000, 10107, 10200,
                ' 10220, 15000 and 99999) change both defaults and the column layout of some
                ' lines.
                DATA_VER = Val(Buf)

                '工事名称
                Buf = sr.ReadLine
                ' The line read into Buf just above is not parsed; the name comes from the line
                ' after it, trimmed of spaces. Many later value lines are preceded by the same
                ' kind of unparsed read, and dropping any one of them would misalign every field
                ' after it.
                Eltenia.kjk.gmn = Trim(sr.ReadLine)

                'バルブタイプ
                Buf = sr.ReadLine

                '河道形式
                Buf = sr.ReadLine
                ' Fields here are 8 characters wide: the first is characters 1 to 8, the second 9
                ' to 16. Val gives 0 for a blank or non-numeric field, and Mid$ gives an empty
                ' string when the line is shorter than the start column, so missing trailing
                ' fields load as zero instead of failing.
                Eltenia.kjk.bsw = Val(Mid$(Buf, 1, 8))
                Eltenia.kjk.Kei_sw = Val(Mid$(Buf, 9, 8))
                ' m copies Kei_sw but is forced to 0 when bsw is 1; for example, bsw=1 with
                ' Kei_sw=2 gives m=0. It is used when ktlog is filled per point further down.
                m = Eltenia.kjk.Kei_sw
                If Eltenia.kjk.bsw = 1 Then m = 0

                'クリアラン堰設置スイッチ
                Eltenia.kjk.sw_Cwl = 0

                '基準点数等(k_n,khat_sw)
                Buf = sr.ReadLine
                ' k_n sets how many records each per-point loop below handles (Fsk2, Hky, kus, kuk
                ' and jib). A value of 0 or less skips all of those loops, and their lines must
                ' then be absent from the file.
                Eltenia.kjk.k_n = Val(Mid$(Buf, 1, 8))
                Eltenia.kjk.khat_sw = Val(Mid$(Buf, 9, 8))
                ' Chinka is 9 characters wide (characters 17 to 25), unlike its 8-wide neighbours.
                Eltenia.kjk.Chinka = Val(Mid$(Buf, 17, 9))

                '計算区分
                Buf = sr.ReadLine
                Eltenia.njk.kij = Val(Mid$(Buf, 1, 8))

                '図断面タイプ
                Buf = sr.ReadLine
                Eltenia.njk.swa = Val(Mid$(Buf, 1, 8))

                '図平面タイプ
                Buf = sr.ReadLine
                Eltenia.njk.swb = Val(Mid$(Buf, 1, 8))

                '計算形式
                Buf = sr.ReadLine
                Eltenia.kjk.jkt = Val(Mid$(Buf, 1, 8))
                'Hitoyama/Yamahutoe
                Eltenia.njk.yat = 0

                '自重取込区分１(hitoyam/yamahutoe)
                Buf = sr.ReadLine

                '自重取込区分２
                Buf = sr.ReadLine
                ' lv(0) to lv(4) come from five successive lines, one value each. lv(1) is later
                ' subtracted from every jbk.yy point, so it has to be loaded before that section.
                Eltenia.kjk.lv(0) = Val(Mid$(Buf, 1, 8))
                '自重取込区分３
                Buf = sr.ReadLine
                Eltenia.kjk.lv(1) = Val(Mid$(Buf, 1, 8))

                '自重取込区分４
                Buf = sr.ReadLine
                Eltenia.kjk.lv(2) = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.kjk.lv(3) = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.kjk.lv(4) = Val(Mid$(Buf, 1, 8))

                'Hitoyam/Yamahutoe
                Buf = sr.ReadLine

                Buf = sr.ReadLine
                Eltenia.kjk.wtl(0) = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.kjk.wtl(1) = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.kjk.wtl(2) = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.kjk.wtl(3) = Val(Mid$(Buf, 1, 8))

                '水理最大出力名-------------------
                Buf = sr.ReadLine
                ' wnm is stored without Trim, unlike gmn, so any trailing spaces in the file stay
                ' in the value.
                Eltenia.kjk.wnm = sr.ReadLine()

                'BNo & ダッシュ２補正ｽｲチ
                Buf = sr.ReadLine
                Buf = sr.ReadLine

                Buf = sr.ReadLine()
                ' Four 8-wide fields sit on one line, with field i starting at column 1+i*8; for
                ' i=2 that is characters 17 to 24. The njk arrays below use the same pattern.
                For i = 0 To 3
                    Eltenia.kjk.Ksw(i) = Val(Mid$(Buf, 1 + i * 8, 8))
                Next i


                ' swa decides what this line holds: sw4 when swa is 1, hy otherwise. Whichever
                ' array is not read keeps the values it held before this call.
                If Eltenia.njk.swa = 1 Then
                    Buf = sr.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.sw4(i) = Val(Mid$(Buf, 1 + i * 8, 8))
                    Next i
                Else
                    Buf = sr.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.hy(i) = Val(Mid$(Buf, 1 + i * 8, 8))
                    Next i

                End If


                ' hd, sw1, tt and ll each have their own line whatever swa is.
                Buf = sr.ReadLine
                For i = 0 To 3
                    Eltenia.njk.hd(i) = Val(Mid$(Buf, 1 + i * 8, 8))
                Next i

                Buf = sr.ReadLine
                For i = 0 To 3
                    Eltenia.njk.sw1(i) = Val(Mid$(Buf, 1 + i * 8, 8))
                Next i

                Buf = sr.ReadLine
                For i = 0 To 3
                    Eltenia.njk.tt(i) = Val(Mid$(Buf, 1 + i * 8, 8))
                Next i

                Buf = sr.ReadLine
                For i = 0 To 3
                    Eltenia.njk.ll(i) = Val(Mid$(Buf, 1 + i * 8, 8))
                Next i

                ' When swa is 3, no line is consumed for bt and all four entries become 0, so a
                ' file with swa=3 has one line fewer here.
                If Eltenia.njk.swa <> 3 Then
                    Buf = sr.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.bt(i) = Val(Mid$(Buf, 1 + i * 8, 8))
                    Next i

                Else
                    For i = 0 To 3
                        Eltenia.njk.bt(i) = 0.0#
                    Next i

                End If

                Buf = sr.ReadLine
                For i = 0 To 3
                    Eltenia.njk.sw2(i) = Val(Mid$(Buf, 1 + i * 8, 8))
                Next i
                Buf = sr.ReadLine
                For i = 0 To 3
                    Eltenia.njk.sw3(i) = Val(Mid$(Buf, 1 + i * 8, 8))
                Next i


                ' hb has a line only when swa is 1; for any other swa it is zeroed without
                ' reading. With the two branches above, swa=1 and swa=3 both change how many lines
                ' this block takes.
                If Eltenia.njk.swa = 1 Then
                    Buf = sr.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.hb(i) = Val(Mid$(Buf, 1 + i * 8, 8))
                    Next i
                Else
                    For i = 0 To 3
                        Eltenia.njk.hb(i) = 0.0#
                    Next i

                End If

                Buf = sr.ReadLine

                'ゲート入力

                Eltenia.gai(0).NM(0, 0) = Trim(sr.ReadLine)
                Eltenia.gai(1).NM(0, 0) = Trim(sr.ReadLine)


                Buf = sr.ReadLine
                Buf = sr.ReadLine
                ' One data line per gate fills all eight (j,k) slots. Each of the four j rows gets
                ' the same vv, xx, hh and yy in both k columns, plus the same ny_sw and nt_sw, and
                ' NM(0,0) is copied into every name slot. These fields are 11 wide, starting at
                ' columns 1, 12, 23, 34, 45 and 56.
                For j = 0 To 3
                    For k = 0 To 1
                        Eltenia.gai(0).NM(j, k) = Eltenia.gai(0).NM(0, 0)
                        Eltenia.gai(0).vv(j, k) = Val(Mid$(Buf, 1, 11))
                        Eltenia.gai(0).xx(j, k) = Val(Mid$(Buf, 12, 11))
                        Eltenia.gai(0).hh(j, k) = Val(Mid$(Buf, 23, 11))
                        Eltenia.gai(0).yy(j, k) = Val(Mid$(Buf, 34, 11))
                    Next k
                    Eltenia.gai(0).ny_sw(j) = Val(Mid$(Buf, 45, 11))
                    Eltenia.gai(0).nt_sw(j) = Val(Mid$(Buf, 56, 11))
                Next j

                ' The second gate's data line follows the first directly, with no unparsed line
                ' between them, and is spread over its slots the same way.
                Buf = sr.ReadLine

                For j = 0 To 3
                    For k = 0 To 1
                        Eltenia.gai(1).NM(j, k) = Eltenia.gai(1).NM(0, 0)
                        Eltenia.gai(1).vv(j, k) = Val(Mid$(Buf, 1, 11))
                        Eltenia.gai(1).xx(j, k) = Val(Mid$(Buf, 12, 11))
                        Eltenia.gai(1).hh(j, k) = Val(Mid$(Buf, 23, 11))
                        Eltenia.gai(1).yy(j, k) = Val(Mid$(Buf, 34, 11))
                    Next k
                    Eltenia.gai(1).ny_sw(j) = Val(Mid$(Buf, 45, 11))
                    Eltenia.gai(1).nt_sw(j) = Val(Mid$(Buf, 56, 11))
                Next j
                ' For files below version 10200, and only when the caller passes sw=0, the ny_sw
                ' and nt_sw values just read for both gates are overwritten with 1. Neither switch
                ' then blanks a slot in the clearing loop that follows Set_Hko_WPow.
                If DATA_VER < 10200 AndAlso sw = 0 Then
                    For j = 0 To 1
                        For k = 0 To 3
                            Eltenia.gai(j).ny_sw(k) = 1
                            Eltenia.gai(j).nt_sw(k) = 1
                        Next k
                    Next j
                End If
                'Sonsui図
                Buf = sr.ReadLine
                Buf = sr.ReadLine
                ' One line holds five 8-wide fields: the switch, three ksu values and khData.
                Eltenia.snd.sw_snd = Val(Mid$(Buf, 1, 8))
                Eltenia.snd.ksu(0) = Val(Mid$(Buf, 9, 8))
                Eltenia.snd.ksu(1) = Val(Mid$(Buf, 17, 8))
                Eltenia.snd.ksu(2) = Val(Mid$(Buf, 25, 8))
                Eltenia.snd.khData = Val(Mid$(Buf, 33, 8))

                '控訴図
                Buf = sr.ReadLine
                Buf = sr.ReadLine
                Eltenia.kuk.Bane = Val(Mid$(Buf, 1, 10))
                ' Unless DATA_VER is exactly 99999, the Bane code is remapped: 0 becomes 3, 1
                ' becomes 0, and any other value is kept. For example, a file value of 1 loads as
                ' 0, but stays 1 when DATA_VER is 99999.
                If DATA_VER <> 99999 Then
                    If Eltenia.kuk.Bane = 0 Then
                        Eltenia.kuk.Bane = 3
                    ElseIf Eltenia.kuk.Bane = 1 Then
                        Eltenia.kuk.Bane = 0
                    End If
                End If
                '基本k ゲート設置条件


                Buf = sr.ReadLine
                ' Each of the k_n points starts with a count line np, followed by np rows of three
                ' 10-wide values; np of 0 means no rows follow for that point. Only first index 1
                ' of Fsk2 is filled here.
                For i = 0 To Eltenia.kjk.k_n - 1
                    Buf = sr.ReadLine
                    Eltenia.Fsk2(1, i).np = Val(Mid$(Buf, 1, 8))
                    For k = 0 To Eltenia.Fsk2(1, i).np - 1
                        Buf = sr.ReadLine
                        Eltenia.Fsk2(1, i).StLv(k) = Val(Mid$(Buf, 1, 10))
                        Eltenia.Fsk2(1, i).Dval(k) = Val(Mid$(Buf, 11, 10))
                        Eltenia.Fsk2(1, i).Bsyk(k) = Val(Mid$(Buf, 21, 10))
                    Next k
                Next i

                Buf = sr.ReadLine
                ' dbk, dbn, nen and csw each come from the first 8 characters of their own line.
                Eltenia.fsk.dbk = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.fsk.dbn = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.fsk.nen = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.fsk.csw = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Buf = sr.ReadLine
                ' jbk.np is a count: exactly np coordinate lines follow, each with x in characters
                ' 1 to 8 and y in 9 to 16.
                Eltenia.jbk.np = Val(Mid$(Buf, 1, 8))

                For k = 0 To Eltenia.jbk.np - 1
                    Buf = sr.ReadLine
                    Eltenia.jbk.xx(k) = Val(Mid$(Buf, 1, 8))
                    Eltenia.jbk.yy(k) = Val(Mid$(Buf, 9, 8))
                    ' Each y value is stored relative to lv(1), which was read near the top: a
                    ' file y of 12.5 with lv(1)=10 is kept as 2.5.
                    Eltenia.jbk.yy(k) = Eltenia.jbk.yy(k) - Eltenia.kjk.lv(1)
                Next k

                Buf = sr.ReadLine
                Buf = sr.ReadLine
                Eltenia.jbk.gm(0) = Val(Mid$(Buf, 1, 8))
                Eltenia.jbk.gm(1) = Val(Mid$(Buf, 9, 8))

                Buf = sr.ReadLine
                Buf = sr.ReadLine
                Eltenia.cwl.tp = Val(Mid$(Buf, 1, 8))
                Eltenia.cwl.l_cw = Val(Mid$(Buf, 9, 8))
                Eltenia.cwl.Lhds = Val(Mid$(Buf, 17, 8))

                ' sp takes seven consecutive lines, one value per line.
                For k = 0 To 6
                    Buf = sr.ReadLine
                    Eltenia.cwl.sp(k) = Val(Mid$(Buf, 1, 8))
                Next k

                Buf = sr.ReadLine
                Eltenia.cwl.gm(0) = Val(Mid$(Buf, 1, 8))
                Eltenia.cwl.gm(1) = Val(Mid$(Buf, 9, 8))

                Buf = sr.ReadLine
                ' This line carries seven fields of mixed width: five 8-wide fields in characters
                ' 1 to 40, then ork and kGx, 10 wide each, at 41 to 50 and 51 to 60. ork goes into
                ' kjk even though it sits on the cwl line.
                Eltenia.cwl.pit(0) = Val(Mid$(Buf, 1, 8))
                Eltenia.cwl.kab(0) = Val(Mid$(Buf, 9, 8))
                Eltenia.cwl.pit(1) = Val(Mid$(Buf, 17, 8))
                Eltenia.cwl.kab(1) = Val(Mid$(Buf, 25, 8))
                Eltenia.cwl.ccl = Val(Mid$(Buf, 33, 8))
                Eltenia.kjk.ork = Val(Mid$(Buf, 41, 10))
                Eltenia.cwl.kGx = Val(Mid$(Buf, 51, 10))

                Buf = sr.ReadLine
                Eltenia.ckd.kkd(0) = Val(Mid$(Buf, 1, 10))
                Eltenia.ckd.kkd(1) = Val(Mid$(Buf, 11, 10))

                Buf = sr.ReadLine
                Buf = sr.ReadLine
                Eltenia.kus.knk = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.cal.ssw = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.kus.Teigen(0) = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.kus.CutSw = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.cal.ZktlSw = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.cal.cal_ork = Val(Mid$(Buf, 1, 8))

                ' kyh(0) and kyh(1) come from characters 9 to 24 of the same line as cal_ork; no
                ' new line is read.
                Eltenia.kjk.kyh(0) = Val(Mid$(Buf, 9, 8))
                Eltenia.kjk.kyh(1) = Val(Mid$(Buf, 17, 8))

                Buf = sr.ReadLine
                ' This single line supplies six 8-wide fields: ktlog(0), ktlog(1), nre_sw, kkn_sw
                ' and both Xb_nre values.
                Eltenia.kus.ktlog(0) = Val(Mid$(Buf, 1, 8))
                Eltenia.kus.ktlog(1) = Val(Mid$(Buf, 9, 8))


                Eltenia.cal.nre_sw = Val(Mid$(Buf, 17, 8))
                Eltenia.kjk.kkn_sw = Val(Mid$(Buf, 25, 8))

                Eltenia.cal.Xb_nre(0) = Val(Mid$(Buf, 33, 8))
                Eltenia.cal.Xb_nre(1) = Val(Mid$(Buf, 41, 8))


                ' A zero Xb_nre is replaced with a fixed default, 3 for index 0 and 2 for index 1.
                ' A blank field in characters 33 to 40 therefore loads as 3.
                If Eltenia.cal.Xb_nre(0) = 0# Then Eltenia.cal.Xb_nre(0) = 3
                If Eltenia.cal.Xb_nre(1) = 0# Then Eltenia.cal.Xb_nre(1) = 2


                ' The Hky per-point switches and the three Hky values are reset rather than read,
                ' so earlier contents do not survive a reload.
                For i = 0 To Eltenia.kjk.k_n - 1
                    Eltenia.Hky.sw_C_Kei(i) = 0
                Next i

                Eltenia.Hky.Std_Kyd = 0#
                Eltenia.Hky.Yst_cal_sw = 0
                Eltenia.Hky.Tpn_shgn_sw = 0

                '特定地点データ及び基本（ｋ）ー条件（ヤリスイ）データを読みます
                '条件データ１
                For i = 0 To Eltenia.kjk.k_n - 1
                    ' Each point's ktlog is filled from the two values read above: ktlog(1) when
                    ' bsw is 0 and m is nonzero, ktlog(0) otherwise. The loop also writes indices
                    ' 0 and 1, so with ktlog(0)=5, ktlog(1)=7, bsw=0 and m=1, every entry, index 0
                    ' included, ends up 7.
                    If Eltenia.kjk.bsw = 0 Then
                        If m = 0 Then
                            Eltenia.kus.ktlog(i) = Eltenia.kus.ktlog(0)
                        Else
                            Eltenia.kus.ktlog(i) = Eltenia.kus.ktlog(1)
                        End If
                    Else
                        Eltenia.kus.ktlog(i) = Eltenia.kus.ktlog(0)
                    End If
                    '計算区分
                    Eltenia.kus.Teigen(i) = Eltenia.kus.Teigen(0)

                    ' Kei_sw decides whether the first field goes to tp or htp; the other array is
                    ' left untouched. Either way, the same line also supplies y_sw, sTeign and
                    ' sTegn2 from column 9 onward.
                    If Eltenia.kjk.Kei_sw = 0 Then
                        Buf = sr.ReadLine
                        Eltenia.kus.tp(i) = Val(Mid$(Buf, 1, 8))
                    Else
                        Buf = sr.ReadLine
                        Eltenia.kus.htp(i) = Val(Mid$(Buf, 1, 8))
                    End If

                    'ｋ8
                    Eltenia.kus.y_sw(i) = Val(Mid$(Buf, 9, 8))

                    Eltenia.kus.sTeign(i) = Val(Mid$(Buf, 17, 8))
                    Eltenia.kus.sTegn2(i) = Val(Mid$(Buf, 25, 8))
                    ' A zero value is taken as 100; for example, a blank field in characters 17 to
                    ' 24 gives sTeign=100.
                    If Eltenia.kus.sTeign(i) = 0# Then Eltenia.kus.sTeign(i) = 100
                    If Eltenia.kus.sTegn2(i) = 0# Then Eltenia.kus.sTegn2(i) = 100

                    ' Counting the line above, each point takes 20 lines in this loop whatever the
                    ' switches are. sh and si, below, are read 16 characters wide.
                    Buf = sr.ReadLine
                    Eltenia.kus.sa(i) = Val(Mid$(Buf, 1, 8))
                    Eltenia.kus.y_kk(i) = Val(Mid$(Buf, 9, 8))


                    Buf = sr.ReadLine
                    Eltenia.kus.sb(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.sc(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.sg(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.sd(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.se(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.sf(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.ta(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.tb(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.tl(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.sh(i) = Val(Mid$(Buf, 1, 16))

                    Buf = sr.ReadLine
                    Eltenia.kus.si(i) = Val(Mid$(Buf, 1, 16))

                    If Eltenia.kjk.Kei_sw = 0 Then
                        Buf = sr.ReadLine
                        Eltenia.kus.tp2(i) = Val(Mid$(Buf, 1, 8))
                    Else
                        Buf = sr.ReadLine
                        Eltenia.kus.htp2(i) = Val(Mid$(Buf, 1, 8))
                    End If

                    Buf = sr.ReadLine

                    'H
                    Eltenia.kus.H(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.B(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.t1(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.t2(i) = Val(Mid$(Buf, 1, 8))


                    Buf = sr.ReadLine
                    Eltenia.kus.sHk(i) = Val(Mid$(Buf, 1, 8))

                    Buf = sr.ReadLine
                    Eltenia.kus.kr(i) = Val(Mid$(Buf, 1, 8))
                    Eltenia.kus.kr1(i) = Val(Mid$(Buf, 9, 8))
                    Eltenia.kus.kr2(i) = Val(Mid$(Buf, 17, 8))

                    ' Jtn_N and kou are cleared for each point, and Tau once after the loop; none
                    ' of them are read from the file.
                    Eltenia.kus.Jtn_N(i) = 0
                    Eltenia.kus.kou(i) = 0
                Next i
                Eltenia.kus.Tau = 0.0#

                '特定計算区分
                Buf = sr.ReadLine
                Buf = sr.ReadLine
                Eltenia.kuk.dsw = Val(Mid$(Buf, 1, 8))


                '控訴図　水理計算データ
                Buf = sr.ReadLine
                Buf = sr.ReadLine
                Eltenia.kuk.uk_sw = Val(Mid$(Buf, 1, 8))
                Eltenia.cal.nk_sw = Val(Mid$(Buf, 9, 8))

                Buf = sr.ReadLine
                Buf = sr.ReadLine
                Eltenia.cal.kuijsw(0) = Val(Mid$(Buf, 1, 8))
                Eltenia.cal.kuijsw(1) = Val(Mid$(Buf, 9, 8))
                ' A nonzero uk_sw overrides the dsw read above with 4, which the loop below
                ' handles the same way as 1.
                If Eltenia.kuk.uk_sw <> 0 Then Eltenia.kuk.dsw = 4


                For i = 0 To Eltenia.kjk.k_n - 1
                    ' This branch fixes how many lines each point takes: 3 for dsw 1 or 4, 3 for
                    ' dsw 3, 2 plus up to 2 more for dsw 2, and none for any other dsw.
                    If Eltenia.kuk.dsw = 1 Or Eltenia.kuk.dsw = 4 Then
                        '''沼型データ
                        Buf = sr.ReadLine
                        Buf = sr.ReadLine
                        Eltenia.kuk.u_n1(i) = Val(Mid$(Buf, 1, 8))

                        Buf = sr.ReadLine
                        Eltenia.kuk.u_n2(i) = Val(Mid$(Buf, 1, 8))
                        Eltenia.kuk.u_a1(i) = Val(Mid$(Buf, 9, 8))

                        ' For files below version 10107, u_a1 is set to 1.0 after the line is
                        ' read, so the parsed value is replaced.
                        If DATA_VER < 10107 Then
                            Eltenia.kuk.u_a1(i) = 1.0#
                        End If
                    ElseIf Eltenia.kuk.dsw = 2 Then
                        '''結果データ
                        Buf = sr.ReadLine
                        Buf = sr.ReadLine
                        ' nk_tp is a single value rewritten for every point, so after the loop it
                        ' holds the last point's type. Each point's extra lines follow that
                        ' point's own type: two for type 1, one for types 2, 3 or 5, and none
                        ' otherwise.
                        Eltenia.kuk.nk_tp = Val(Mid$(Buf, 1, 8))

                        If Eltenia.kuk.nk_tp = 1 Then
                            'Kennyugawa
                            Buf = sr.ReadLine
                            Eltenia.kuk.nk_kr(i) = Val(Mid$(Buf, 1, 8))
                            Buf = sr.ReadLine
                            Eltenia.kuk.nk_kn(i) = Val(Mid$(Buf, 1, 8))

                        ElseIf Eltenia.kuk.nk_tp = 2 Then
                            'hokanhuno nuke ki nurugawa
                            Buf = sr.ReadLine
                            Eltenia.kuk.nk_n1(i) = Val(Mid$(Buf, 1, 8))

                        ElseIf Eltenia.kuk.nk_tp = 3 Then
                            'hokanhuno nuke ki nurugawa
                            Buf = sr.ReadLine
                            Eltenia.kuk.nk_n2(i) = Val(Mid$(Buf, 1, 8))

                        ElseIf Eltenia.kuk.nk_tp = 5 Then
                            'hokan ari
                            Buf = sr.ReadLine
                            Eltenia.kuk.nk_qu(i) = Val(Mid$(Buf, 1, 8))

                        End If

                    ElseIf Eltenia.kuk.dsw = 3 Then
                        Buf = sr.ReadLine
                        Buf = sr.ReadLine
                        Eltenia.kuk.ng_it(i) = Val(Mid$(Buf, 1, 8))
                        Buf = sr.ReadLine
                        Eltenia.kuk.ng_nn(i) = Val(Mid$(Buf, 1, 8))

                    End If
                Next i

                '通船用堰データ
                Buf = sr.ReadLine
                Buf = sr.ReadLine
                ' These fields are 10 wide. Both cs_sw entries read characters 21 to 30 and are
                ' then normalised to 0 or 1, so a field of 2 makes each of them 1.
                Eltenia.Dos.Dalph(0) = Val(Mid$(Buf, 1, 10))
                Eltenia.Dos.Dalph(1) = Val(Mid$(Buf, 11, 10))
                Eltenia.Dos.cs_sw(0) = Val(Mid$(Buf, 21, 10))
                Eltenia.Dos.cs_sw(1) = Val(Mid$(Buf, 21, 10))
                If Eltenia.Dos.cs_sw(0) <> 0 Then Eltenia.Dos.cs_sw(0) = 1
                If Eltenia.Dos.cs_sw(1) <> 0 Then Eltenia.Dos.cs_sw(1) = 1
                Eltenia.Dos.Kcs = Val(Mid$(Buf, 31, 10))
                Eltenia.Dos.N_a = Val(Mid$(Buf, 41, 10))
                Eltenia.Dos.N_z = Val(Mid$(Buf, 51, 10))
                ' Nas and Nzs start as copies of N_a and N_z, and sw_Nmm is set to 1 without a
                ' file field.
                Eltenia.Dos.sw_Nmm = 1
                Eltenia.Dos.Nas = Eltenia.Dos.N_a
                Eltenia.Dos.Nzs = Eltenia.Dos.N_z

                For i = 0 To Eltenia.kjk.k_n - 1
                    Buf = sr.ReadLine
                    ' For each point the file holds a count ns, one cokjn line, one unparsed line,
                    ' and then ns rows.
                    Eltenia.jib(i).ns = Val(Mid$(Buf, 1, 8))


                    ' 荒川用追加
                    Buf = sr.ReadLine
                    Eltenia.jib(i).cokjn = Val(Mid$(Buf, 1, 8))
                    ' 荒川用追加

                    Buf = sr.ReadLine
                    For j = 0 To Eltenia.jib(i).ns - 1
                        Buf = sr.ReadLine
                        Eltenia.jib(i).hh(j) = Val(Mid$(Buf, 1, 8))
                        Eltenia.jib(i).c0(j) = Val(Mid$(Buf, 9, 8))
                        Eltenia.jib(i).kk(j) = Val(Mid$(Buf, 17, 8))

                        Eltenia.jib(i).fsw(j) = Val(Mid$(Buf, 25, 4))
                        Eltenia.jib(i).Ksw(j) = Val(Mid$(Buf, 29, 4))
                        ' The row layout depends on the version. From 10220 on, nn is 8 wide at 33
                        ' to 40 and the 16-wide value starts at 41; older files have nn 4 wide at
                        ' 33 to 36 and the value at 37. Ksw routes that value: 1 stores it in kh,
                        ' 5 stores it in ee, and any other code zeroes both. For example, Ksw=5 in
                        ' a 10220 file puts characters 41 to 56 into ee and sets kh to 0.
                        If DATA_VER >= 10220 Then
                            Eltenia.jib(i).nn(j) = Val(Mid$(Buf, 33, 8))
                            If Eltenia.jib(i).Ksw(j) = 1 Then
                                Eltenia.jib(i).kh(j) = Val(Mid$(Buf, 41, 16))
                                Eltenia.jib(i).ee(j) = 0.0#
                            ElseIf Eltenia.jib(i).Ksw(j) = 5 Then
                                Eltenia.jib(i).kh(j) = 0.0#
                                Eltenia.jib(i).ee(j) = Val(Mid$(Buf, 41, 16))
                            Else
                                Eltenia.jib(i).kh(j) = 0.0#
                                Eltenia.jib(i).ee(j) = 0.0#
                            End If
                        Else
                            Eltenia.jib(i).nn(j) = Val(Mid$(Buf, 33, 4))
                            If Eltenia.jib(i).Ksw(j) = 1 Then
                                Eltenia.jib(i).kh(j) = Val(Mid$(Buf, 37, 16))
                                Eltenia.jib(i).ee(j) = 0.0#
                            ElseIf Eltenia.jib(i).Ksw(j) = 5 Then
                                Eltenia.jib(i).kh(j) = 0.0#
                                Eltenia.jib(i).ee(j) = Val(Mid$(Buf, 37, 16))
                            Else
                                Eltenia.jib(i).kh(j) = 0.0#
                                Eltenia.jib(i).ee(j) = 0.0#
                            End If
                        End If

                    Next j
                Next i

                'TowaMoti

                Buf = sr.ReadLine
                Eltenia.kjk.Fix_Pin_Sw = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                Eltenia.kjk.Cw_jiku_Sw = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                ' For files below version 15000, these two values, with 1.0 as the first, fill
                ' ram0 to ram2 for all four njk rows; newer files leave those arrays as they were.
                ' Ga_s, Gb_s and Gc_s are fixed values, not read from the file.
                CWipt(1) = Val(Mid$(Buf, 1, 8))
                CWipt(2) = Val(Mid$(Buf, 9, 8))
                CWipt(0) = 1.0#
                Eltenia.Azk.Ga_s = 1.0#
                Eltenia.Azk.Gb_s = 1.3
                Eltenia.Azk.Gc_s = 1.0#
                If DATA_VER < 15000 Then
                    For i = 0 To 3
                        Eltenia.njk.ram0(i) = CWipt(0)
                        Eltenia.njk.ram1(i) = CWipt(1)
                        Eltenia.njk.ram2(i) = CWipt(2)
                    Next i
                End If

                '新堰設置条件
                Buf = sr.ReadLine
                Eltenia.kjk.ssw = Val(Mid$(Buf, 1, 8))

                'ガイド壁　量
                Buf = sr.ReadLine
                Eltenia.Azk.Gmc(0) = Val(Mid$(Buf, 1, 8))
                Eltenia.Azk.Gmc(1) = Val(Mid$(Buf, 9, 8))
                Eltenia.Azk.Gmc(2) = Val(Mid$(Buf, 17, 8))

                Buf = sr.ReadLine
                Eltenia.Azk.Gms(0) = Val(Mid$(Buf, 1, 8))
                Eltenia.Azk.Gms(1) = Val(Mid$(Buf, 9, 8))
                Eltenia.Azk.Gms(2) = Val(Mid$(Buf, 17, 8))

                '護岸の型かたによる コンクリート擁壁

                '護岸（底版コンクリート），上部，下部
                Buf = sr.ReadLine
                ' Each of these lines gives four 8-wide fields, stored at (0,0), (0,1), (1,0) and
                ' (2,0) of its array; no other cells are touched here.
                Eltenia.Azk.Gfa(0, 0) = Val(Mid$(Buf, 1, 8))
                Eltenia.Azk.Gfa(0, 1) = Val(Mid$(Buf, 9, 8))
                Eltenia.Azk.Gfa(1, 0) = Val(Mid$(Buf, 17, 8))
                Eltenia.Azk.Gfa(2, 0) = Val(Mid$(Buf, 25, 8))
                '護岸（側面コンクリート），上部，下部
                Buf = sr.ReadLine
                Eltenia.Azk.Gfb(0, 0) = Val(Mid$(Buf, 1, 8))
                Eltenia.Azk.Gfb(0, 1) = Val(Mid$(Buf, 9, 8))
                Eltenia.Azk.Gfb(1, 0) = Val(Mid$(Buf, 17, 8))
                Eltenia.Azk.Gfb(2, 0) = Val(Mid$(Buf, 25, 8))

                Buf = sr.ReadLine
                Eltenia.Azk.Gfc(0, 0) = Val(Mid$(Buf, 1, 8))
                Eltenia.Azk.Gfc(0, 1) = Val(Mid$(Buf, 9, 8))
                Eltenia.Azk.Gfc(1, 0) = Val(Mid$(Buf, 17, 8))
                Eltenia.Azk.Gfc(2, 0) = Val(Mid$(Buf, 25, 8))

                Buf = sr.ReadLine
                Eltenia.Azk.Gfd(0, 0) = Val(Mid$(Buf, 1, 8))
                Eltenia.Azk.Gfd(0, 1) = Val(Mid$(Buf, 9, 8))
                Eltenia.Azk.Gfd(1, 0) = Val(Mid$(Buf, 17, 8))
                Eltenia.Azk.Gfd(2, 0) = Val(Mid$(Buf, 25, 8))

                Buf = sr.ReadLine
                Eltenia.Azk.Gfe(0, 0) = Val(Mid$(Buf, 1, 8))
                Eltenia.Azk.Gfe(0, 1) = Val(Mid$(Buf, 9, 8))
                Eltenia.Azk.Gfe(1, 0) = Val(Mid$(Buf, 17, 8))
                Eltenia.Azk.Gfe(2, 0) = Val(Mid$(Buf, 25, 8))

                '護岸の型かたによる コンクリートブロック

                '非越流（裏法面コンクリート），上部，下部
                Buf = sr.ReadLine
                Eltenia.Azk.Gba(0, 0) = Val(Mid$(Buf, 1, 8))
                Eltenia.Azk.Gba(0, 1) = Val(Mid$(Buf, 9, 8))
                Eltenia.Azk.Gba(1, 0) = Val(Mid$(Buf, 17, 8))
                Eltenia.Azk.Gba(2, 0) = Val(Mid$(Buf, 25, 8))
                '越流（裏法面コンクリート），上部，下部
                Buf = sr.ReadLine
                Eltenia.Azk.Gbb(0, 0) = Val(Mid$(Buf, 1, 8))
                Eltenia.Azk.Gbb(0, 1) = Val(Mid$(Buf, 9, 8))
                Eltenia.Azk.Gbb(1, 0) = Val(Mid$(Buf, 17, 8))
                Eltenia.Azk.Gbb(2, 0) = Val(Mid$(Buf, 25, 8))

                Buf = sr.ReadLine
                Eltenia.Azk.Gia(0, 0) = Val(Mid$(Buf, 1, 8))
                Eltenia.Azk.Gia(0, 1) = Val(Mid$(Buf, 9, 8))
                Eltenia.Azk.Gia(1, 0) = Val(Mid$(Buf, 17, 8))
                Eltenia.Azk.Gia(2, 0) = Val(Mid$(Buf, 25, 8))

                '上部土木吐口データ

                Buf = sr.ReadLine
                ' Four lines, one for each index 0 to 3, each give a switch and a value.
                Eltenia.cal.Ksw(0) = Val(Mid$(Buf, 1, 8))
                Eltenia.cal.Kgb(0) = Val(Mid$(Buf, 9, 8))

                Buf = sr.ReadLine
                Eltenia.cal.Ksw(1) = Val(Mid$(Buf, 1, 8))
                Eltenia.cal.Kgb(1) = Val(Mid$(Buf, 9, 8))

                Buf = sr.ReadLine
                Eltenia.cal.Ksw(2) = Val(Mid$(Buf, 1, 8))
                Eltenia.cal.Kgb(2) = Val(Mid$(Buf, 9, 8))

                Buf = sr.ReadLine
                Eltenia.cal.Ksw(3) = Val(Mid$(Buf, 1, 8))
                Eltenia.cal.Kgb(3) = Val(Mid$(Buf, 9, 8))

                Buf = sr.ReadLine
                Eltenia.kjk.fyk = Val(Mid$(Buf, 1, 8))
                Eltenia.kjk.fuk = Val(Mid$(Buf, 9, 8))


                '取込機器

                Buf = sr.ReadLine
                Eltenia.GNm.Wl = Val(Mid$(Buf, 1, 8))

                Buf = sr.ReadLine
                ' CWipt is overwritten with this line's pair. From here on, the GNm ram rows and
                ' GNs R rows use these values, not the pair read before the version 15000 check.
                CWipt(1) = Val(Mid$(Buf, 1, 8))
                CWipt(2) = Val(Mid$(Buf, 9, 8))
                CWipt(0) = 1.0#

                Buf = sr.ReadLine
                ' GNm.np counts the rows that follow. Each row mixes 8-, 4-, 10- and 16-wide
                ' fields and ends at character 74.
                Eltenia.GNm.np = Val(Mid$(Buf, 1, 8))
                For i = 0 To Eltenia.GNm.np - 1
                    Buf = sr.ReadLine
                    Eltenia.GNm.hd(i) = Val(Mid$(Buf, 1, 8))
                    Eltenia.GNm.hy(i) = Val(Mid$(Buf, 9, 8))
                    Eltenia.GNm.sw4(i) = Val(Mid$(Buf, 17, 4))
                    Eltenia.GNm.sw1(i) = Val(Mid$(Buf, 21, 4))
                    Eltenia.GNm.tt(i) = Val(Mid$(Buf, 25, 8))
                    Eltenia.GNm.ll(i) = Val(Mid$(Buf, 33, 8))
                    Eltenia.GNm.bt(i) = Val(Mid$(Buf, 41, 8))
                    Eltenia.GNm.hb(i) = Val(Mid$(Buf, 49, 10))
                    Eltenia.GNm.ni(i) = Val(Mid$(Buf, 59, 16))


                    Eltenia.GNm.ram0(i) = CWipt(0)
                    Eltenia.GNm.ram1(i) = CWipt(1)
                    Eltenia.GNm.ram2(i) = CWipt(2)
                Next i

                ' For files below version 10000, every ni is multiplied by 1000 after loading; for
                ' example, 2.5 becomes 2500.
                If DATA_VER < 10000 Then
                    For i = 0 To Eltenia.GNm.np - 1
                        Eltenia.GNm.ni(i) = Eltenia.GNm.ni(i) * 1000.0#
                    Next i
                End If

                Eltenia.GNs.Wlim = 0.0035
                ' GNs reads exactly four rows, with no count line, using the same column layout as
                ' GNm up to hb.
                For i = 0 To 3
                    Buf = sr.ReadLine
                    Eltenia.GNs.hd(i) = Val(Mid$(Buf, 1, 8))
                    Eltenia.GNs.hy(i) = Val(Mid$(Buf, 9, 8))
                    Eltenia.GNs.sw4(i) = Val(Mid$(Buf, 17, 4))
                    Eltenia.GNs.sw1(i) = Val(Mid$(Buf, 21, 4))
                    Eltenia.GNs.tt(i) = Val(Mid$(Buf, 25, 8))
                    Eltenia.GNs.ll(i) = Val(Mid$(Buf, 33, 8))
                    Eltenia.GNs.bt(i) = Val(Mid$(Buf, 41, 8))
                    Eltenia.GNs.hb(i) = Val(Mid$(Buf, 49, 10))

                    Eltenia.GNs.R0(i) = CWipt(0)
                    Eltenia.GNs.R1(i) = CWipt(1)
                    Eltenia.GNs.R2(i) = CWipt(2)

                Next i

                Buf = sr.ReadLine
                Eltenia.Dos.qu_Bunbo = Val(Mid$(Buf, 1, 8))


                Buf = sr.ReadLine

                Buf = sr.ReadLine
                ' Of the sw_sg, sw_eg and sw_hg switches, only sw_sg(2) comes from the file; the
                ' rest are fixed values set here.
                Eltenia.GNs.sw5 = Val(Mid$(Buf, 1, 10))
                Buf = sr.ReadLine
                Buf = sr.ReadLine
                Eltenia.GNs.sw_sg(2) = Val(Mid$(Buf, 1, 10))
                Eltenia.GNs.sw_sg(1) = 2
                Eltenia.GNs.sw_sg(0) = 2

                Eltenia.GNs.sw_eg(0) = 2
                Eltenia.GNs.sw_eg(1) = 2

                Eltenia.GNs.sw_hg(0) = 2
                Eltenia.GNs.sw_hg(1) = 2
                Eltenia.GNs.sw_hg(2) = 1


                Buf = sr.ReadLine
                Eltenia.GNs.Ganmacl = Val(Mid$(Buf, 1, 10))
                Buf = sr.ReadLine
                Eltenia.GNs.Clim = Val(Mid$(Buf, 1, 10))


                Buf = sr.ReadLine
                Eltenia.GNs.C0 = Val(Mid$(Buf, 1, 10))

                Buf = sr.ReadLine
                Eltenia.GNs.Dk = Val(Mid$(Buf, 1, 10))

                Buf = sr.ReadLine
                Eltenia.GNs.D0 = Val(Mid$(Buf, 1, 10))

                Buf = sr.ReadLine
                Buf = sr.ReadLine
                ' n_wv is stored in two module-level values, and Set_Hko_WPow(0) runs before both
                ' the gate clearing and the gpw loop. The gpw loop reads n_wv groups and indexes
                ' gpw through Cmb_wv.
                n_wv = Val(Mid$(Buf, 1, 10))
                C_n_wv = n_wv

                Call Set_Hko_WPow(0)

                For i = 0 To 1
                    For j = 0 To 3
                        For k = 0 To 1
                            ' A gate slot gets an empty name and zero values when its gai sw is 0,
                            ' or when ny_sw(j) is 0 for column k=0, or when nt_sw(j) is 0 for
                            ' column k=1. For instance, ny_sw(2)=0 clears slot (2,0) but leaves
                            ' (2,1) unless nt_sw(2) or sw(2,1) is also 0.
                            If Eltenia.gai(i).sw(j, k) = 0 Or _
                                (k = 0 And Eltenia.gai(i).ny_sw(j) = 0) Or _
                                (k = 1 And Eltenia.gai(i).nt_sw(j) = 0) Then
                                Eltenia.gai(i).NM(j, k) = ""
                                Eltenia.gai(i).vv(j, k) = 0.0#
                                Eltenia.gai(i).xx(j, k) = 0.0#
                                Eltenia.gai(i).hh(j, k) = 0.0#
                                Eltenia.gai(i).yy(j, k) = 0.0#
                            End If

                        Next k
                    Next j
                Next i


                For i = 0 To n_wv - 1
                    Buf = sr.ReadLine
                    ' Each group starts with a count ns, followed by ns rows of four 10-wide
                    ' values; only second index 0 of gpw is filled.
                    Eltenia.gpw(Cmb_wv(i), 0).Kju.ns = Val(Mid$(Buf, 1, 10))
                    For k = 0 To Eltenia.gpw(Cmb_wv(i), 0).Kju.ns - 1
                        Buf = sr.ReadLine
                        Eltenia.gpw(Cmb_wv(i), 0).Kju.ci(k) = Val(Mid$(Buf, 1, 10))
                        Eltenia.gpw(Cmb_wv(i), 0).Kju.Qi(k) = Val(Mid$(Buf, 11, 10))
                        Eltenia.gpw(Cmb_wv(i), 0).Kju.cj(k) = Val(Mid$(Buf, 21, 10))
                        Eltenia.gpw(Cmb_wv(i), 0).Kju.Qj(k) = Val(Mid$(Buf, 31, 10))
                    Next k
                Next i
                ' The reader is closed here, before the companion files under ELTENIA_PATH are
                ' opened.
                sr.Close()

                ' When a ELTENIA_SW flag is 0, the fields for that option are reset so that no
                ' previous values carry over.
                If ELTENIA_SW(0) = 0 Then
                    Eltenia.cwl.Tr_sw = 0
                    Eltenia.cwl.ly_cw = 0
                    Eltenia.cwl.B_Ritsu = 0.0#
                    Eltenia.cwl.Mr_Atsu = 0.0#
                    For j = 0 To 1
                        Eltenia.cwl.yPit(j) = 0.0#
                        Eltenia.cwl.yKab(j) = 0.0#
                    Next j
                    Eltenia.cwl.Lyds = 0.0#

                End If
                If ELTENIA_SW(1) = 0 Then
                    Eltenia.cwl.cl_kbr = 0
                    Eltenia.cwl.sw_kbr = 0
                    Eltenia.cwl.st_kbr(0) = 0
                    Eltenia.cwl.st_kbr(1) = 0
                End If
                If ELTENIA_SW(3) = 0 Then
                    Eltenia.cal.sw_Jbk_G = 0
                End If

                ' The companion coefficient files are read from ELTENIA_PATH after the main file.
                Call Read_KOUYIT(ELTENIA_PATH & "\NEWKYIT.kyt4")


                ' sw_Kui_Spc mirrors ELTENIA_SW(7) as 0 or 1, so any nonzero flag gives 1.
                If ELTENIA_SW(7) = 0 Then
                    Eltenia.cal.sw_Kui_Spc = 0
                Else
                    Eltenia.cal.sw_Kui_Spc = 1
                End If


                '微少空洞式のみの時
                Eltenia.blg.Gensui = 0.2
                ' Gensui and Time_I are set to fixed values before G_KS.COF is read with flag 0.
                ' CWs.Copy then runs after that read, the resets and the other companion file, so
                ' it receives the final loaded state.
                Eltenia.blg.Time_I = 0.01

                Call Read_B_KS_Data(ELTENIA_PATH & "\G_KS.COF", 0)

                '初期設定（控訴図用）
                CWs.Copy(Eltenia)

                ' The title drops the last four characters of ELTENIA_FTitle, so "sample.elt"
                ' shows as "sample". A non-empty title shorter than four characters makes Left$
                ' throw; the Catch then reports a failure and returns 1 even though the data was
                ' read.
                If ELTENIA_FTitle <> "" Then
                    frmMain.Text = frmMainName & Left$(ELTENIA_FTitle, Len(ELTENIA_FTitle) - 4)
                End If
            End Using

        Catch ex As Exception
            ' This handles any exception raised inside the Try. Eltenia keeps whatever fields were
            ' filled before the failure, and the function returns 1.
            MsgBox("ファイルの読み込みに失敗しました。" & Chr(13) & ex.Message, MsgBoxStyle.Critical, "ファイルエラー")
            i = 1
            Return i
        End Try
        ' Returns 0 when the load completed, and 1 when it stopped early.
        Return 0
    End Function

End Module
