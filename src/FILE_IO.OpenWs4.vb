' Reads a line-oriented, Shift-JIS saved data file into the shared Include.Eltenia model one
' record at a time, then updates the main window title. The first line holds a data version. A
' file newer than SysVer.SYS_VER_NUM is refused, and DATA_VER then picks between older and newer
' record layouts at many points further down. Lines are consumed in strict order, so every branch
' must read exactly as many lines as the file holds, and counts read early (k_n, np, ns, Jtn_N,
' n_wv and others) decide how many lines later loops consume. After the stream closes,
' Read_Prst_File and Read_KOUYIT run with the same path, ELTENIA_SW slots clear or set some
' fields, and Include.CWs receives a copy of the model, before the function returns 0 on
' completion or at the version check and 1 when an exception is caught.
Option Compare Text
Option Strict Off
Option Explicit On

Imports PublicForm

''' <summary>
''' Holds the loader that fills Include.Eltenia from a saved file; the module declares no fields of
''' its own, and everything read is written into Include members shared with the rest of the
''' program.
''' </summary>
Module FILE_IO
#Region "ファイルオープン"
    '-----------------------------------------------------------------------
    '　ファイルオープン(Ver 2.00.00以降)
    '（引数）OpenFileName  : ファイル名
    '（戻値）              :   0:正常 1:読込エラー
    '-----------------------------------------------------------------------
    Public Function OpenFile_ws4(ByVal OpenFileName As String)
        '   ***** 2.00 *****
        Dim i, j, k, Ksign As Integer
        ' buf holds the line just read. Most fields below are cut out of it by Mid at a fixed
        ' start column and width, then converted with Val, which reads leading sign, digits and
        ' decimal point and gives 0 for an empty string. So a line that ends before a field's
        ' start column loads 0 into that field.
        Dim buf As String
        ' Only indexes 0 to 2 are used. They carry three values that files with DATA_VER below
        ' 15000 keep in shared lines rather than per-element columns. They are filled twice, first
        ' from the Azk line for njk.ram0 to ram2, then from the line after GNm.Wl for the GNm and
        ' GNs loops.
        Dim IBuf(10) As Double

        ' Ksign stays at its Integer default of 0 unless the Catch sets it to 1, and it is the
        ' function's result at the end; the Using block disposes the reader whether the read
        ' finishes or throws.
        Try
            '２重開度をオ−プン
            Using objFileStream As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                'ファイルバージョン
                buf = objFileStream.ReadLine()
                ' The whole first line is the version number. For example, 17106 makes the later
                ' checks (>= 15000, > 16101, > 16103, > 17003, >= 17106) all take the newer
                ' layout, while 14000 takes the older branch at each of those checks.
                Include.DATA_VER = Val(buf)
                ' Both sides are compared as plain numbers: an equal version is accepted and only
                ' a strictly larger one is refused.
                If Include.DATA_VER > SysVer.SYS_VER_NUM Then
                    MsgBox("開こうとしているファイルは" & Chr(13) & "現在使用しているシステムのバージョンよりも新しいバージョンで作成されたものです。" & Chr(13) & "本システムを最新版にしてから開いて下さい", MsgBoxStyle.Critical, "ファイルエラー")
                    objFileStream.Close()
                    ' Returns 0, the same value a completed load returns; DATA_VER already holds
                    ' this file's version, and no other field has been assigned yet.
                    Return 0
                End If

                ' The file number line is read only to move the reader forward; nothing keeps it.
                buf = objFileStream.ReadLine   'ファイルNо

                ''共通データ()
                Include.Eltenia.kjk.gmn = Trim(objFileStream.ReadLine())     '構造物名
                ' The comment line is skipped, since buf is replaced by the next read before
                ' anything parses it.
                buf = objFileStream.ReadLine   'ファイルｺﾒﾝﾄ
                ' This line carries four 8-character fields at columns 1–8, 9–16, 17–24 and 25–32,
                ' parsed just below.
                buf = objFileStream.ReadLine   '護岸数,護岸名,形式数

                Include.Eltenia.kjk.bsw = Val(Mid(buf, 1, 8))        '護岸数
                Include.Eltenia.kjk.ssw = Val(Mid(buf, 9, 8))        '形式数 奥二重強化用
                ' Kei_sw later decides, for each element, whether the tp and tp2 lines go into
                ' tp/tp2 (value 0) or into htp/htp2 (any other value).
                Include.Eltenia.kjk.Kei_sw = Val(Mid(buf, 17, 8))    '形式数 単数/複数

                Include.Eltenia.kjk.sw_Cwl = Val(Mid(buf, 25, 8))
                buf = objFileStream.ReadLine   '杭数,偏心杭,海底勾配,常時補正

                ' k_n sets how many elements the later per-element loops read (Fsk2, kus, Hky,
                ' kuk, jib, gpw and pD); a 0 makes those loops consume no lines, and k_n = 1 also
                ' picks the single default label for Njsn.
                Include.Eltenia.kjk.k_n = Val(Mid(buf, 1, 8))
                Include.Eltenia.kjk.khat_sw = Val(Mid(buf, 9, 8))
                Include.Eltenia.kjk.Chinka = Val(Mid(buf, 17, 8))
                Include.Eltenia.kjk.jrt_chang = Val(Mid(buf, 25, 8)) '常時SWを１Byte→４Byteに変更 2005/02
                buf = objFileStream.ReadLine '岸壁数

                Include.Eltenia.njk.kij = Val(Mid(buf, 1, 8))  '岸壁数

                ' The comment names two values but only the first column, swa, is kept. swa
                ' decides whether the sw4/hy line, the bt line and the hb line are present further
                ' down.
                buf = objFileStream.ReadLine  '岸壁数,地下水位SW
                Include.Eltenia.njk.swa = Val(Mid(buf, 1, 8))  '地下水位SW
                buf = objFileStream.ReadLine  '計算方法SW
                Include.Eltenia.njk.swb = Val(Mid(buf, 1, 8))  '計算方法SW

                ' Five 8-character fields share this line. A line written without the last two
                ' columns (33 onward) leaves sw_dosuiH at 0, and one ending before column 25 also
                ' zeroes sw_kst_kyy.
                buf = objFileStream.ReadLine  '潮位数
                Include.Eltenia.kjk.jkt = Val(Mid(buf, 1, 8))  '潮位数
                Include.Eltenia.kjk.sw_Hky = Val(Mid(buf, 9, 8))  '形式数 常時水位考慮SW
                Include.Eltenia.njk.yat = Val(Mid(buf, 17, 8))
                Include.Eltenia.kjk.sw_kst_kyy = Val(Mid(buf, 25, 8))    '形式数 常時水位考慮方法 ADD 2016/02/01
                Include.Eltenia.njk.sw_dosuiH = Val(Mid(buf, 33, 8))    '外側地下水位のHo,Araを優先(I型) APPEND 2018/6/25
                ' A line between the counts and the levels is skipped.
                buf = objFileStream.ReadLine
                buf = objFileStream.ReadLine   'HW,HHW

                ' lv(0) to lv(4) each take the first 8 characters of their own line, in file
                ' order. lv(1) is used again when the jbk coordinates are read, so it must be
                ' loaded before that block.
                Include.Eltenia.kjk.lv(0) = Val(Mid(buf, 1, 8))

                'EG,SG,HG
                buf = objFileStream.ReadLine
                Include.Eltenia.kjk.lv(1) = Val(Mid(buf, 1, 8))

                buf = objFileStream.ReadLine   'LW,LLW

                Include.Eltenia.kjk.lv(2) = Val(Mid(buf, 1, 8))
                ' 中間潮位,ar
                buf = objFileStream.ReadLine

                Include.Eltenia.kjk.lv(3) = Val(Mid(buf, 1, 8))

                't,eg2
                buf = objFileStream.ReadLine

                Include.Eltenia.kjk.lv(4) = Val(Mid(buf, 1, 8))
                '荷重数
                buf = objFileStream.ReadLine
                ' 荷重数
                buf = objFileStream.ReadLine

                ' wtl(0) to wtl(3) come from four consecutive lines, one value each; the line just
                ' before the first is skipped.
                Include.Eltenia.kjk.wtl(0) = Val(Mid(buf, 1, 8))
                'ｶｶ 地震数
                buf = objFileStream.ReadLine

                Include.Eltenia.kjk.wtl(1) = Val(Mid(buf, 1, 8))
                '常時
                buf = objFileStream.ReadLine

                Include.Eltenia.kjk.wtl(2) = Val(Mid(buf, 1, 8))

                buf = objFileStream.ReadLine

                Include.Eltenia.kjk.wtl(3) = Val(Mid(buf, 1, 8))

                ' The line after wtl(3) is skipped, and the next one is stored whole, untrimmed,
                ' as wnm.
                buf = objFileStream.ReadLine
                buf = objFileStream.ReadLine

                Include.Eltenia.kjk.wnm = buf


                '潮位選択SW
                buf = objFileStream.ReadLine
                '鉄筋選択SW
                buf = objFileStream.ReadLine
                'stl_sw
                buf = objFileStream.ReadLine

                ' Of the three lines read just above, only the last is kept. Its four 8-character
                ' columns fill Ksw(0) to Ksw(3), with column i starting at 1 + i * 8; for example,
                ' i = 3 reads characters 25 to 32.
                For i = 0 To 3
                    Include.Eltenia.kjk.Ksw(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next

                ''岸壁データ()
                '鋼管杭鋼材幅
                If Include.Eltenia.njk.swa = 1 Then
                    ' Exactly one line is read whichever way swa goes: swa = 1 fills sw4 and any
                    ' other value fills hy, leaving the other array unassigned.
                    buf = objFileStream.ReadLine
                    For i = 0 To 3
                        Include.Eltenia.njk.sw4(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                Else
                    buf = objFileStream.ReadLine
                    For i = 0 To 3
                        Include.Eltenia.njk.hy(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                End If
                'ケーソン前趾版幅(#32) APPEND 2020/04/01
                buf = objFileStream.ReadLine
                ' Each of these four-value lines uses the same 8-character grid as Ksw, one value
                ' per index 0 to 3.
                For i = 0 To 3
                    Include.Eltenia.njk.hd(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                '標準計算幅員
                buf = objFileStream.ReadLine
                For i = 0 To 3
                    Include.Eltenia.njk.sw1(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                '控鉄塔高
                buf = objFileStream.ReadLine
                For i = 0 To 3
                    Include.Eltenia.njk.tt(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                '腹起しの高さ
                buf = objFileStream.ReadLine
                For i = 0 To 3
                    Include.Eltenia.njk.ll(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                '下部工厚    削除（総工費のＤＢ用となる）　１５／０２／２６
                If Include.Eltenia.njk.swa <> 3 Then
                    ' The bt line exists only when swa is not 3. For swa = 3 no line is consumed
                    ' and bt is zeroed, so a file whose swa does not match its line count shifts
                    ' every later field.
                    buf = objFileStream.ReadLine
                    For i = 0 To 3
                        Include.Eltenia.njk.bt(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                Else
                    For i = 0 To 3
                        Include.Eltenia.njk.bt(i) = 0.0#
                    Next
                End If
                'カッコ  ハット形断面幅
                '鋼管杭(Lp) APPEND 2019/04/15
                buf = objFileStream.ReadLine
                For i = 0 To 3
                    Include.Eltenia.njk.sw2(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                'ｶｶ
                buf = objFileStream.ReadLine
                For i = 0 To 3
                    Include.Eltenia.njk.sw3(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                '灰色  タイロッド長
                If Include.Eltenia.njk.swa = 1 Then
                    ' The hb line is present only for swa = 1; any other value consumes no line
                    ' and zeroes hb.
                    buf = objFileStream.ReadLine
                    For i = 0 To 3
                        Include.Eltenia.njk.hb(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                Else
                    For i = 0 To 3
                        Include.Eltenia.njk.hb(i) = 0.0#
                    Next
                End If
                'ケーソン背趾版幅/壁体幅の拡張
                If Include.DATA_VER >= 15000 Then
                    ' DATA_VER of 17106 or more reads five lines here (ram0, ram12_sw, ram1, ram2,
                    ' Ho). 15000 to 17105 reads three lines, without ram12_sw and Ho. Below 15000
                    ' none are read, and ram0 to ram2 come later from the Azk line instead.
                    If Include.DATA_VER >= 17106 Then
                        buf = objFileStream.ReadLine
                        For i = 0 To 3
                            Include.Eltenia.njk.ram0(i) = Val(Mid(buf, 1 + i * 8, 8))
                        Next
                        buf = objFileStream.ReadLine
                        For i = 0 To 3
                            Include.Eltenia.njk.ram12_sw(i) = Val(Mid(buf, 1 + i * 8, 8))
                        Next
                        buf = objFileStream.ReadLine
                        For i = 0 To 3
                            Include.Eltenia.njk.ram1(i) = Val(Mid(buf, 1 + i * 8, 8))
                        Next
                        buf = objFileStream.ReadLine
                        For i = 0 To 3
                            Include.Eltenia.njk.ram2(i) = Val(Mid(buf, 1 + i * 8, 8))
                        Next
                        buf = objFileStream.ReadLine
                        For i = 0 To 3
                            '20160321
                            Include.Eltenia.njk.Ho(i) = Val(Mid(buf, 1 + i * 8, 8))
                        Next
                    Else
                        buf = objFileStream.ReadLine
                        For i = 0 To 3
                            Include.Eltenia.njk.ram0(i) = Val(Mid(buf, 1 + i * 8, 8))
                        Next
                        buf = objFileStream.ReadLine
                        For i = 0 To 3
                            Include.Eltenia.njk.ram1(i) = Val(Mid(buf, 1 + i * 8, 8))
                        Next
                        buf = objFileStream.ReadLine
                        For i = 0 To 3
                            Include.Eltenia.njk.ram2(i) = Val(Mid(buf, 1 + i * 8, 8))
                        Next
                    End If
                End If

                ''●外力
                buf = objFileStream.ReadLine
                ' gai(0) and gai(1) each take 18 lines: a skipped header, the block-count line,
                ' and for each of the 4 by 2 blocks a name line stored whole plus a values line of
                ' 11-character columns.
                For k = 0 To 1
                    buf = objFileStream.ReadLine   '纵、横ブロック数
                    buf = objFileStream.ReadLine
                    Include.Eltenia.gai(k).sw_v = Val(Mid(buf, 1, 11))     '縦ブロック数
                    Include.Eltenia.gai(k).sw_h = Val(Mid(buf, 12, 11))    '横ブロック数
                    ' The counts just read do not bound these loops, which always read the full 4
                    ' by 2 set of line pairs.
                    For i = 0 To 3  ' ブロックの順番(Ver1.35)
                        For j = 0 To 1
                            buf = objFileStream.ReadLine
                            Include.Eltenia.gai(k).NM(i, j) = buf

                            buf = objFileStream.ReadLine   '各項目
                            Include.Eltenia.gai(k).vv(i, j) = Val(Mid(buf, 1, 11))   '鉛直荷重 (KN/m)
                            Include.Eltenia.gai(k).xx(i, j) = Val(Mid(buf, 12, 11))  '荷重中心(m)
                            Include.Eltenia.gai(k).hh(i, j) = Val(Mid(buf, 23, 11))  '水平荷重(kN/m)
                            Include.Eltenia.gai(k).yy(i, j) = Val(Mid(buf, 34, 11))  '鉛直荷重作用点(m)
                            ' ny_sw and nt_sw are indexed by i only, so the j = 1 line overwrites
                            ' what the j = 0 line gave; the second values line of each pair
                            ' decides them.
                            Include.Eltenia.gai(k).ny_sw(i) = Val(Mid(buf, 45, 11))  '入力種類sw
                            Include.Eltenia.gai(k).nt_sw(i) = Val(Mid(buf, 56, 11))  '入力方法
                        Next
                    Next
                Next

                '合力の算出方法
                buf = objFileStream.ReadLine
                ' This line carries sw_snd and ksu(0) to ksu(2), with khData as a fifth field at
                ' column 33; the line after it is skipped.
                buf = objFileStream.ReadLine
                Include.Eltenia.snd.sw_snd = Val(Mid(buf, 1, 8))
                Include.Eltenia.snd.ksu(0) = Val(Mid(buf, 9, 8))
                Include.Eltenia.snd.ksu(1) = Val(Mid(buf, 17, 8))
                Include.Eltenia.snd.ksu(2) = Val(Mid(buf, 25, 8))
                Include.Eltenia.snd.khData = Val(Mid(buf, 33, 8))    'Add Ver2.04.02
                buf = objFileStream.ReadLine

                '防食工
                buf = objFileStream.ReadLine

                ' Bane is the first 10-character field of this line.
                Include.Eltenia.kuk.Bane = Val(Mid(buf, 1, 10))
                ' Files older than 16114 map Bane 0 to 3 and any other value to 0. For example, a
                ' stored 1 becomes 0 and a stored 0 becomes 3, while newer files keep the stored
                ' value.
                If Include.DATA_VER < 16114 Then
                    'ロック時の反転
                    'もともとイエス　1
                    If Include.Eltenia.kuk.Bane = 0 Then
                        Include.Eltenia.kuk.Bane = 3
                    Else
                        Include.Eltenia.kuk.Bane = 0
                    End If

                End If


                ' sw_Kv comes from the same line but is not touched by the Bane conversion above.
                Include.Eltenia.kuk.sw_Kv = Val(Mid(buf, 11, 10))

                ' One line is skipped before the seismic tables.
                buf = objFileStream.ReadLine

                '設計震度
                For j = 0 To 1
                    ' Two tables (j = 0 and 1) each hold one count line per element followed by
                    ' that many rows. All elements of j = 0 come before any of j = 1, and a count
                    ' of 0 reads no rows.
                    For k = 0 To Include.Eltenia.kjk.k_n - 1
                        buf = objFileStream.ReadLine
                        Include.Eltenia.Fsk2(j, k).np = Val(Mid(buf, 1, 8))
                        For i = 0 To Include.Eltenia.Fsk2(j, k).np - 1
                            buf = objFileStream.ReadLine
                            ' Each row holds three 10-character fields at columns 1–10, 11–20 and
                            ' 21–30, while the count above is read 8 wide.
                            Include.Eltenia.Fsk2(j, k).StLv(i) = Val(Mid(buf, 1, 10))
                            Include.Eltenia.Fsk2(j, k).Dval(i) = Val(Mid(buf, 11, 10))
                            Include.Eltenia.Fsk2(j, k).Bsyk(i) = Val(Mid(buf, 21, 10))
                        Next
                    Next
                Next

                '----------------------------
                buf = objFileStream.ReadLine   '設計水深
                ' dbk, dbn, nen and csw each take the first field of their own line, in that
                ' order.
                Include.Eltenia.fsk.dbk = Val(Mid(buf, 1, 8))
                'ＲＣ杭数
                buf = objFileStream.ReadLine
                Include.Eltenia.fsk.dbn = Val(Mid(buf, 1, 8))
                '杭上の土の上載荷重(#32) APPEND 2020/04/01
                buf = objFileStream.ReadLine
                Include.Eltenia.fsk.nen = Val(Mid(buf, 1, 8))
                '根入れ効果の考慮
                buf = objFileStream.ReadLine
                Include.Eltenia.fsk.csw = Val(Mid(buf, 1, 8))

                ' One line is skipped; the next holds the base point count.
                buf = objFileStream.ReadLine
                ''重錘==>base
                buf = objFileStream.ReadLine   '基点数
                Include.Eltenia.jbk.np = Val(Mid(buf, 1, 8))
                ' np rows of x and y follow; a count of 0 or less reads none.
                For i = 0 To Include.Eltenia.jbk.np - 1
                    buf = objFileStream.ReadLine  'x, y座標
                    Include.Eltenia.jbk.xx(i) = Val(Mid(buf, 1, 8))
                    ' Right after reading, yy is turned into a height relative to lv(1). For
                    ' example, a stored 5.0 with lv(1) = 2.0 ends as 3.0, which is why lv(1) must
                    ' already be loaded.
                    Include.Eltenia.jbk.yy(i) = Val(Mid(buf, 9, 8))
                    '-------- 下詰め値を考慮するため"yy-絶対零点"の差し引きから"yy-H.W.L"に変更 2005/01 改良 --- >>>>
                    Include.Eltenia.jbk.yy(i) = Include.Eltenia.jbk.yy(i) - Include.Eltenia.kjk.lv(1)
                    '-------- 下詰め値を考慮するため"yy-絶対零点"の差し引きから"yy-H.W.L"に変更 2005/01 改良 --- <<<<
                Next
                ' The line after the points is skipped, the next gives gm(0) and gm(1), and the
                ' one after that is skipped again.
                buf = objFileStream.ReadLine
                buf = objFileStream.ReadLine
                Include.Eltenia.jbk.gm(0) = Val(Mid(buf, 1, 8))
                Include.Eltenia.jbk.gm(1) = Val(Mid(buf, 9, 8))
                buf = objFileStream.ReadLine
                'cwl
                buf = objFileStream.ReadLine
                ' Fields up to column 40 are the base set, and B_Ritsu through st_kbr(1) occupy
                ' columns 41 to 88; any of them past the end of a shorter line reads as 0.
                Include.Eltenia.cwl.tp = Val(Mid(buf, 1, 8))
                Include.Eltenia.cwl.l_cw = Val(Mid(buf, 9, 8))
                Include.Eltenia.cwl.Lhds = Val(Mid(buf, 17, 8))
                Include.Eltenia.cwl.Tr_sw = Val(Mid(buf, 25, 8))
                Include.Eltenia.cwl.ly_cw = Val(Mid(buf, 33, 8))
                Include.Eltenia.cwl.B_Ritsu = Val(Mid(buf, 41, 8))      'Add Ver.2.13 ～
                Include.Eltenia.cwl.Mr_Atsu = Val(Mid(buf, 49, 8))
                Include.Eltenia.cwl.cl_kbr = Val(Mid(buf, 57, 8))
                Include.Eltenia.cwl.sw_kbr = Val(Mid(buf, 65, 8))
                Include.Eltenia.cwl.st_kbr(0) = Val(Mid(buf, 73, 8))
                Include.Eltenia.cwl.st_kbr(1) = Val(Mid(buf, 81, 8))
                ' The line length decides whether the optional group is kept: at 60 characters or
                ' fewer it is reset even if some of it was parsed. For example, a 48-character
                ' line had set B_Ritsu from columns 41–48, and it is cleared here. i is reused for
                ' the length and then as a loop counter.
                i = Len(buf)
                If i <= 60 Then
                    Include.Eltenia.cwl.Tr_sw = 0
                    Include.Eltenia.cwl.ly_cw = 0
                    ' yPit, yKab and Lyds are read again from the line after the seven sp lines,
                    ' so that later read decides their final values.
                    Include.Eltenia.cwl.Lyds = 0.0#
                    Include.Eltenia.cwl.B_Ritsu = 0.0#
                    Include.Eltenia.cwl.Mr_Atsu = 0.0#
                    For i = 0 To 1
                        Include.Eltenia.cwl.yPit(i) = 0.0#
                        Include.Eltenia.cwl.yKab(i) = 0.0#
                    Next i
                End If ' Add Ver.2.13 ～
                ' Seven lines, one value each, fill sp(0) to sp(6).
                For i = 0 To 6
                    buf = objFileStream.ReadLine
                    Include.Eltenia.cwl.sp(i) = Val(Mid(buf, 1, 8))
                Next
                ' cwl.gm(0) and gm(1) come from the line after the sp lines, laid out like jbk.gm.
                buf = objFileStream.ReadLine
                Include.Eltenia.cwl.gm(0) = Val(Mid(buf, 1, 8))
                Include.Eltenia.cwl.gm(1) = Val(Mid(buf, 9, 8))
                ' This line mixes widths: five 8-character fields up to column 40, then
                ' 10-character fields from column 41 to 110. These include kjk.ork, which belongs
                ' to another group but is stored from this line.
                buf = objFileStream.ReadLine
                Include.Eltenia.cwl.pit(0) = Val(Mid(buf, 1, 8))
                Include.Eltenia.cwl.kab(0) = Val(Mid(buf, 9, 8))
                Include.Eltenia.cwl.pit(1) = Val(Mid(buf, 17, 8))
                Include.Eltenia.cwl.kab(1) = Val(Mid(buf, 25, 8))
                Include.Eltenia.cwl.ccl = Val(Mid(buf, 33, 8))
                Include.Eltenia.kjk.ork = Val(Mid(buf, 41, 10))
                Include.Eltenia.cwl.kGx = Val(Mid(buf, 51, 10))
                Include.Eltenia.cwl.yPit(0) = Val(Mid(buf, 61, 10))
                Include.Eltenia.cwl.yPit(1) = Val(Mid(buf, 71, 10))
                Include.Eltenia.cwl.yKab(0) = Val(Mid(buf, 81, 10))
                Include.Eltenia.cwl.yKab(1) = Val(Mid(buf, 91, 10))
                Include.Eltenia.cwl.Lyds = Val(Mid(buf, 101, 10))
                '昭和60年式桟橋上部工の設計計算
                buf = objFileStream.ReadLine
                ' Six 10-character fields. The last four sit at columns 21 to 60 and read as 0
                ' from a line that stops at column 20. The line after is skipped.
                Include.Eltenia.ckd.kkd(0) = Val(Mid(buf, 1, 10))
                Include.Eltenia.ckd.kkd(1) = Val(Mid(buf, 11, 10))
                Include.Eltenia.cwl.sw_TK_cwl = Val(Mid(buf, 21, 10))    '       2019/12/06
                Include.Eltenia.cwl.TK_cwl(0) = Val(Mid(buf, 31, 10))    '       2019/12/06
                Include.Eltenia.cwl.TK_cwl(1) = Val(Mid(buf, 41, 10))    '       2019/12/06
                Include.Eltenia.cwl.sw_TKh_keta = Val(Mid(buf, 51, 10))    '       2019/12/06 Add
                buf = objFileStream.ReadLine
                '熊谷式
                'broken s
                buf = objFileStream.ReadLine
                ' knk, ssw and CutSw each take the first field of their own line.
                Include.Eltenia.kus.knk = Val(Mid(buf, 1, 8))
                '補正係数
                buf = objFileStream.ReadLine
                Include.Eltenia.cal.ssw = Val(Mid(buf, 1, 8))
                'CutSW
                buf = objFileStream.ReadLine
                Include.Eltenia.kus.CutSw = Val(Mid(buf, 1, 8))
                'Zktl計算SW
                buf = objFileStream.ReadLine
                ' Four 8-character switches share one line; columns beyond the line's end read as
                ' 0.
                Include.Eltenia.cal.ZktlSw = Val(Mid(buf, 1, 8))     'Zktl算出方法ＳＷ
                Include.Eltenia.cal.sw_Cskd = Val(Mid(buf, 9, 8))     'Cskd算出方法ＳＷ
                Include.Eltenia.cal.jg_Cskd = Val(Mid(buf, 17, 8))     'Add 2007/01/17    計算震度に係る上載荷重(Tl/m2)
                Include.Eltenia.cal.sw_Jbk_G = Val(Mid(buf, 25, 8))    'SW_Jbk_G  APPEND    2010/10/01 'Adds 2012/09/15

                'txcf
                buf = objFileStream.ReadLine
                Include.Eltenia.cal.sw_Cal_Fsk = Val(Mid(buf, 1, 8))     'Sw_Fsk = 0:280<Tcf計算モードなし    0:365<Tcf計算モードなし
                Include.Eltenia.cal.sw_KKa_Fsk = Val(Mid(buf, 9, 8))   'Sw_KK_Fsk = 0:280<Tcf計算モードなし    2:365<Tcf計算モードなし(震度反転) 私案
                'ケーソン式
                buf = objFileStream.ReadLine
                ' cal_ork, kyh(0), kyh(1) and chk_soh_pic share one line of 8-character fields.
                Include.Eltenia.cal.cal_ork = Val(Mid(buf, 1, 8))    '許容引張力算定方法
                Include.Eltenia.kjk.kyh(0) = Val(Mid(buf, 9, 8))     '許容水平力
                Include.Eltenia.kjk.kyh(1) = Val(Mid(buf, 17, 8))     '常時時許容水平力
                Include.Eltenia.cal.chk_soh_pic = Val(Mid(buf, 25, 8))
                ' This line is read ahead of the heading comment. Its first four fields are fixed,
                ' and what follows column 32 depends on DATA_VER.
                buf = objFileStream.ReadLine
                '矢板式
                Include.Eltenia.cal.nre_sw = Val(Mid(buf, 1, 8))
                Include.Eltenia.kjk.kkn_sw = Val(Mid(buf, 9, 8))
                Include.Eltenia.cal.Xb_nre(0) = Val(Mid(buf, 17, 8))     '受働側定数
                Include.Eltenia.cal.Xb_nre(1) = Val(Mid(buf, 25, 8))     '受働側定数
                ' Files above 17003 store Std_Kyd, Yst_cal_sw and Tpn_shgn_sw at columns 33, 41
                ' and 49, and carry sw_C_Kei per element inside the loop below. 17003 and older
                ' put one sw_C_Kei at column 33, copied to elements 0 to k_n - 1, and shift the
                ' other three fields 8 characters right.
                If Include.DATA_VER > 17003 Then
                    Include.Eltenia.Hky.Std_Kyd = Val(Mid(buf, 33, 8))
                    Include.Eltenia.Hky.Yst_cal_sw = Val(Mid(buf, 41, 8))
                    Include.Eltenia.Hky.Tpn_shgn_sw = Val(Mid(buf, 49, 8))
                Else
                    For k = 0 To Include.Eltenia.kjk.k_n - 1
                        Include.Eltenia.Hky.sw_C_Kei(k) = Val(Mid(buf, 33, 8))
                    Next
                    Include.Eltenia.Hky.Std_Kyd = Val(Mid(buf, 41, 8))
                    Include.Eltenia.Hky.Yst_cal_sw = Val(Mid(buf, 49, 8))
                    Include.Eltenia.Hky.Tpn_shgn_sw = Val(Mid(buf, 57, 8))
                End If
                ' A zero, including a column missing from a short line, becomes 3.0 for Xb_nre(0)
                ' and 2.0 for Xb_nre(1), so neither stays 0 after loading.
                If Include.Eltenia.cal.Xb_nre(0) = 0.0# Then
                    Include.Eltenia.cal.Xb_nre(0) = 3.0#
                End If
                If Include.Eltenia.cal.Xb_nre(1) = 0.0# Then
                    Include.Eltenia.cal.Xb_nre(1) = 2.0#
                End If
                ' Each element reads 43 lines plus Jtn_N(k) rows, or 44 plus Jtn_N(k) in files
                ' above 17003. For example, an element with Jtn_N = 2 in a newer file takes 46
                ' lines, so any miscount here shifts every later section.
                For k = 0 To Include.Eltenia.kjk.k_n - 1
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.Teigen(k) = Val(Mid(buf, 1, 8))   '最浅水位の低減係数     100%
                    Include.Eltenia.kus.ktlog(k) = Val(Mid(buf, 9, 8))     'Add Ver.3.0
                    ' Kei_sw = 0 sends this value to tp and any other value to htp. Either branch
                    ' reads one line, and y_sw through Kuihon below are cut from that same line.
                    If Include.Eltenia.kjk.Kei_sw = 0 Then
                        buf = objFileStream.ReadLine
                        Include.Eltenia.kus.tp(k) = Val(Mid(buf, 1, 8))     '             100%
                    Else
                        buf = objFileStream.ReadLine
                        Include.Eltenia.kus.htp(k) = Val(Mid(buf, 1, 8))     '             100%
                    End If
                    Include.Eltenia.kus.y_sw(k) = Val(Mid(buf, 9, 8))     '             100%
                    Include.Eltenia.kus.K_tku(k) = Val(Mid(buf, 17, 8))     '             100%
                    Include.Eltenia.kus.sTeign(k) = Val(Mid(buf, 25, 8))     '             1.0
                    Include.Eltenia.kus.sTegn2(k) = Val(Mid(buf, 33, 8))     '             1.0
                    Include.Eltenia.kus.Kuihon(k) = Val(Mid(buf, 41, 8))     '             1.0
                    ' A zero means no value was given: the three reduction rates default to 100
                    ' and Kuihon to 1.
                    If Include.Eltenia.kus.Teigen(k) = 0.0# Then
                        Include.Eltenia.kus.Teigen(k) = 100.0#
                    End If
                    If Include.Eltenia.kus.sTeign(k) = 0.0# Then
                        Include.Eltenia.kus.sTeign(k) = 100.0#
                    End If
                    If Include.Eltenia.kus.sTegn2(k) = 0.0# Then
                        Include.Eltenia.kus.sTegn2(k) = 100.0#
                    End If
                    If Include.Eltenia.kus.Kuihon(k) = 0.0# Then
                        Include.Eltenia.kus.Kuihon(k) = 1.0#
                    End If
                    ' From here most values have their own line and use the first 8 characters; sa
                    ' and y_kk share the first of these lines.
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.sa(k) = Val(Mid(buf, 1, 8))
                    Include.Eltenia.kus.y_kk(k) = Val(Mid(buf, 9, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.sb(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.sc(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.sg(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.sd(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.se(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.sf(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.ta(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.tb(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.tl(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    ' sh, si and TKN_hi use a 16-character field, twice the usual width.
                    Include.Eltenia.kus.sh(k) = Val(Mid(buf, 1, 16))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.si(k) = Val(Mid(buf, 1, 16))
                    If Include.Eltenia.kjk.Kei_sw = 0 Then
                        buf = objFileStream.ReadLine
                        Include.Eltenia.kus.tp2(k) = Val(Mid(buf, 1, 8))     '             100%
                    Else
                        buf = objFileStream.ReadLine
                        Include.Eltenia.kus.htp2(k) = Val(Mid(buf, 1, 8))     '             100%
                    End If
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.TKN_hi(k) = Val(Mid(buf, 1, 16))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.YK_Tks(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.SDN_As(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.Lib_vl(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.Lib_Nm(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.Lib_Pt(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.Lib_Hb(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.Lib_At(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.H(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.B(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.t1(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.t2(k) = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.sHk(k) = Val(Mid(buf, 1, 8))    '鋼管杭スレッチング確認SW
                    If Include.Eltenia.kus.sHk(k) < 0 Then Include.Eltenia.kus.sHk(k) = 0    'APPEND     2010/12/14
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kus.kr(k) = Val(Mid(buf, 1, 8))     '梁の時の応力の向き
                    Include.Eltenia.kus.kr1(k) = Val(Mid(buf, 9, 8))     '梁の時の曲げモーメント向き（Ｌ側）
                    Include.Eltenia.kus.kr2(k) = Val(Mid(buf, 17, 8))     '梁の時の曲げモーメント向き（Ｓ側）

                    buf = objFileStream.ReadLine
                    ' Jtn_N is read 8 wide and sets the row count; the three values after it are
                    ' 10 wide, at columns 9, 19 and 29.
                    Include.Eltenia.kus.Jtn_N(k) = Val(Mid(buf, 1, 8))
                    Include.Eltenia.kus.m_dEjt(k) = Val(Mid(buf, 9, 10))
                    Include.Eltenia.kus.J_Jiju(k) = Val(Mid(buf, 19, 10))
                    Include.Eltenia.kus.sw_Jtn(k) = Val(Mid(buf, 29, 10))  'Ver.2.14
                    ' Jtn_N(k) rows follow, each an 11-character level and an 8-character value; a
                    ' count of 0 or less reads none.
                    For i = 0 To Include.Eltenia.kus.Jtn_N(k) - 1
                        buf = objFileStream.ReadLine
                        Include.Eltenia.kus.JtnHyoko(k, i) = Val(Mid(buf, 1, 11))
                        Include.Eltenia.kus.Jtn_Hnti(k, i) = Val(Mid(buf, 12, 8))
                    Next i
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.Hky(k) = Val(Mid(buf, 1, 8))    '２Byte追加
                    Include.Eltenia.Hky.Hyoko(k, 0) = Val(Mid(buf, 9, 11))    '継手の機能
                    Include.Eltenia.Hky.Hyoko(k, 1) = Val(Mid(buf, 20, 11))    '継手の機能
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.m_dEss(k) = Val(Mid(buf, 1, 11))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.H_Jiju(k) = Val(Mid(buf, 1, 11))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.Atsu_C(k) = Val(Mid(buf, 1, 11))
                    ' TK_Num and Kei share one line. Like most Hky values, they are read from
                    ' 11-character fields.
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.TK_Num(k) = Val(Mid(buf, 1, 11))
                    Include.Eltenia.Hky.Kei(k) = Val(Mid(buf, 12, 11))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.YkKb(k) = Val(Mid(buf, 1, 11))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.Std_j(k) = Val(Mid(buf, 1, 11))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.Std_h(k) = Val(Mid(buf, 1, 11))
                    ' Only files above 17003 carry this per-element line; older ones took sw_C_Kei
                    ' from the shared line before the loop.
                    If Include.DATA_VER > 17003 Then
                        buf = objFileStream.ReadLine
                        Include.Eltenia.Hky.sw_C_Kei(k) = Val(Mid(buf, 1, 11))
                    End If
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.W_C(k) = Val(Mid(buf, 1, 11))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.Atsu_S(k) = Val(Mid(buf, 1, 11))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.Kzi(k) = Val(Mid(buf, 1, 11))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.Yst_nd(k) = Val(Mid(buf, 1, 11))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Hky.YstTgn(k) = Val(Mid(buf, 1, 11))
                    ' kou is zeroed for each element rather than read from the file.
                    Include.Eltenia.kus.kou(k) = 0      '暫定
                Next k

                ' Files above 17003 hold 7 lines for each of i = 0 and 1, so 14 per element. Older
                ' files hold one 14-line set that is loaded into element 0 and then copied to
                ' elements 0 to k_n - 1.
                If Include.DATA_VER > 17003 Then
                    For k = 0 To Include.Eltenia.kjk.k_n - 1
                        For i = 0 To 1
                            buf = objFileStream.ReadLine
                            Include.Eltenia.Hky.TKDan(k, i) = Val(Mid(buf, 1, 11))
                            buf = objFileStream.ReadLine
                            Include.Eltenia.Hky.TKHon(k, i) = Val(Mid(buf, 1, 11))
                            buf = objFileStream.ReadLine
                            Include.Eltenia.Hky.Tb_Up(k, i) = Val(Mid(buf, 1, 11))
                            buf = objFileStream.ReadLine
                            Include.Eltenia.Hky.Tb_Dw(k, i) = Val(Mid(buf, 1, 11))
                            buf = objFileStream.ReadLine
                            Include.Eltenia.Hky.Slt_N(k, i) = Val(Mid(buf, 1, 11))
                            buf = objFileStream.ReadLine
                            Include.Eltenia.Hky.Slt_L(k, i) = Val(Mid(buf, 1, 11))
                            buf = objFileStream.ReadLine
                            Include.Eltenia.Hky.Slt_B(k, i) = Val(Mid(buf, 1, 11))
                        Next
                    Next
                Else
                    For i = 0 To 1
                        buf = objFileStream.ReadLine
                        Include.Eltenia.Hky.TKDan(0, i) = Val(Mid(buf, 1, 11))
                        buf = objFileStream.ReadLine
                        Include.Eltenia.Hky.TKHon(0, i) = Val(Mid(buf, 1, 11))
                        buf = objFileStream.ReadLine
                        Include.Eltenia.Hky.Tb_Up(0, i) = Val(Mid(buf, 1, 11))
                        buf = objFileStream.ReadLine
                        Include.Eltenia.Hky.Tb_Dw(0, i) = Val(Mid(buf, 1, 11))
                        buf = objFileStream.ReadLine
                        Include.Eltenia.Hky.Slt_N(0, i) = Val(Mid(buf, 1, 11))
                        buf = objFileStream.ReadLine
                        Include.Eltenia.Hky.Slt_L(0, i) = Val(Mid(buf, 1, 11))
                        buf = objFileStream.ReadLine
                        Include.Eltenia.Hky.Slt_B(0, i) = Val(Mid(buf, 1, 11))
                    Next
                    ' The copy starts at k = 0, so element 0 is copied onto itself. With k_n of 0
                    ' nothing is copied, but element 0 still holds the values just read.
                    For k = 0 To Include.Eltenia.kjk.k_n - 1
                        For i = 0 To 1
                            Include.Eltenia.Hky.TKDan(k, i) = Include.Eltenia.Hky.TKDan(0, i)
                            Include.Eltenia.Hky.TKHon(k, i) = Include.Eltenia.Hky.TKHon(0, i)
                            Include.Eltenia.Hky.Tb_Up(k, i) = Include.Eltenia.Hky.Tb_Up(0, i)
                            Include.Eltenia.Hky.Tb_Dw(k, i) = Include.Eltenia.Hky.Tb_Dw(0, i)
                            Include.Eltenia.Hky.Slt_N(k, i) = Include.Eltenia.Hky.Slt_N(0, i)
                            Include.Eltenia.Hky.Slt_L(k, i) = Include.Eltenia.Hky.Slt_L(0, i)
                            Include.Eltenia.Hky.Slt_B(k, i) = Include.Eltenia.Hky.Slt_B(0, i)
                        Next
                    Next
                End If
                ' Tau is reset to 0 on every load instead of being read.
                Include.Eltenia.kus.Tau = 0.0#
                'broken e
                buf = objFileStream.ReadLine
                ' A heading line is skipped before dsw, and another before the line with nk_sw and
                ' nk_tp.
                buf = objFileStream.ReadLine
                Include.Eltenia.kuk.dsw = Val(Mid(buf, 1, 8))
                buf = objFileStream.ReadLine
                buf = objFileStream.ReadLine
                Include.Eltenia.cal.nk_sw = Val(Mid(buf, 1, 8))           ' 控工計算方法SW
                Include.Eltenia.kuk.nk_tp = Val(Mid(buf, 9, 8))           ' 控工タイプ
                ' nk_tp_29 is read only from files above 16101; for older files it is not assigned
                ' here.
                If Include.DATA_VER > 16101 Then
                    Include.Eltenia.kuk.nk_tp_29 = Val(Mid(buf, 17, 8))   ' 控工結合方法(0:敷き砂,1:コンクリートブロック)
                End If
                buf = objFileStream.ReadLine
                Include.Eltenia.cal.syumn_sw = Val(Mid(buf, 1, 8))
                ' A heading is skipped, then kuijsw(0) and kuijsw(1) are loaded from the next
                ' line.
                buf = objFileStream.ReadLine
                buf = objFileStream.ReadLine
                Include.Eltenia.cal.kuijsw(0) = Val(Mid(buf, 1, 8))   ' 控工タイロッド中詰地盤の抗力係数
                Include.Eltenia.cal.kuijsw(1) = Val(Mid(buf, 9, 8))   ' 控工アンカー中詰地盤の抗力係数
                ' Each element takes six lines, three heading-and-value pairs, or eight when
                ' DATA_VER is above 16103. The heading of each pair is read and dropped.
                For k = 0 To Include.Eltenia.kjk.k_n - 1
                    buf = objFileStream.ReadLine
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kuk.u_n1(k) = Val(Mid(buf, 1, 8))   ' 控工幅員(海側)
                    Include.Eltenia.kuk.u_n2(k) = Val(Mid(buf, 9, 8))   ' 控工幅員(陸側)
                    Include.Eltenia.kuk.u_a1(k) = Val(Mid(buf, 17, 8))   ' 控工中詰砂の内部摩擦角
                    ' A zero u_a1 becomes 1.0, and ng_it below gets the same default.
                    If Include.Eltenia.kuk.u_a1(k) = 0.0# Then
                        Include.Eltenia.kuk.u_a1(k) = 1.0#
                    End If
                    buf = objFileStream.ReadLine
                    buf = objFileStream.ReadLine
                    ' nk_kr through nk_qu share one line of five 8-character fields.
                    Include.Eltenia.kuk.nk_kr(k) = Val(Mid(buf, 1, 8))   ' 控工結合構造
                    Include.Eltenia.kuk.nk_kn(k) = Val(Mid(buf, 9, 8))   ' 控工幅員(海側)
                    Include.Eltenia.kuk.nk_n1(k) = Val(Mid(buf, 17, 8))   ' 控工幅員(陸側)
                    Include.Eltenia.kuk.nk_n2(k) = Val(Mid(buf, 25, 8))   ' Ｒｂ控工幅員(陸側)
                    Include.Eltenia.kuk.nk_qu(k) = Val(Mid(buf, 33, 8))   ' Ｒｂ控工幅員(陸側)
                    buf = objFileStream.ReadLine
                    buf = objFileStream.ReadLine
                    Include.Eltenia.kuk.ng_it(k) = Val(Mid(buf, 1, 8))   ' 控工材料
                    Include.Eltenia.kuk.ng_nn(k) = Val(Mid(buf, 9, 8))   ' 控工材料
                    If Include.Eltenia.kuk.ng_it(k) = 0.0# Then
                        Include.Eltenia.kuk.ng_it(k) = 1.0#
                    End If
                    If Include.DATA_VER > 16103 Then
                        buf = objFileStream.ReadLine
                        buf = objFileStream.ReadLine
                        Include.Eltenia.kuk.nk_kn_29(k) = Val(Mid(buf, 1, 8))   ' 実施工(1,ブロック長L(m)　2,ブロック長B(m)
                    End If
                Next
                ' After a skipped heading, one line holds eleven 10-character fields up to column
                ' 110. sw_Nmm and K_teigen come last and read 0 from a shorter line.
                buf = objFileStream.ReadLine
                buf = objFileStream.ReadLine
                Include.Eltenia.Dos.Dalph(0) = Val(Mid(buf, 1, 10))
                Include.Eltenia.Dos.Dalph(1) = Val(Mid(buf, 11, 10))
                Include.Eltenia.Dos.cs_sw(0) = Val(Mid(buf, 21, 10))
                Include.Eltenia.Dos.cs_sw(1) = Val(Mid(buf, 31, 10))
                Include.Eltenia.Dos.Kcs = Val(Mid(buf, 41, 10))
                Include.Eltenia.Dos.N_a = Val(Mid(buf, 51, 10))
                Include.Eltenia.Dos.N_z = Val(Mid(buf, 61, 10))
                Include.Eltenia.Dos.Nas = Val(Mid(buf, 71, 10))
                Include.Eltenia.Dos.Nzs = Val(Mid(buf, 81, 10))
                Include.Eltenia.Dos.sw_Nmm = Val(Mid(buf, 91, 10))        'Ver.2.15    2002 ﾔﾘｶﾞｲsw
                Include.Eltenia.Dos.K_teigen = Val(Mid(buf, 101, 10))      'Ver3.0
                ' Each element has an ns line, a cokjn line, a skipped line, then ns layer rows.
                For k = 0 To Include.Eltenia.kjk.k_n - 1
                    buf = objFileStream.ReadLine   '  PJN==>JIB
                    Include.Eltenia.jib(k).ns = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.jib(k).cokjn = Val(Mid(buf, 1, 8))
                    buf = objFileStream.ReadLine
                    For i = 0 To Include.Eltenia.jib(k).ns - 1
                        buf = objFileStream.ReadLine
                        ' From 13001 on, hh, c0 and kk are 10 wide and the row runs hh 1–10, c0
                        ' 11–20, kk 21–30, fsw 31–34, Ksw 35–38, nn 39–46, value 47–62. Older rows
                        ' use 8-wide fields and put the value at 41–56.
                        If Include.DATA_VER >= 13001 Then
                            Include.Eltenia.jib(k).hh(i) = Val(Mid(buf, 1, 10))
                            Include.Eltenia.jib(k).c0(i) = Val(Mid(buf, 11, 10))
                            Include.Eltenia.jib(k).kk(i) = Val(Mid(buf, 21, 10))
                            Include.Eltenia.jib(k).fsw(i) = Val(Mid(buf, 31, 4))
                            Include.Eltenia.jib(k).Ksw(i) = Val(Mid(buf, 35, 4))
                            Include.Eltenia.jib(k).nn(i) = Val(Mid(buf, 39, 8))  'Ver2.02.02-66
                            ' The trailing 16-character value is stored by Ksw: 1 puts it in kh
                            ' and 5 in ee, zeroing the other. Any other Ksw zeroes both; for
                            ' example, Ksw = 3 ignores the column.
                            If Include.Eltenia.jib(k).Ksw(i) = 1 Then
                                Include.Eltenia.jib(k).kh(i) = Val(Mid(buf, 47, 16))
                                Include.Eltenia.jib(k).ee(i) = 0.0#
                            ElseIf Include.Eltenia.jib(k).Ksw(i) = 5 Then
                                Include.Eltenia.jib(k).kh(i) = 0.0#
                                Include.Eltenia.jib(k).ee(i) = Val(Mid(buf, 47, 16))
                            Else
                                Include.Eltenia.jib(k).kh(i) = 0.0#
                                Include.Eltenia.jib(k).ee(i) = 0.0#
                            End If
                        Else
                            Include.Eltenia.jib(k).hh(i) = Val(Mid(buf, 1, 8))
                            Include.Eltenia.jib(k).c0(i) = Val(Mid(buf, 9, 8))
                            Include.Eltenia.jib(k).kk(i) = Val(Mid(buf, 17, 8))
                            Include.Eltenia.jib(k).fsw(i) = Val(Mid(buf, 25, 4))
                            Include.Eltenia.jib(k).Ksw(i) = Val(Mid(buf, 29, 4))
                            Include.Eltenia.jib(k).nn(i) = Val(Mid(buf, 33, 8))  'Ver2.02.02-66

                            If Include.Eltenia.jib(k).Ksw(i) = 1 Then
                                Include.Eltenia.jib(k).kh(i) = Val(Mid(buf, 41, 16))
                                Include.Eltenia.jib(k).ee(i) = 0.0#
                            ElseIf Include.Eltenia.jib(k).Ksw(i) = 5 Then
                                Include.Eltenia.jib(k).kh(i) = 0.0#
                                Include.Eltenia.jib(k).ee(i) = Val(Mid(buf, 41, 16))
                            Else
                                Include.Eltenia.jib(k).kh(i) = 0.0#
                                Include.Eltenia.jib(k).ee(i) = 0.0#
                            End If

                        End If
                    Next i
                Next k

                'fix
                buf = objFileStream.ReadLine
                Include.Eltenia.kjk.Fix_Pin_Sw = Val(Mid(buf, 1, 8))    'Ver.3.0
                '鋼管杭表示図　単体/複数表示　変更 2004/05/14
                buf = objFileStream.ReadLine
                Include.Eltenia.kjk.Cw_jiku_Sw = Val(Mid(buf, 1, 8))
                Include.Eltenia.kjk.Kui_jiku_Sw = Val(Mid(buf, 9, 8))
                ' From 15000 on this line holds only Ga_s, Gb_s and Gc_s. Older files put two IBuf
                ' values first and a third at column 41, and those three fill ram0 to ram2 for
                ' indexes 0 to 3 in place of the lines that only newer files carry.
                If Include.DATA_VER >= 15000 Then
                    buf = objFileStream.ReadLine
                    Include.Eltenia.Azk.Ga_s = Val(Mid(buf, 1, 8))
                    Include.Eltenia.Azk.Gb_s = Val(Mid(buf, 9, 8))
                    Include.Eltenia.Azk.Gc_s = Val(Mid(buf, 17, 8))
                Else
                    buf = objFileStream.ReadLine
                    IBuf(1) = Val(Mid(buf, 1, 8))
                    IBuf(2) = Val(Mid(buf, 9, 8))
                    Include.Eltenia.Azk.Ga_s = Val(Mid(buf, 17, 8))
                    Include.Eltenia.Azk.Gb_s = Val(Mid(buf, 25, 8))
                    Include.Eltenia.Azk.Gc_s = Val(Mid(buf, 33, 8))
                    IBuf(0) = Val(Mid(buf, 41, 8))
                    ' A zero or negative IBuf(0) becomes 1.0 before it is copied into ram0.
                    If IBuf(0) <= 0.0# Then IBuf(0) = 1.0#
                    For i = 0 To 3
                        Include.Eltenia.njk.ram0(i) = IBuf(0)
                        Include.Eltenia.njk.ram1(i) = IBuf(1)
                        Include.Eltenia.njk.ram2(i) = IBuf(2)
                    Next
                End If
                ' Factors that are zero or negative fall back to 1.0, 1.3 and 1.0, whichever
                ' layout supplied them.
                If Include.Eltenia.Azk.Ga_s <= 0.0# Then Include.Eltenia.Azk.Ga_s = 1.0#
                If Include.Eltenia.Azk.Gb_s <= 0.0# Then Include.Eltenia.Azk.Gb_s = 1.3#
                If Include.Eltenia.Azk.Gc_s <= 0.0# Then Include.Eltenia.Azk.Gc_s = 1.0#
                buf = objFileStream.ReadLine
                ' Gmc, Gms and then seven two-index tables follow, one line each. The tables fill
                ' only (0,0), (0,1), (1,0) and (2,0) from four 8-character columns.
                Include.Eltenia.Azk.Gmc(0) = Val(Mid(buf, 1, 8))
                Include.Eltenia.Azk.Gmc(1) = Val(Mid(buf, 9, 8))
                Include.Eltenia.Azk.Gmc(2) = Val(Mid(buf, 17, 8))
                buf = objFileStream.ReadLine
                Include.Eltenia.Azk.Gms(0) = Val(Mid(buf, 1, 8))
                Include.Eltenia.Azk.Gms(1) = Val(Mid(buf, 9, 8))
                Include.Eltenia.Azk.Gms(2) = Val(Mid(buf, 17, 8))
                buf = objFileStream.ReadLine
                Include.Eltenia.Azk.Gfa(0, 0) = Val(Mid(buf, 1, 8))
                Include.Eltenia.Azk.Gfa(0, 1) = Val(Mid(buf, 9, 8))
                Include.Eltenia.Azk.Gfa(1, 0) = Val(Mid(buf, 17, 8))
                Include.Eltenia.Azk.Gfa(2, 0) = Val(Mid(buf, 25, 8))
                buf = objFileStream.ReadLine
                Include.Eltenia.Azk.Gfb(0, 0) = Val(Mid(buf, 1, 8))
                Include.Eltenia.Azk.Gfb(0, 1) = Val(Mid(buf, 9, 8))
                Include.Eltenia.Azk.Gfb(1, 0) = Val(Mid(buf, 17, 8))
                Include.Eltenia.Azk.Gfb(2, 0) = Val(Mid(buf, 25, 8))
                buf = objFileStream.ReadLine
                Include.Eltenia.Azk.Gfc(0, 0) = Val(Mid(buf, 1, 8))
                Include.Eltenia.Azk.Gfc(0, 1) = Val(Mid(buf, 9, 8))
                Include.Eltenia.Azk.Gfc(1, 0) = Val(Mid(buf, 17, 8))
                Include.Eltenia.Azk.Gfc(2, 0) = Val(Mid(buf, 25, 8))
                buf = objFileStream.ReadLine
                Include.Eltenia.Azk.Gfd(0, 0) = Val(Mid(buf, 1, 8))
                Include.Eltenia.Azk.Gfd(0, 1) = Val(Mid(buf, 9, 8))
                Include.Eltenia.Azk.Gfd(1, 0) = Val(Mid(buf, 17, 8))
                Include.Eltenia.Azk.Gfd(2, 0) = Val(Mid(buf, 25, 8))
                buf = objFileStream.ReadLine
                Include.Eltenia.Azk.Gfe(0, 0) = Val(Mid(buf, 1, 8))
                Include.Eltenia.Azk.Gfe(0, 1) = Val(Mid(buf, 9, 8))
                Include.Eltenia.Azk.Gfe(1, 0) = Val(Mid(buf, 17, 8))
                Include.Eltenia.Azk.Gfe(2, 0) = Val(Mid(buf, 25, 8))
                buf = objFileStream.ReadLine
                Include.Eltenia.Azk.Gba(0, 0) = Val(Mid(buf, 1, 8))    ' ADD 2012/08/26
                Include.Eltenia.Azk.Gba(0, 1) = Val(Mid(buf, 9, 8))    ' ADD 2012/08/26
                Include.Eltenia.Azk.Gba(1, 0) = Val(Mid(buf, 17, 8))    ' ADD 2012/08/26
                Include.Eltenia.Azk.Gba(2, 0) = Val(Mid(buf, 25, 8))    ' ADD 2012/08/26
                buf = objFileStream.ReadLine
                Include.Eltenia.Azk.Gbb(0, 0) = Val(Mid(buf, 1, 8))    ' ADD 2012/10/17
                Include.Eltenia.Azk.Gbb(0, 1) = Val(Mid(buf, 9, 8))    ' ADD 2012/10/17
                Include.Eltenia.Azk.Gbb(1, 0) = Val(Mid(buf, 17, 8))    ' ADD 2012/10/17
                Include.Eltenia.Azk.Gbb(2, 0) = Val(Mid(buf, 25, 8))    ' ADD 2012/10/17
                buf = objFileStream.ReadLine    ' ADD 2013/04/17
                Include.Eltenia.Azk.Gia(0, 0) = Val(Mid(buf, 1, 8))    ' ADD 2013/04/17
                Include.Eltenia.Azk.Gia(0, 1) = Val(Mid(buf, 9, 8))    ' ADD 2013/04/17
                Include.Eltenia.Azk.Gia(1, 0) = Val(Mid(buf, 17, 8))    ' ADD 2013/04/17
                Include.Eltenia.Azk.Gia(2, 0) = Val(Mid(buf, 25, 8))    ' ADD 2013/04/17
                ' Four lines fill cal.Ksw and Kgb for k = 0 to 3. The third column is read only on
                ' the k = 1 line, for Masi_jiku_sw, and the k = 2 line, for Masi_Mom_sw.
                For k = 0 To 3    '最大数のmove
                    buf = objFileStream.ReadLine
                    Include.Eltenia.cal.Ksw(k) = Val(Mid(buf, 1, 8))
                    Include.Eltenia.cal.Kgb(k) = Val(Mid(buf, 9, 8))
                    If k = 1 Then Include.Eltenia.cal.Masi_jiku_sw = Val(Mid(buf, 17, 8))
                    If k = 2 Then Include.Eltenia.cal.Masi_Mom_sw = Val(Mid(buf, 17, 8))
                Next
                'innadd
                buf = objFileStream.ReadLine

                Include.Eltenia.kjk.fyk = Val(Mid(buf, 1, 8))
                Include.Eltenia.kjk.fuk = Val(Mid(buf, 9, 8))
                buf = objFileStream.ReadLine
                '１−１
                Include.Eltenia.GNm.Wl = Val(Mid(buf, 1, 8))
                ' Files before 15000 have one more line here. Its three values are held in IBuf
                ' for the GNm and GNs loops below, and IBuf(0) again becomes 1.0 when it is not
                ' positive.
                If Include.DATA_VER < 15000 Then
                    buf = objFileStream.ReadLine
                    '１−２
                    IBuf(1) = Val(Mid(buf, 1, 8))
                    IBuf(2) = Val(Mid(buf, 9, 8))
                    IBuf(0) = Val(Mid(buf, 17, 8))
                    If IBuf(0) <= 0.0# Then IBuf(0) = 1.0#        'ZeroDivide 対応  2010/06/16
                End If

                'ケーソン式仮設工

                buf = objFileStream.ReadLine
                '１−３
                Include.Eltenia.GNm.np = Val(Mid(buf, 1, 8))
                ' Each of the GNm.np rows mixes 8-, 4-, 10- and 16-character fields up to column
                ' 74. From 15000 on, the ram values follow at columns 75 to 98; older rows take
                ' them from IBuf.
                For i = 0 To Include.Eltenia.GNm.np - 1
                    buf = objFileStream.ReadLine
                    '１-２
                    Include.Eltenia.GNm.hd(i) = Val(Mid(buf, 1, 8))
                    Include.Eltenia.GNm.hy(i) = Val(Mid(buf, 9, 8))
                    Include.Eltenia.GNm.sw4(i) = Val(Mid(buf, 17, 4))
                    Include.Eltenia.GNm.sw1(i) = Val(Mid(buf, 21, 4))
                    Include.Eltenia.GNm.tt(i) = Val(Mid(buf, 25, 8))
                    Include.Eltenia.GNm.ll(i) = Val(Mid(buf, 33, 8))
                    Include.Eltenia.GNm.bt(i) = Val(Mid(buf, 41, 8))
                    Include.Eltenia.GNm.hb(i) = Val(Mid(buf, 49, 10))
                    Include.Eltenia.GNm.ni(i) = Val(Mid(buf, 59, 16))
                    ' （２０１５／０１／２９　追加）
                    If Include.DATA_VER >= 15000 Then
                        Include.Eltenia.GNm.ram0(i) = Val(Mid(buf, 75, 8))
                        Include.Eltenia.GNm.ram1(i) = Val(Mid(buf, 83, 8))
                        Include.Eltenia.GNm.ram2(i) = Val(Mid(buf, 91, 8))
                    Else
                        Include.Eltenia.GNm.ram0(i) = IBuf(0)
                        Include.Eltenia.GNm.ram1(i) = IBuf(1)
                        Include.Eltenia.GNm.ram2(i) = IBuf(2)
                    End If
                Next
                ' GNs always has four rows, laid out like the GNm rows up to column 58. R0 to R2
                ' come from columns 59 to 82 from 15000 on, or from IBuf in older files.
                For i = 0 To 3    '合式消波式
                    buf = objFileStream.ReadLine
                    Include.Eltenia.GNs.hd(i) = Val(Mid(buf, 1, 8))
                    Include.Eltenia.GNs.hy(i) = Val(Mid(buf, 9, 8))
                    Include.Eltenia.GNs.sw4(i) = Val(Mid(buf, 17, 4))
                    Include.Eltenia.GNs.sw1(i) = Val(Mid(buf, 21, 4))
                    Include.Eltenia.GNs.tt(i) = Val(Mid(buf, 25, 8))
                    Include.Eltenia.GNs.ll(i) = Val(Mid(buf, 33, 8))
                    Include.Eltenia.GNs.bt(i) = Val(Mid(buf, 41, 8))
                    Include.Eltenia.GNs.hb(i) = Val(Mid(buf, 49, 10))
                    If Include.DATA_VER >= 15000 Then
                        Include.Eltenia.GNs.R0(i) = Val(Mid(buf, 59, 8))
                        Include.Eltenia.GNs.R1(i) = Val(Mid(buf, 67, 8))
                        Include.Eltenia.GNs.R2(i) = Val(Mid(buf, 75, 8))
                    Else
                        Include.Eltenia.GNs.R0(i) = IBuf(0)
                        Include.Eltenia.GNs.R1(i) = IBuf(1)
                        Include.Eltenia.GNs.R2(i) = IBuf(2)
                    End If
                Next
                '---------------------------------------------------------------------------
                ' ９〜１１行目削除
                '---------------------------------------------------------------------------
                buf = objFileStream.ReadLine
                Include.Eltenia.Dos.qu_Bunbo = Val(Mid(buf, 1, 8))    ' 分母



                ' Two heading-and-value pairs follow: sw5 first, then the line of eg, sg and hg
                ' switches.
                buf = objFileStream.ReadLine
                buf = objFileStream.ReadLine
                Include.Eltenia.GNs.sw5 = Val(Mid(buf, 1, 10))
                buf = objFileStream.ReadLine
                buf = objFileStream.ReadLine
                Include.Eltenia.GNs.sw_eg(0) = Val(Mid(buf, 1, 10))
                Include.Eltenia.GNs.sw_eg(1) = Val(Mid(buf, 11, 10))
                Include.Eltenia.GNs.sw_sg(0) = Val(Mid(buf, 21, 10))
                Include.Eltenia.GNs.sw_sg(1) = Val(Mid(buf, 31, 10))
                ' sw_sg(2) has no column and is set to 1; because that is above 0, the default
                ' below leaves it at 1.
                Include.Eltenia.GNs.sw_sg(2) = 1
                Include.Eltenia.GNs.sw_hg(0) = Val(Mid(buf, 41, 10))
                Include.Eltenia.GNs.sw_hg(1) = Val(Mid(buf, 51, 10))
                Include.Eltenia.GNs.sw_hg(2) = Val(Mid(buf, 61, 10))
                ' 1999/7/15 追加ここから
                For i = 0 To 1
                    ' Any zero or negative switch becomes 2. For example, a missing sw_hg(2)
                    ' column reads 0 and ends as 2.
                    If Include.Eltenia.GNs.sw_eg(i) <= 0 Then Include.Eltenia.GNs.sw_eg(i) = 2
                Next
                For i = 0 To 2
                    If Include.Eltenia.GNs.sw_sg(i) <= 0 Then Include.Eltenia.GNs.sw_sg(i) = 2
                    If Include.Eltenia.GNs.sw_hg(i) <= 0 Then Include.Eltenia.GNs.sw_hg(i) = 2
                Next
                ' 1999/7/15 Add
                buf = objFileStream.ReadLine
                Include.Eltenia.GNs.EpF = Val(Mid(buf, 1, 11))
                Include.Eltenia.GNs.Wlim = Val(Mid(buf, 12, 11))
                Include.Eltenia.GNs.TKsg = Val(Mid(buf, 23, 11))
                Include.Eltenia.GNs.mdK2 = Val(Mid(buf, 34, 11))
                Include.Eltenia.GNs.W_C = Val(Mid(buf, 45, 11))
                buf = objFileStream.ReadLine
                Include.Eltenia.GNs.Ganmacb = Val(Mid(buf, 1, 8))
                Include.Eltenia.GNs.Betae = Val(Mid(buf, 9, 8))
                Include.Eltenia.GNs.Ganmae = Val(Mid(buf, 17, 8))
                Include.Eltenia.GNs.Cb_C = Val(Mid(buf, 25, 8))
                Include.Eltenia.GNs.Cbr_Ck = Val(Mid(buf, 33, 8))
                buf = objFileStream.ReadLine
                ' Four lines, one switch each, in the order SW_CAL, SW_DDCAL, SW_Ckval, SW_DKCAL.
                Include.Eltenia.GNs.SW_CAL = Val(Mid(buf, 1, 8))
                buf = objFileStream.ReadLine
                Include.Eltenia.GNs.SW_DDCAL = Val(Mid(buf, 1, 8))
                buf = objFileStream.ReadLine
                Include.Eltenia.GNs.SW_Ckval = Val(Mid(buf, 1, 8))
                buf = objFileStream.ReadLine
                Include.Eltenia.GNs.SW_DKCAL = Val(Mid(buf, 1, 8))
                buf = objFileStream.ReadLine
                Include.Eltenia.GNs.Ganmacl = Val(Mid(buf, 1, 10))
                Include.Eltenia.GNs.Ganmasp = Val(Mid(buf, 11, 10))
                buf = objFileStream.ReadLine
                Include.Eltenia.GNs.Clim = Val(Mid(buf, 1, 10))
                Include.Eltenia.GNs.C0 = Val(Mid(buf, 11, 10))
                Include.Eltenia.GNs.Dk = Val(Mid(buf, 21, 10))
                Include.Eltenia.GNs.D0 = Val(Mid(buf, 31, 10))
                Include.Eltenia.GNs.Kk_a = Val(Mid(buf, 41, 10))

                'KSK
                buf = objFileStream.ReadLine
                ' After a skipped line, n_wv is read and Set_Hko_WPow(0) is called before the
                ' loop. The loop indexes gpw by Cmb_wv(k), so the first index of gpw comes from
                ' Cmb_wv rather than from k directly.
                buf = objFileStream.ReadLine
                '波向数
                Include.n_wv = Val(Mid(buf, 1, 10))
                Set_Hko_WPow(0)
                For k = 0 To Include.n_wv - 1
                    For i = 0 To Include.Eltenia.kjk.k_n - 1
                        buf = objFileStream.ReadLine
                        ' For each direction and element, a count line precedes that many rows of
                        ' four 10-character fields; a count of 0 reads no rows.
                        Include.Eltenia.gpw(Include.Cmb_wv(k), i).Kju.ns = Val(Mid(buf, 1, 10))
                        For j = 0 To Include.Eltenia.gpw(Include.Cmb_wv(k), i).Kju.ns - 1
                            buf = objFileStream.ReadLine
                            Include.Eltenia.gpw(Include.Cmb_wv(k), i).Kju.ci(j) = Val(Mid(buf, 1, 10))
                            Include.Eltenia.gpw(Include.Cmb_wv(k), i).Kju.Qi(j) = Val(Mid(buf, 11, 10))
                            Include.Eltenia.gpw(Include.Cmb_wv(k), i).Kju.cj(j) = Val(Mid(buf, 21, 10))
                            Include.Eltenia.gpw(Include.Cmb_wv(k), i).Kju.Qj(j) = Val(Mid(buf, 31, 10))
                        Next
                    Next
                Next
                'end ksk
                buf = objFileStream.ReadLine
                ' Nine three-line groups follow, one value per line, for GR, GS and mG of KOK, KSO
                ' and KSH, then two lines each for KFS: 33 lines in all.
                For i = 0 To 2
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KOK.GR(i) = Val(Mid(buf, 1, 10))
                Next
                For i = 0 To 2
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KOK.GS(i) = Val(Mid(buf, 1, 10))
                Next
                For i = 0 To 2
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KOK.mG(i) = Val(Mid(buf, 1, 10))
                Next
                For i = 0 To 2
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KSO.GR(i) = Val(Mid(buf, 1, 10))
                Next
                For i = 0 To 2
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KSO.GS(i) = Val(Mid(buf, 1, 10))
                Next
                For i = 0 To 2
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KSO.mG(i) = Val(Mid(buf, 1, 10))
                Next
                For i = 0 To 2
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KSH.GR(i) = Val(Mid(buf, 1, 10))
                Next
                For i = 0 To 2
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KSH.GS(i) = Val(Mid(buf, 1, 10))
                Next
                For i = 0 To 2
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KSH.mG(i) = Val(Mid(buf, 1, 10))
                Next
                For i = 0 To 1
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KFS.GR(i) = Val(Mid(buf, 1, 10))
                Next
                For i = 0 To 1
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KFS.GS(i) = Val(Mid(buf, 1, 10))
                Next
                For i = 0 To 1
                    buf = objFileStream.ReadLine
                    Include.Eltenia.BKS.KFS.mG(i) = Val(Mid(buf, 1, 10))
                Next
                'betukeiDATA
                buf = objFileStream.ReadLine
                ' After a skipped heading, Cal_Sp and Cal_Fp decide whether the spectrum block and
                ' the record block are present further down.
                buf = objFileStream.ReadLine
                'Add Ver3.0
                Include.Eltenia.blg.Cal_Sp = Val(Mid(buf, 1, 11))        '2005/03/11
                Include.Eltenia.blg.Cal_Fp = Val(Mid(buf, 12, 11))
                Include.Eltenia.blg.sw_cju = Val(Mid(buf, 23, 11))       ' APPEND 2013/04/19
                buf = objFileStream.ReadLine
                Include.Eltenia.blg.Gensui = Val(Mid(buf, 1, 11))    'Ver2.14
                buf = objFileStream.ReadLine
                Include.Eltenia.blg.Time_I = Val(Mid(buf, 1, 11))    'Ver2.14
                buf = objFileStream.ReadLine
                Include.Eltenia.blg.max_Ag = Val(Mid(buf, 1, 11))    'Ver2.14
                ' A zero or negative Gensui becomes 0.2, and Time_I becomes 0.01.
                If Include.Eltenia.blg.Gensui <= 0.0# Then Include.Eltenia.blg.Gensui = 0.2
                If Include.Eltenia.blg.Time_I <= 0.0# Then Include.Eltenia.blg.Time_I = 0.01
                ' The spectrum block is read only when Cal_Sp is nonzero: a count line, then np
                ' rows of time and value. With Cal_Sp = 0 the file holds no such lines.
                If Include.Eltenia.blg.Cal_Sp <> 0 Then
                    buf = objFileStream.ReadLine        'Add Ver3.0
                    Include.Eltenia.spc.np = Val(Mid(buf, 1, 11))        '2005/03/11
                    For i = 0 To Include.Eltenia.spc.np - 1
                        buf = objFileStream.ReadLine     'Add Ver3.0
                        Include.Eltenia.spc.Tim(i) = Val(Mid(buf, 1, 11))       '2005/03/11
                        Include.Eltenia.spc.Gal(i) = Val(Mid(buf, 12, 11))
                    Next
                End If
                If Include.Eltenia.blg.Cal_Fp <> 0 Then
                    ' Files above 13003 store the record count. Older ones have exactly 2 records,
                    ' each two lines long.
                    If Include.DATA_VER > 13003 Then
                        buf = objFileStream.ReadLine        'Add Ver3.0
                        Include.Eltenia.blg.np = Val(Mid(buf, 1, 11))
                    Else
                        Include.Eltenia.blg.np = 2
                    End If
                    For i = 0 To Include.Eltenia.blg.np - 1
                        buf = objFileStream.ReadLine
                        ' The record lines use 15-character fields: two on the first line, three
                        ' plus a name on the second.
                        Include.Eltenia.blg.DrtH(i) = Val(Mid(buf, 1, 15))
                        Include.Eltenia.blg.jsnH(i) = Val(Mid(buf, 16, 15))
                        buf = objFileStream.ReadLine
                        Include.Eltenia.blg.mdKr(i) = Val(Mid(buf, 1, 15))
                        Include.Eltenia.blg.mdWr(i) = Val(Mid(buf, 16, 15))
                        Include.Eltenia.blg.mdTs(i) = Val(Mid(buf, 31, 15))
                        ' The name is everything after column 45, trimmed; for example, a
                        ' 52-character line gives its last 7 characters. A line shorter than 45
                        ' characters gives Right a negative length, which throws and ends in the
                        ' Catch.
                        Include.Eltenia.blg.Njsn(i) = Trim(Right(buf, buf.Length - 45))
                        ' An empty name gets a default label: a single label when k_n is 1,
                        ' otherwise one label for the first record and another for every later
                        ' one.
                        If Include.Eltenia.blg.Njsn(i) = "" Then
                            If Include.Eltenia.kjk.k_n = 1 Then
                                Include.Eltenia.blg.Njsn(i) = "地震時"
                            Else
                                If i = 0 Then
                                    Include.Eltenia.blg.Njsn(i) = "地震時  港外側"
                                Else
                                    Include.Eltenia.blg.Njsn(i) = "地震時  港内側"
                                End If
                            End If
                        End If
                    Next
                    ' Three more single-value lines close the block: Cmb_Fpc, GalData and SndData.
                    buf = objFileStream.ReadLine
                    Include.Eltenia.blg.Cmb_Fpc = Val(Mid(buf, 1, 11))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.blg.GalData = Val(Mid(buf, 1, 11))
                    buf = objFileStream.ReadLine
                    Include.Eltenia.blg.SndData = Val(Mid(buf, 1, 11))
                End If
                '戻力ConS
                buf = objFileStream.ReadLine

                ' After a skipped heading, each element has a count line and that many
                ' single-value lines; this is the last data read from the file.
                For i = 0 To Include.Eltenia.kjk.k_n - 1
                    buf = objFileStream.ReadLine
                    Include.Eltenia.pD(i).np = Val(Mid(buf, 1, 8))
                    For j = 0 To Include.Eltenia.pD(i).np - 1
                        buf = objFileStream.ReadLine
                        Include.Eltenia.pD(i).Dp(j) = Val(Mid(buf, 1, 8))
                    Next
                Next

                ' Closing here releases the file before the helpers below run with the same path;
                ' End Using later disposes the already closed reader.
                objFileStream.Close()

                ' The ELTENIA_SW tests below come after Read_Prst_File, so they see ELTENIA_SW as that
                ' call leaves it. A 0 in slot 0, 1 or 3 clears the fields loaded above for that
                ' feature.
                Read_Prst_File(OpenFileName)
                ' These are the same fields the 60-character check resets, so a zero in this slot
                ' clears them even when the cwl line was long enough.
                If Include.ELTENIA_SW(0) = 0 Then    'add  2003/03/12
                    Include.Eltenia.cwl.Tr_sw = 0
                    Include.Eltenia.cwl.ly_cw = 0
                    Include.Eltenia.cwl.B_Ritsu = 0.0#
                    Include.Eltenia.cwl.Mr_Atsu = 0.0#
                    For i = 0 To 1
                        Include.Eltenia.cwl.yPit(i) = 0.0#
                        Include.Eltenia.cwl.yKab(i) = 0.0#
                    Next i
                    Include.Eltenia.cwl.Lyds = 0.0#
                End If
                ' Slot 1 clears the fields read from columns 57 to 88 of the cwl line.
                If Include.ELTENIA_SW(1) = 0 Then    'add  2003/03/12
                    Include.Eltenia.cwl.cl_kbr = 0
                    Include.Eltenia.cwl.sw_kbr = 0
                    Include.Eltenia.cwl.st_kbr(0) = 0
                    Include.Eltenia.cwl.st_kbr(1) = 0
                End If
                If Include.ELTENIA_SW(3) = 0 Then    'add  2010/10/01
                    Include.Eltenia.cal.sw_Jbk_G = 0
                End If
                ' Read_KOUYIT runs after the ELTENIA_SW resets and before the copy into CWs, so
                ' the copy reflects both.
                Read_KOUYIT(OpenFileName)
                ' sw_Kui_Spc is set after CWs.Copy. Moving it above that call changes the Eltenia
                ' state the call sees.
                Include.CWs.Copy(Include.Eltenia)
                ''447 追加
                If Include.ELTENIA_SW(7) = 0 Then                                               '2012/05/08 追加
                    ' ELTENIA_SW(7) = 0 gives 0 and any other value gives 1, so this switch comes
                    ' from the slot and not from the file.
                    Include.Eltenia.cal.sw_Kui_Spc = 0                                           'SW_Kui_Spc
                Else
                    Include.Eltenia.cal.sw_Kui_Spc = 1
                End If

                ' The title is frmMainName plus ELTENIA_FTitle without its last four characters. For
                ' example, a 10-character ELTENIA_FTitle contributes its first 6.
                frmMain.Text = Include.frmMainName & Left(Include.ELTENIA_FTitle, Len(Include.ELTENIA_FTitle) - 4)
            End Using

        Catch ex As Exception
            ' Any exception inside the Using lands here, is printed to the debug output and shown to
            ' the user. Fields assigned before the failure stay in the model, and the function
            ' returns 1.
            Debug.Print(ex.Message)
            ' The exception text is added after a fixed first line, and the user sees it before
            ' the caller gets 1.
            MsgBox("ファイルの読み込みに失敗しました。" & Chr(13) & ex.Message, MsgBoxStyle.Critical, "ファイルエラー")
            Ksign = 1
        End Try
        ' After the Catch this returns 1; after a completed Using block Ksign is still 0.
        Return Ksign
    End Function

#End Region

End Module
