' Saves the whole design held in the shared Eltenia structure as one Shift-JIS text file. Values
' go out section by section, each section opened by a "$" header line, and the position of each
' line is the only thing that identifies it. Switch values such as njk.swa, kjk.Kei_sw, blg.Cal_Sp
' and blg.Cal_Fp decide which optional rows appear, and counts such as k_n and np decide how many
' rows a loop writes. The .kyt4 and .prs companions are written while the data file is still open
' inside the Using block. CWs.Copy and the title and Dirty update run only after that block has
' closed without an exception.
Imports System.Text

Partial Module FILE_IO
    ''' <summary>
    ''' Writes the whole design to SaveFileName as one line-ordered text file, then writes the
    ''' companion .kyt4 and .prs files. With SW = 0 the companions go next to the data file, and the
    ''' current path, window title and FState.Dirty are updated. With any other SW value the
    ''' companions go into ELTENIA_PATH under the same base name, and path, title and Dirty are left as
    ''' they were.
    ''' </summary>
    Public Sub SaveFileAs(ByVal SaveFileName As String, ByVal SW As Integer)
        Dim k, i1, i2, j, n, m, i, x1, y1, z1, o As Integer
        Dim strBuf As String, StDir As String, StFname As String
        ' p starts at 0 and is passed to every F_WriteLine call in write order, together with the
        ' same writer, so each line this method produces goes through that one helper.
        Dim p As Integer = 0

        ' Any exception raised below ends the save at that point. The catch sets the local k and
        ' passes the exception on, so the companion files, CWs.Copy and the title and Dirty update
        ' are all skipped. The caller receives the exception when the save was not complete.
        Try
            '-----------------------------
            ' WSTファイル書き込み処理
            '-----------------------------
            Using sw2 As System.IO.StreamWriter = New System.IO.StreamWriter(SaveFileName, False, Encoding.GetEncoding("Shift-JIS"))   ' 2020.05.18

                'システムバージョン
                strBuf = SYS_VER_NUM : F_WriteLine(sw2, strBuf, p)
                '業務名称
                strBuf = "$業務名称" : F_WriteLine(sw2, strBuf, p)
                ' The project name is written as it is, with no StrTool.ValToStr formatting,
                ' directly after its "$" header line, so it takes exactly one line of the file.
                strBuf = Eltenia.kjk.gmn : F_WriteLine(sw2, strBuf, p)
                strBuf = "$設計条件" : F_WriteLine(sw2, strBuf, p)
                ' Five switch values are joined into a single line, each formatted with "0" and
                ' width argument 8, and a trailing label follows five spaces later. The label is
                ' part of the stored line, not a separate line.
                strBuf = StrTool.ValToStr(Eltenia.kjk.bsw, "0", 8) & StrTool.ValToStr(Eltenia.kjk.ssw, "0", 8) &
                    StrTool.ValToStr(Eltenia.kjk.Kei_sw, "0", 8) & StrTool.ValToStr(Eltenia.kjk.sw_Cwl, "0", 8) & StrTool.ValToStr(Eltenia.blg.Cal_sw, "0", 8) &
                    "     $構造形式・設計法・杭種類"
                F_WriteLine(sw2, strBuf, p)
                ' Only Chinka uses the "#0.000" pattern here. The pile count k_n, kjk.khat_sw and
                ' kjk.jrt_chang use "0". k_n is also the upper bound for every per-pile loop
                ' further down, so the number of pile blocks written later always equals this
                ' value.
                strBuf = StrTool.ValToStr(Eltenia.kjk.k_n, "0", 8) & StrTool.ValToStr(Eltenia.kjk.khat_sw, "0", 8) &
                    StrTool.ValToStr(Eltenia.kjk.Chinka, "#0.000", 8) & StrTool.ValToStr(Eltenia.kjk.jrt_chang, "0", 8) &
                    "     $杭本数・杭－波圧の作用・沈下量・チャンの方法による変位計算（自立鋼管）"
                F_WriteLine(sw2, strBuf, p)
                ' kij, swa and swb each get a line of their own with no label. swa is also read
                ' below to choose the wave-section header and to decide which optional wave rows
                ' are written.
                strBuf = StrTool.ValToStr(Eltenia.njk.kij, "0", 8)
                F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.njk.swa, "0", 8)
                F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.njk.swb, "0", 8)
                F_WriteLine(sw2, strBuf, p)
                ' Five more switches share one line and mix kjk and njk fields. The line has no
                ' label text, so its fields can only be told apart by their order.
                strBuf = StrTool.ValToStr(Eltenia.kjk.jkt, "0", 8) & StrTool.ValToStr(Eltenia.kjk.sw_Hky, "0", 8) &
                         StrTool.ValToStr(Eltenia.njk.yat, "0", 8) & StrTool.ValToStr(Eltenia.kjk.sw_kst_kyy, "0", 8) & StrTool.ValToStr(Eltenia.njk.sw_dosuiH, "0", 8)
                F_WriteLine(sw2, strBuf, p) '2020.08.18 追加

                strBuf = "$形状" : F_WriteLine(sw2, strBuf, p)
                ' lv(0) to lv(4) are written as five separate lines. lv(1) is needed again further
                ' down, where it is added to each superstructure y coordinate before that value is
                ' written.
                strBuf = StrTool.ValToStr(Eltenia.kjk.lv(0), "##0.000", 8) & "     $上部工天端" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.kjk.lv(1), "##0.000", 8) & "     $上部工下端" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.kjk.lv(2), "##0.000", 8) & "     $ｶｰﾃﾝ版下端" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.kjk.lv(3), "##0.000", 8) & "     $マウンド天端" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.kjk.lv(4), "##0.000", 8) & "     $地盤高" : F_WriteLine(sw2, strBuf, p)

                strBuf = "$潮位" : F_WriteLine(sw2, strBuf, p)
                ' The four tide levels wtl(0) to wtl(3) are written in the order shown, and each
                ' four-column wave row below follows that same order: column 0 is wtl(0)'s case,
                ' up to column 3 for wtl(3).
                strBuf = StrTool.ValToStr(Eltenia.kjk.wtl(0), "##0.000", 8) & "     $H.H.W.L" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.kjk.wtl(1), "##0.000", 8) & "     $H.W.L" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.kjk.wtl(2), "##0.000", 8) & "     $L.W.L" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.kjk.wtl(3), "##0.000", 8) & "     $任意潮位" : F_WriteLine(sw2, strBuf, p)
                strBuf = "$任意潮位名称" : F_WriteLine(sw2, strBuf, p)
                strBuf = Eltenia.kjk.wnm : F_WriteLine(sw2, strBuf, p)

                ' The header text depends on swa: 1 and 2 each have their own text, and any other
                ' value, for example 3 or 0, falls to the last text.
                If Eltenia.njk.swa = 1 Then
                    strBuf = "$波条件（合田式）"
                ElseIf Eltenia.njk.swa = 2 Then
                    strBuf = "$波条件（黒田／広井式）"
                Else
                    strBuf = "$波条件（沿い波）"
                End If
                F_WriteLine(sw2, strBuf, p)
                strBuf = "$H.H.W.L , H.W.L , L.W.L , 任意潮位" : F_WriteLine(sw2, strBuf, p)
                strBuf = ""
                ' Ksw(0) to Ksw(3) form one row of four integer fields, one per tide level,
                ' followed by a label that lists the allowed values 1 to 6.
                For i2 = 0 To 3
                    strBuf = strBuf & StrTool.ValToStr(Eltenia.kjk.Ksw(i2), "0", 8)
                Next
                strBuf = strBuf & "    " & "$検討SW     1:波圧時  2:波圧時+地震時  3:検討しない 4:検討しない(作図あり) 5:(漁港基準)波圧時(異常時) 6:(漁港基準)波圧時(異常時)+地震時"
                F_WriteLine(sw2, strBuf, p)
                ' When swa is 1 the sw4 row is written before hd; otherwise hy is written before
                ' hd. Both branches write two lines, so the lines after them are at the same
                ' position whichever branch runs.
                If Eltenia.njk.swa = 1 Then
                    strBuf = ""
                    For i2 = 0 To 3
                        strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.sw4(i2), "0", 8)
                    Next
                    ' Unlike the other wave rows, this label is appended directly after the last
                    ' value with no four-space gap.
                    strBuf = strBuf & "$砕波影響   1:受けない  2:受ける"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = ""
                    For i2 = 0 To 3
                        strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.hd(i2), "#0.000", 8)
                    Next
                    strBuf = strBuf & "    " & "$波高       砕波影響受けない→Ｈ1/3  受ける→Ｈmax" : F_WriteLine(sw2, strBuf, p)
                Else
                    strBuf = ""
                    For i2 = 0 To 3
                        strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.hy(i2), "#0.000", 8)
                    Next
                    strBuf = strBuf & "    " & "$有義波高   Ｈ1/3" : F_WriteLine(sw2, strBuf, p)
                    strBuf = ""
                    For i2 = 0 To 3
                        strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.hd(i2), "#0.000", 8)
                    Next
                    strBuf = strBuf & "    " & "$設計波高   ＨD" : F_WriteLine(sw2, strBuf, p)
                End If
                ' sw1, tt and ll are always written, one row each, whatever swa is.
                strBuf = ""
                For i2 = 0 To 3
                    strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.sw1(i2), "0", 8)
                Next
                strBuf = strBuf & "    " & "$波長SW     1:周期Ｔより計算  2:波長Ｌ入力"
                F_WriteLine(sw2, strBuf, p)
                strBuf = ""
                For i2 = 0 To 3
                    strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.tt(i2), "#0.000", 8)
                Next
                strBuf = strBuf & "    " & "$周期Ｔ" : F_WriteLine(sw2, strBuf, p)
                strBuf = ""
                For i2 = 0 To 3
                    strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.ll(i2), "#0.000", 8)
                Next
                strBuf = strBuf & "    " & "$波長Ｌ"
                F_WriteLine(sw2, strBuf, p)
                ' The bt row is left out when swa is 3. Counting from the wave header through the
                ' Ho row, swa = 1 writes 17 lines, swa = 2 writes 16 (no hb row) and swa = 3
                ' writes 15 (no hb and no bt row).
                If Eltenia.njk.swa <> 3 Then
                    strBuf = ""
                    For i2 = 0 To 3
                        strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.bt(i2), "#0.000", 8)
                    Next
                    strBuf = strBuf & "    " & "$入射角β（補正後）"
                    F_WriteLine(sw2, strBuf, p)
                End If

                ' sw2 and sw3 are written for every swa value, each as a row of four integer
                ' switches with its own label.
                strBuf = ""
                For i2 = 0 To 3
                    strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.sw2(i2), "0", 8)
                Next
                strBuf = strBuf & "    " & "$引き波SW   1:検討する  2:検討しない"
                F_WriteLine(sw2, strBuf, p)
                strBuf = ""
                For i2 = 0 To 3
                    strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.sw3(i2), "0", 8)
                Next
                strBuf = strBuf & "    " & "$揚圧力SW   1:考慮する  2:考慮しない"
                F_WriteLine(sw2, strBuf, p)
                ' The hb row exists only when swa is 1, so with swa 2 or 3 the ram0 row comes
                ' directly after the sw3 row.
                If Eltenia.njk.swa = 1 Then
                    strBuf = ""
                    For i2 = 0 To 3
                        strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.hb(i2), "#0.000", 8)
                    Next
                    strBuf = strBuf & "    " & "$Ｈbでの地盤高"
                    F_WriteLine(sw2, strBuf, p)
                End If
                ' ram0, ram12_sw, ram1, ram2 and Ho close the wave section and are written for
                ' every swa value. ram12_sw uses "0" because it holds a switch, while the other
                ' four rows hold decimal values.
                strBuf = ""
                For i2 = 0 To 3
                    strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.ram0(i2), "#0.000", 8)
                Next
                strBuf = strBuf & "    " & "$補正係数λ0"
                F_WriteLine(sw2, strBuf, p)
                strBuf = ""
                For i2 = 0 To 3
                    strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.ram12_sw(i2), "0", 8)
                Next
                strBuf = strBuf & "    " & "$λ1λ2の計算 0:入力値  1:計算値(通常) 2:計算値(消波被覆)"
                F_WriteLine(sw2, strBuf, p)
                strBuf = ""
                For i2 = 0 To 3
                    strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.ram1(i2), "#0.000", 8)
                Next
                strBuf = strBuf & "    " & "$補正係数λ1"
                F_WriteLine(sw2, strBuf, p)
                strBuf = ""
                For i2 = 0 To 3
                    strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.ram2(i2), "#0.000", 8)
                Next
                strBuf = strBuf & "    " & "$補正係数λ2"
                F_WriteLine(sw2, strBuf, p)
                strBuf = ""
                For i2 = 0 To 3
                    strBuf = strBuf & StrTool.ValToStr(Eltenia.njk.Ho(i2), "#0.000", 8)
                Next
                strBuf = strBuf & "    " & "$換算沖波波高 Ho"

                F_WriteLine(sw2, strBuf, p)
                strBuf = "$外力" : F_WriteLine(sw2, strBuf, p)
                ' z1 = 0 writes the first external-force case and z1 = 1 the second, each under
                ' its own header. Each case writes 1 header, 1 switch line, then 4 x 2 name and
                ' value line pairs: 18 lines per case and 36 for both.
                For z1 = 0 To 1 '波圧作用時 、地震時
                    If z1 = 0 Then
                        strBuf = "$波圧作用時"
                    Else
                        strBuf = "$地震時"
                    End If
                    F_WriteLine(sw2, strBuf, p)
                    ' This section uses width argument 11, not the 8 used by the wave section.
                    strBuf = StrTool.ValToStr(Eltenia.gai(z1).sw_v, "0", 11) & StrTool.ValToStr(Eltenia.gai(z1).sw_h, "0", 11)
                    F_WriteLine(sw2, strBuf, p)
                    For x1 = 0 To 3
                        For y1 = 0 To 1
                            ' NM(x1, y1) is written as it is, with no formatting, on its own line
                            ' before the value line for the same index pair.
                            strBuf = Eltenia.gai(z1).NM(x1, y1)
                            F_WriteLine(sw2, strBuf, p)
                            ' vv, xx, hh and yy are indexed by (x1, y1), but ny_sw and nt_sw only
                            ' by x1. Both y1 rows of the same x1 therefore repeat the same last
                            ' two fields.
                            strBuf = StrTool.ValToStr(Eltenia.gai(z1).vv(x1, y1), "##0.000", 11) & StrTool.ValToStr(Eltenia.gai(z1).xx(x1, y1), "##0.000", 11) &
                                     StrTool.ValToStr(Eltenia.gai(z1).hh(x1, y1), "##0.000", 11) & StrTool.ValToStr(Eltenia.gai(z1).yy(x1, y1), "##0.000", 11) &
                                     StrTool.ValToStr(Eltenia.gai(z1).ny_sw(x1), "##0.000", 11) & StrTool.ValToStr(Eltenia.gai(z1).nt_sw(x1), "##0.000", 11)
                            F_WriteLine(sw2, strBuf, p)
                        Next
                    Next
                Next
                strBuf = "$設計震度" : F_WriteLine(sw2, strBuf, p)
                ' sw_snd is written first, then the three ksu entries, then khData, all on one
                ' line.
                strBuf = StrTool.ValToStr(Eltenia.snd.sw_snd, "0", 8) & StrTool.ValToStr(Eltenia.snd.ksu(0), "#0.000", 8) &
                         StrTool.ValToStr(Eltenia.snd.ksu(1), "#0.000", 8) & StrTool.ValToStr(Eltenia.snd.ksu(2), "#0.000", 8) & StrTool.ValToStr(Eltenia.snd.khData, "#0.000", 8)
                F_WriteLine(sw2, strBuf, p)
                strBuf = "$ 杭の軸方向バネ定数の算定方法" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.kuk.Bane, "0", 10) & StrTool.ValToStr(Eltenia.kuk.sw_Kv, "0", 10) '2017/12 追加
                F_WriteLine(sw2, strBuf, p)
                strBuf = "$腐食速度" : F_WriteLine(sw2, strBuf, p)
                ' Outer index i1 runs 0 to 1 and inner index k runs over the piles. Each (i1, k)
                ' block writes its np count and then np rows. For example, with k_n = 2 and np
                ' values 3, 1, 0, 2 the section holds 4 count lines plus 6 data rows.
                For i1 = 0 To 1
                    For k = 0 To Eltenia.kjk.k_n - 1
                        strBuf = StrTool.ValToStr(Eltenia.Fsk2(i1, k).np, "0", 8) & "    腐食作用数" : F_WriteLine(sw2, strBuf, p)
                        ' np comes from the same Fsk2 entry whose count line was just written, so
                        ' the number of rows always equals the count in front of them. An np of 0
                        ' writes only the count line.
                        For i2 = 0 To Eltenia.Fsk2(i1, k).np - 1
                            strBuf = StrTool.ValToStr(Eltenia.Fsk2(i1, k).StLv(i2), "0.000", 10) & StrTool.ValToStr(Eltenia.Fsk2(i1, k).Dval(i2), "0.000", 10) &
                                StrTool.ValToStr(Eltenia.Fsk2(i1, k).Bsyk(i2), "0", 10)
                            F_WriteLine(sw2, strBuf, p)
                        Next
                    Next
                Next
                ' These four corrosion scalars are written once, after all Fsk2 blocks, each on
                ' its own labelled line.
                strBuf = StrTool.ValToStr(Eltenia.fsk.dbk, "#0.00", 8) & "    $電気防食率                  " : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.fsk.dbn, "#0", 8) & "    $電気防食有効年数          (年)" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.fsk.nen, "#0", 8) & "    $耐用年数                  (年)" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.fsk.csw, "#0", 8) & "    $未使用" : F_WriteLine(sw2, strBuf, p)
                strBuf = "$上部工" : F_WriteLine(sw2, strBuf, p)
                ' The point count is written first and then exactly that many coordinate lines,
                ' one x,y pair per line. An np of 0 leaves only the count line.
                strBuf = StrTool.ValToStr(Eltenia.jbk.np, "0", 8) : F_WriteLine(sw2, strBuf, p)
                For i2 = 0 To Eltenia.jbk.np - 1
                    ' The y value is written as yy + lv(1), not as the stored yy. For example, yy
                    ' 0.500 with lv(1) 3.000 is written as 3.500. Only the text is shifted;
                    ' Eltenia.jbk.yy is not changed. lv(1) is written earlier in the shape section, so
                    ' the file already holds the offset that was added.
                    strBuf = StrTool.ValToStr(Eltenia.jbk.xx(i2), "#0.000", 8) & StrTool.ValToStr(Eltenia.jbk.yy(i2) + Eltenia.kjk.lv(1), "#0.000", 8)
                    F_WriteLine(sw2, strBuf, p)
                Next
                strBuf = "$上部工単位体積重量" : F_WriteLine(sw2, strBuf, p)
                ' The two unit weights gm(0) and gm(1) share one line with no label.
                strBuf = StrTool.ValToStr(Eltenia.jbk.gm(0), "#0.000", 8) & StrTool.ValToStr(Eltenia.jbk.gm(1), "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = "$カーテン版" : F_WriteLine(sw2, strBuf, p)
                ' Eleven curtain-wall fields share one line, all with width argument 8 and a mix
                ' of "0", "##0" and "#0.000" patterns. The label that follows describes only the
                ' first field.
                strBuf = StrTool.ValToStr(Eltenia.cwl.tp, "0", 8) & StrTool.ValToStr(Eltenia.cwl.l_cw, "0", 8) &
                         StrTool.ValToStr(Eltenia.cwl.Lhds, "#0.000", 8) & StrTool.ValToStr(Eltenia.cwl.Tr_sw, "0", 8) &
                         StrTool.ValToStr(Eltenia.cwl.ly_cw, "0", 8) & StrTool.ValToStr(Eltenia.cwl.B_Ritsu, "##0", 8) &
                         StrTool.ValToStr(Eltenia.cwl.Mr_Atsu, "#0.000", 8) & StrTool.ValToStr(Eltenia.cwl.cl_kbr, "##0", 8) &
                         StrTool.ValToStr(Eltenia.cwl.sw_kbr, "##0", 8) & StrTool.ValToStr(Eltenia.cwl.st_kbr(0), "##0", 8) & StrTool.ValToStr(Eltenia.cwl.st_kbr(1), "##0", 8) &
                         "    $タイプ 1:比率 2:全寸法 3:縦横のみ"
                F_WriteLine(sw2, strBuf, p)
                ' sp(0) to sp(6) each take a line of their own in index order, and each is
                ' followed by padding and a label.
                strBuf = StrTool.ValToStr(Eltenia.cwl.sp(0), "#0.000", 8) & "                    $寸法 ａ:高さ１" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cwl.sp(1), "#0.000", 8) & "                    $寸法 ｂ:高さ２" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cwl.sp(2), "#0.000", 8) & "                    $寸法 ｃ:幅１  " : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cwl.sp(3), "#0.000", 8) & "                    $寸法 ｄ:幅２  " : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cwl.sp(4), "#0.000", 8) & "                    $寸法 ｅ:幅３  " : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cwl.sp(5), "#0.000", 8) & "                    $比率 ｎ       " : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cwl.sp(6), "#0.000", 8) & "                    $ハンチ        " : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cwl.gm(0), "#0.000", 8) & StrTool.ValToStr(Eltenia.cwl.gm(1), "#0.000", 8) & "            $単位体積重量  空中,水中" : F_WriteLine(sw2, strBuf, p)
                ' The rebar line mixes cwl fields with kjk.ork. Its first five fields use width
                ' argument 8 and the rest use 10, so the field boundaries change partway through
                ' the line.
                strBuf = StrTool.ValToStr(Eltenia.cwl.pit(0), "#0.000", 8) & StrTool.ValToStr(Eltenia.cwl.kab(0), "#0.000", 8) & StrTool.ValToStr(Eltenia.cwl.pit(1), "#0.000", 8) &
                         StrTool.ValToStr(Eltenia.cwl.kab(1), "#0.000", 8) & StrTool.ValToStr(Eltenia.cwl.ccl, "0", 8) &
                         StrTool.ValToStr(Eltenia.kjk.ork, "#0.0", 10) & StrTool.ValToStr(Eltenia.cwl.kGx, "#0.000", 10) &
                         StrTool.ValToStr(Eltenia.cwl.yPit(0), "##0", 10) & StrTool.ValToStr(Eltenia.cwl.yPit(1), "##0", 10) &
                         StrTool.ValToStr(Eltenia.cwl.yKab(0), "##0", 10) & StrTool.ValToStr(Eltenia.cwl.yKab(1), "##0", 10) & StrTool.ValToStr(Eltenia.cwl.Lyds, "#0.000", 10) &
                         "  " & "$鉄筋 ピッチ,許容応力度,かぶり厚,カーテン版前面から杭中心までの距離"
                F_WriteLine(sw2, strBuf, p)
                ' Besides the two concrete strengths kkd(0) and kkd(1), this line also holds four
                ' cwl fields that the trailing label does not mention.
                strBuf = StrTool.ValToStr(Eltenia.ckd.kkd(0), "#0.000", 10) & StrTool.ValToStr(Eltenia.ckd.kkd(1), "#0.000", 10) &
                         StrTool.ValToStr(Eltenia.cwl.sw_TK_cwl, "0", 10) &
                         StrTool.ValToStr(Eltenia.cwl.TK_cwl(0), "#0", 10) & StrTool.ValToStr(Eltenia.cwl.TK_cwl(1), "#0", 10) &
                         StrTool.ValToStr(Eltenia.cwl.sw_TKh_keta, "#0", 10) &
                         "        " & "$ｺﾝｸﾘｰﾄ基準強度(上部工,ｶｰﾃﾝ版)   (N/mm2)"
                F_WriteLine(sw2, strBuf, p)
                strBuf = "$鋼管杭・矢板・Ｈ鋼寸法" : F_WriteLine(sw2, strBuf, p)
                ' The pile-section settings start with single-value lines from kus and cal, each
                ' followed by padding and a label.
                strBuf = StrTool.ValToStr(Eltenia.kus.knk, "#0.000", 8) & "                    $杭縦断方向間隔                      (m)" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cal.ssw, "0", 8) & "                    $杭先端支持方法  1:ピン  2:自由                 " : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.kus.CutSw, "0", 8) & "            $杭頭部の水平カット" : F_WriteLine(sw2, strBuf, p)
                ' Four fields share this line: ZktlSw, sw_Cskd and sw_Jbk_G use "0" and jg_Cskd
                ' uses "#0.0".
                strBuf = StrTool.ValToStr(Eltenia.cal.ZktlSw, "0", 8) & StrTool.ValToStr(Eltenia.cal.sw_Cskd, "0", 8) & StrTool.ValToStr(Eltenia.cal.jg_Cskd, "#0.0", 8) & StrTool.ValToStr(Eltenia.cal.sw_Jbk_G, "0", 8) & "            $座屈長計算方法及び支圧強度の考え方・杭中心位置の設定" '2016.07 sw_Jbk_G追加
                F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cal.sw_Cal_Fsk, "0", 8) & StrTool.ValToStr(Eltenia.cal.sw_KKa_Fsk, "0", 8) & "            $計算時及び照査時の断面諸元 0:腐食前 1:腐食後" '2017/12 計算時照査時断面性能
                F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cal.cal_ork, "0", 8) & StrTool.ValToStr(Eltenia.kjk.kyh(0), "##0.0", 8) & StrTool.ValToStr(Eltenia.kjk.kyh(1), "##0.0", 8) & StrTool.ValToStr(Eltenia.cal.chk_soh_pic, "0", 8) & "            $応力照査" ' kyh(2)削除 Ver4.5
                F_WriteLine(sw2, strBuf, p)

                ' Seven fields from cal, kjk and Hky share this one line. The trailing label
                ' describes only the first of them.
                strBuf = StrTool.ValToStr(Eltenia.cal.nre_sw, "0", 8) & StrTool.ValToStr(Eltenia.kjk.kkn_sw, "0", 8) & StrTool.ValToStr(Eltenia.cal.Xb_nre(0), "0.00", 8) & StrTool.ValToStr(Eltenia.cal.Xb_nre(1), "0.00", 8) & StrTool.ValToStr(Eltenia.Hky.Std_Kyd, "0.0", 8) & StrTool.ValToStr(Eltenia.Hky.Yst_cal_sw, "0", 8) & StrTool.ValToStr(Eltenia.Hky.Tpn_shgn_sw, "0", 8) & "            $カタログ値の使用  0:使用しない  1:使用する"
                F_WriteLine(sw2, strBuf, p)
                ' Each pile writes 44 + Jtn_N(i1) lines in this loop whichever Kei_sw branch runs.
                ' For example, a pile with Jtn_N = 2 writes 46 lines, and three such piles write
                ' 138.
                For i1 = 0 To Eltenia.kjk.k_n - 1
                    strBuf = StrTool.ValToStr(Eltenia.kus.Teigen(i1), "##0.000", 8) & StrTool.ValToStr(Eltenia.kus.ktlog(i1), "0", 8) & "     $応力度低減率" : F_WriteLine(sw2, strBuf, p)
                    ' Kei_sw = 0 writes tp here and tp2 further down; any other value writes htp
                    ' and htp2 instead. Every other field on the line is the same in both
                    ' branches, so only the first value and the label change.
                    If Eltenia.kjk.Kei_sw = 0 Then
                        strBuf = StrTool.ValToStr(Eltenia.kus.tp(i1), "0", 8) & StrTool.ValToStr(Eltenia.kus.y_sw(i1), "0", 8) & StrTool.ValToStr(Eltenia.kus.K_tku(i1), "0", 8) & StrTool.ValToStr(Eltenia.kus.sTeign(i1), "##0.0", 8) & StrTool.ValToStr(Eltenia.kus.sTegn2(i1), "#00.0", 8) & StrTool.ValToStr(Eltenia.kus.Kuihon(i1), "#0.000", 8) & "            $杭タイプ  1:SKK400  2:SKK490 3:SM490Y相当  4:SM570相当" : F_WriteLine(sw2, strBuf, p)
                    Else
                        strBuf = StrTool.ValToStr(Eltenia.kus.htp(i1), "0", 8) & StrTool.ValToStr(Eltenia.kus.y_sw(i1), "0", 8) & StrTool.ValToStr(Eltenia.kus.K_tku(i1), "0", 8) & StrTool.ValToStr(Eltenia.kus.sTeign(i1), "##0.0", 8) & StrTool.ValToStr(Eltenia.kus.sTegn2(i1), "#00.0", 8) & StrTool.ValToStr(Eltenia.kus.Kuihon(i1), "#0.000", 8) & "            $杭タイプ  1:SHK400M  2:SHK490M" : F_WriteLine(sw2, strBuf, p)
                    End If
                    strBuf = StrTool.ValToStr(Eltenia.kus.sa(i1), "#0.000", 8) & StrTool.ValToStr(Eltenia.kus.y_kk(i1), "#0.000", 8) & "            $杭間隔 （上部工左端からの距離）     (m)" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.sb(i1), "#0.000", 8) & "            $杭　長 （埋込長含む）               (m)" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.sc(i1), "#0.000", 8) & "            $埋込長                              (m)" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.sg(i1), "#0.0", 8) & "            $杭　径 （外径）                    (mm)" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.sd(i1), "#0.000", 8) & "            $傾斜角 （鉛直方向より左回りを－）  (度)" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.se(i1), "#0.000", 8) & "            $押し込み有効高                      (m)" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.sf(i1), "#0.000", 8) & "            $引き抜き有効高                      (m)" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.ta(i1), "#0.000", 8) & "            $杭厚さ１ （杭頭から）              (mm)" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.tb(i1), "#0.000", 8) & "            $杭厚さ２ （変化位置以降）          (mm)" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.tl(i1), "#0.000", 8) & "            $杭厚変化位置                        (m)" : F_WriteLine(sw2, strBuf, p)
                    ' sh and si are written with seven decimals and width argument 16, unlike the
                    ' three-decimal, width-8 rows around them.
                    strBuf = StrTool.ValToStr(Eltenia.kus.sh(i1), "#0.0000000", 16) & "    $押し抜き鉄筋比" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.si(i1), "#0.0000000", 16) & "    $引き抜き鉄筋比" : F_WriteLine(sw2, strBuf, p)
                    ' The same Kei_sw test as above selects tp2 or htp2. Both branches write one
                    ' line with the same pattern and width.
                    If Eltenia.kjk.Kei_sw = 0 Then
                        strBuf = StrTool.ValToStr(Eltenia.kus.tp2(i1), "#0.000", 8) & "            $杭タイプ  1:SKK400  2:SKK490 3:SM490Y相当  4:SM570相当" : F_WriteLine(sw2, strBuf, p)
                    Else
                        strBuf = StrTool.ValToStr(Eltenia.kus.htp2(i1), "#0.000", 8) & "            $杭タイプ  1:SHK400M  2:SHK490M" : F_WriteLine(sw2, strBuf, p)
                    End If
                    strBuf = StrTool.ValToStr(Eltenia.kus.TKN_hi(i1), "#0.0000000", 16) & "    $鉄筋比" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.YK_Tks(i1), "#0.000", 8) & "            $有効高さ" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.SDN_As(i1), "#0.000", 8) & "            $せん断抵抗面積" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.Lib_vl(i1), "0", 8) & "            $リブ種類" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.Lib_Nm(i1), "0", 8) & "            $リブ枚数" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.Lib_Pt(i1), "###0.0", 8) & "            $プレート長" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.Lib_Hb(i1), "###0.0", 8) & "            $プレート幅" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.Lib_At(i1), "###0.0", 8) & "            $リブ板厚" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.H(i1), "###0.0", 8) & "     $高さ（H鋼）" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.B(i1), "###0.0", 8) & "     $幅（H鋼）" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.t1(i1), "###0.0", 8) & "     $ウェブ（H鋼）" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.t2(i1), "###0.0", 8) & "     $フランジ（H鋼）" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.sHk(i1), "0", 8) & "     $方向（H鋼）" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kus.kr(i1), "0", 8) & StrTool.ValToStr(Eltenia.kus.kr1(i1), "0", 8) & StrTool.ValToStr(Eltenia.kus.kr2(i1), "0", 8) & "     $系列(カタログ値)" : F_WriteLine(sw2, strBuf, p)
                    '2018.02 CFT処理追加
                    strBuf = StrTool.ValToStr(Eltenia.kus.Jtn_N(i1), "0", 8) & StrTool.ValToStr(Eltenia.kus.m_dEjt(i1), "##0.000", 10) & StrTool.ValToStr(Eltenia.kus.J_Jiju(i1), "##0.000", 10) & StrTool.ValToStr(Eltenia.kus.sw_Jtn(i1), "0", 10) & "     $充填材設定数、ヤング係数、単位体積重量" : F_WriteLine(sw2, strBuf, p)
                    ' Jtn_N(i1) was just written on the line before, so exactly that many filler
                    ' rows follow, each holding JtnHyoko(i1, j) and Jtn_Hnti(i1, j). A count of 0
                    ' writes no rows.
                    For j = 0 To Eltenia.kus.Jtn_N(i1) - 1
                        strBuf = StrTool.ValToStr(Eltenia.kus.JtnHyoko(i1, j), "#0.000", 11) & StrTool.ValToStr(Eltenia.kus.Jtn_Hnti(i1, j), "0", 8)
                        F_WriteLine(sw2, strBuf, p)
                    Next
                    ' From here to the end of the pile block, Hky values for pile i1 are written
                    ' one per line, each with width argument 11. Only the first line has no label.
                    strBuf = StrTool.ValToStr(Eltenia.Hky.Hky(i1), "0", 8) & StrTool.ValToStr(Eltenia.Hky.Hyoko(i1, 0), "##0.000", 11) & StrTool.ValToStr(Eltenia.Hky.Hyoko(i1, 1), "##0.000", 11)
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.m_dEss(i1), "##0.000", 11) & "     $補強材のヤング係数"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.H_Jiju(i1), "##0.000", 11) & "     $補強材の単位体積重量"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.Atsu_C(i1), "##0", 11) & "     $コンクリート厚"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.TK_Num(i1), "##0", 11) & StrTool.ValToStr(Eltenia.Hky.Kei(i1), "#0", 11) & "     $鉄筋本数及び鉄筋径"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.YkKb(i1), "##0", 11) & "     $有効かぶり"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.Std_j(i1), "##0", 11) & "     $スタッド軸径"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.Std_h(i1), "##0", 11) & "     $スタッド高さ"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.sw_C_Kei(i1), "##0", 11) & "     $鉄筋径の計算方法  0:自動計算  1:直接入力"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.W_C(i1), "##0", 11) & "     $水セメント比"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.Atsu_S(i1), "##0", 11) & "     $鉄板厚"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.Kzi(i1), "##0", 11) & "     $鋼材種類"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.Yst_nd(i1), "##0", 11) & "     $溶接のど厚"
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.Hky.YstTgn(i1), "##0.00", 11) & "     $溶接低減率"
                    F_WriteLine(sw2, strBuf, p)
                Next
                ' For each pile, i2 = 0 and 1 each write 7 lines, so each pile adds 14 lines. With
                ' k_n = 3 this section holds 42 lines.
                For i1 = 0 To Eltenia.kjk.k_n - 1 '主鉄筋段数 , 本数/段 , スタッド上限 , スタッド下限 , スリット数 , スリット長さ , スリット幅
                    For i2 = 0 To 1
                        ' The pile number in the label is i1 + 1, so pile index 0 is written as
                        ' "1". The label changes from pile to pile, but the value always comes
                        ' first on the line.
                        strBuf = StrTool.ValToStr(Eltenia.Hky.TKDan(i1, i2), "##0", 11) & "     $杭" & i1 + 1 & "列目の鉄筋段数" : F_WriteLine(sw2, strBuf, p)
                        strBuf = StrTool.ValToStr(Eltenia.Hky.TKHon(i1, i2), "##0", 11) & "     $杭" & i1 + 1 & "列目の段当たりの鉄筋本数" : F_WriteLine(sw2, strBuf, p)
                        strBuf = StrTool.ValToStr(Eltenia.Hky.Tb_Up(i1, i2), "##0", 11) & "     $杭" & i1 + 1 & "列目のスタット上限" : F_WriteLine(sw2, strBuf, p)
                        strBuf = StrTool.ValToStr(Eltenia.Hky.Tb_Dw(i1, i2), "##0", 11) & "     $杭" & i1 + 1 & "列目のスタッド下限" : F_WriteLine(sw2, strBuf, p)
                        strBuf = StrTool.ValToStr(Eltenia.Hky.Slt_N(i1, i2), "##0", 11) & "     $杭" & i1 + 1 & "列目のスリット数" : F_WriteLine(sw2, strBuf, p)
                        strBuf = StrTool.ValToStr(Eltenia.Hky.Slt_L(i1, i2), "##0", 11) & "     $杭" & i1 + 1 & "列目のスリット長さ" : F_WriteLine(sw2, strBuf, p)
                        strBuf = StrTool.ValToStr(Eltenia.Hky.Slt_B(i1, i2), "##0", 11) & "     $杭" & i1 + 1 & "列目のスリット幅" : F_WriteLine(sw2, strBuf, p)
                    Next
                Next

                strBuf = "$打設条件" : F_WriteLine(sw2, strBuf, p)
                ' dsw goes on its own line. The per-pile block below writes the parameters of all
                ' four driving headers whatever dsw holds.
                strBuf = StrTool.ValToStr(Eltenia.kuk.dsw, "0", 8) & "                    $打設工法 1:打込み 2:中掘り,H24道示 3:中堀り,漁港 4:打込み,バイブロ 5:中堀り,H29道示" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.kuk.max_masatsu, "0", 8) & "            （未使用）$杭周面に働く最大周面摩擦力度の推定　0:道路橋示方書H8を使用　  1:道路橋示方書H24を使用" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cal.nk_sw, "0", 8) & StrTool.ValToStr(Eltenia.kuk.nk_tp, "0", 8) & StrTool.ValToStr(Eltenia.kuk.nk_tp_29, "0", 8) & "    $N1,N2の計算方法" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cal.syumn_sw, "0", 8) & "                    $周面摩擦の算出に用いる長さ" : F_WriteLine(sw2, strBuf, p)
                ' This line is fixed text and is written the same way on every save. It takes a
                ' line of the file without reading any field.
                strBuf = "   0.000          （未使用）$杭支持層の勾配（陸側に上がっている時を正）(度)" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.cal.kuijsw(0), "0", 8) & StrTool.ValToStr(Eltenia.cal.kuijsw(1), "0", 8)
                F_WriteLine(sw2, strBuf, p)
                ' Each pile writes 8 lines: four header lines, each followed by one data line.
                For i1 = 0 To Eltenia.kjk.k_n - 1
                    strBuf = "$打込鋼管" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kuk.u_n1(i1), "#0.0", 8) & StrTool.ValToStr(Eltenia.kuk.u_n2(i1), "#0.0", 8) & StrTool.ValToStr(Eltenia.kuk.u_a1(i1), "#0.00", 8)
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = "$中堀鋼管（H24年道路橋）" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kuk.nk_kr(i1), "#0.00", 8) & StrTool.ValToStr(Eltenia.kuk.nk_kn(i1), "#0.0", 8) & StrTool.ValToStr(Eltenia.kuk.nk_n1(i1), "#0.0", 8) & StrTool.ValToStr(Eltenia.kuk.nk_n2(i1), "#0.0", 8) & StrTool.ValToStr(Eltenia.kuk.nk_qu(i1), "#0.0", 8)
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = "$中堀鋼管（漁港）" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kuk.ng_it(i1), "#0.0", 8) & StrTool.ValToStr(Eltenia.kuk.ng_nn(i1), "#0.0", 8)
                    F_WriteLine(sw2, strBuf, p)
                    strBuf = "$中堀鋼管（H29年道路橋）" : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.kuk.nk_kn_29(i1), "#0.0", 8)
                    F_WriteLine(sw2, strBuf, p)
                Next
                strBuf = "$ 土質常数" : F_WriteLine(sw2, strBuf, p)
                ' Eleven Dos values share one line, all with width argument 10. The two cs_sw
                ' switches and sw_Nmm and K_teigen use "0", and the rest use one or two decimals.
                strBuf = StrTool.ValToStr(Eltenia.Dos.Dalph(0), "0.0", 10) & StrTool.ValToStr(Eltenia.Dos.Dalph(1), "0.0", 10) &
                         StrTool.ValToStr(Eltenia.Dos.cs_sw(0), "0", 10) & StrTool.ValToStr(Eltenia.Dos.cs_sw(1), "0", 10) & StrTool.ValToStr(Eltenia.Dos.Kcs, "#0.0", 10) &
                         StrTool.ValToStr(Eltenia.Dos.N_a, "#0.0", 10) & StrTool.ValToStr(Eltenia.Dos.N_z, "#0.00", 10) & StrTool.ValToStr(Eltenia.Dos.Nas, "#0.0", 10) &
                         StrTool.ValToStr(Eltenia.Dos.Nzs, "#0.00", 10) & StrTool.ValToStr(Eltenia.Dos.sw_Nmm, "0", 10) & StrTool.ValToStr(Eltenia.Dos.K_teigen, "0", 10) '2018.02 CFT処理追加
                F_WriteLine(sw2, strBuf, p)
                ' For each pile, ns is written first, then cokjn, then a column header, then ns
                ' layer rows. A pile with ns = 4 therefore writes 7 lines.
                For n = 0 To Eltenia.kjk.k_n - 1
                    strBuf = StrTool.ValToStr(Eltenia.jib(n).ns, "0", 8) : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.jib(n).cokjn, "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                    strBuf = "$ 標高,Ｃ0,Ｋ,負の周面摩擦ｓｗ,Ｋ値の計算法,Ｎ値,Kh or E0" : F_WriteLine(sw2, strBuf, p)
                    For x1 = 0 To Eltenia.jib(n).ns - 1
                        strBuf = StrTool.ValToStr(Eltenia.jib(n).hh(x1), "#0.000", 10) & StrTool.ValToStr(Eltenia.jib(n).c0(x1), "#0.000", 10) &
                                 StrTool.ValToStr(Eltenia.jib(n).kk(x1), "#0.000", 10) & StrTool.ValToStr(Eltenia.jib(n).fsw(x1), "0", 4) & StrTool.ValToStr(Eltenia.jib(n).Ksw(x1), "0", 4) & StrTool.ValToStr(Eltenia.jib(n).nn(x1), "#0.0", 8)
                        ' The last field of a layer row depends on Ksw for that layer: 1 appends
                        ' kh, 5 appends ee, and any other value, for example 2, appends fixed zero
                        ' text. The row always has the same number of fields.
                        If Eltenia.jib(n).Ksw(x1) = 1 Then 'kh
                            strBuf = strBuf & StrTool.ValToStr(Eltenia.jib(n).kh(x1), "#0.0", 16)
                        ElseIf Eltenia.jib(n).Ksw(x1) = 5 Then 'E0
                            strBuf = strBuf & StrTool.ValToStr(Eltenia.jib(n).ee(x1), "#0.0", 16)
                        Else
                            strBuf = strBuf & "           0.000"
                        End If
                        F_WriteLine(sw2, strBuf, p)
                    Next
                Next

                ' Fix_Pin_Sw has a line of its own. The two axis switches that follow share the
                ' next line.
                strBuf = StrTool.ValToStr(Eltenia.kjk.Fix_Pin_Sw, "0", 8) & "     $断面変化位置      0:杭頭固定Mmax/2  1:杭頭固定／ピンMmax/2" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.kjk.Cw_jiku_Sw, "0", 8) & StrTool.ValToStr(Eltenia.kjk.Kui_jiku_Sw, "0", 8) & "     $杭の断面/支持力計算" : F_WriteLine(sw2, strBuf, p)

                ' Each partial-factor line from Gfa to Gia writes the four elements (0,0), (0,1),
                ' (1,0) and (2,0) in that order. No other elements of these arrays are written.
                strBuf = StrTool.ValToStr(Eltenia.Azk.Ga_s, "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gb_s, "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gc_s, "#0.000", 8) & "            $波圧の部分係数" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.Azk.Gmc(0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gmc(1), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gmc(2), "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.Azk.Gms(0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gms(1), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gms(2), "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.Azk.Gfa(0, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfa(0, 1), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfa(1, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfa(2, 0), "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.Azk.Gfb(0, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfb(0, 1), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfb(1, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfb(2, 0), "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.Azk.Gfc(0, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfc(0, 1), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfc(1, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfc(2, 0), "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.Azk.Gfd(0, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfd(0, 1), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfd(1, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfd(2, 0), "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.Azk.Gfe(0, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfe(0, 1), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfe(1, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gfe(2, 0), "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.Azk.Gba(0, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gba(0, 1), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gba(1, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gba(2, 0), "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.Azk.Gbb(0, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gbb(0, 1), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gbb(1, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gbb(2, 0), "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.Azk.Gia(0, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gia(0, 1), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gia(1, 0), "#0.000", 8) & StrTool.ValToStr(Eltenia.Azk.Gia(2, 0), "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                ' Four lines, one per index. Index 1 adds Masi_jiku_sw as a third field and index
                ' 2 adds Masi_Mom_sw, while indexes 0 and 3 have two fields each.
                For i1 = 0 To 3
                    If i1 = 0 Then
                        strBuf = StrTool.ValToStr(Eltenia.cal.Ksw(i1), "0", 8) & StrTool.ValToStr(Eltenia.cal.Kgb(i1), "#0.000", 8)
                    ElseIf i1 = 1 Then
                        strBuf = StrTool.ValToStr(Eltenia.cal.Ksw(i1), "0", 8) & StrTool.ValToStr(Eltenia.cal.Kgb(i1), "#0.000", 8) & StrTool.ValToStr(Eltenia.cal.Masi_jiku_sw, "0", 8)
                    ElseIf i1 = 2 Then
                        strBuf = StrTool.ValToStr(Eltenia.cal.Ksw(i1), "0", 8) & StrTool.ValToStr(Eltenia.cal.Kgb(i1), "#0.000", 8) & StrTool.ValToStr(Eltenia.cal.Masi_Mom_sw, "0", 8)
                    Else
                        strBuf = StrTool.ValToStr(Eltenia.cal.Ksw(i1), "0", 8) & StrTool.ValToStr(Eltenia.cal.Kgb(i1), "#0.000", 8)
                    End If
                    F_WriteLine(sw2, strBuf, p)
                Next
                strBuf = StrTool.ValToStr(Eltenia.kjk.fyk, "##0.0", 8) & StrTool.ValToStr(Eltenia.kjk.fuk, "##0.0", 8) & "            $カーテン版の鉄筋の特性値" : F_WriteLine(sw2, strBuf, p)
                ' Wl is followed by the row count np and then np rows, each with twelve fields.
                ' The ni column uses width argument 16 and the integer pattern "######0".
                strBuf = StrTool.ValToStr(Eltenia.GNm.Wl, "#0.000", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.GNm.np, "#0", 8) : F_WriteLine(sw2, strBuf, p)
                For i1 = 0 To Eltenia.GNm.np - 1
                    strBuf = StrTool.ValToStr(Eltenia.GNm.hd(i1), "##0.000", 8) &
                             StrTool.ValToStr(Eltenia.GNm.hy(i1), "##0.000", 8) & StrTool.ValToStr(Eltenia.GNm.sw4(i1), "0", 4) &
                             StrTool.ValToStr(Eltenia.GNm.sw1(i1), "0", 4) & StrTool.ValToStr(Eltenia.GNm.tt(i1), "##0.000", 8) &
                             StrTool.ValToStr(Eltenia.GNm.ll(i1), "##0.000", 8) & StrTool.ValToStr(Eltenia.GNm.bt(i1), "##0.000", 8) &
                             StrTool.ValToStr(Eltenia.GNm.hb(i1), "##0.000", 10) & StrTool.ValToStr(Eltenia.GNm.ni(i1), "######0", 16) &
                             StrTool.ValToStr(Eltenia.GNm.ram0(i1), "##0.000", 8) & StrTool.ValToStr(Eltenia.GNm.ram1(i1), "##0.000", 8) & StrTool.ValToStr(Eltenia.GNm.ram2(i1), "##0.000", 8)
                    F_WriteLine(sw2, strBuf, p)
                Next
                ' GNs always writes four rows whatever the data, each with the same column layout
                ' as the GNm rows but with R0, R1 and R2 in place of ni and the ram values.
                For i1 = 0 To 3
                    strBuf = StrTool.ValToStr(Eltenia.GNs.hd(i1), "##0.000", 8) &
                             StrTool.ValToStr(Eltenia.GNs.hy(i1), "##0.000", 8) & StrTool.ValToStr(Eltenia.GNs.sw4(i1), "0", 4) &
                             StrTool.ValToStr(Eltenia.GNs.sw1(i1), "0", 4) & StrTool.ValToStr(Eltenia.GNs.tt(i1), "##0.000", 8) &
                             StrTool.ValToStr(Eltenia.GNs.ll(i1), "##0.000", 8) & StrTool.ValToStr(Eltenia.GNs.bt(i1), "##0.000", 8) &
                             StrTool.ValToStr(Eltenia.GNs.hb(i1), "##0.000", 10) & StrTool.ValToStr(Eltenia.GNs.R0(i1), "##0.000", 8) &
                             StrTool.ValToStr(Eltenia.GNs.R1(i1), "##0.000", 8) & StrTool.ValToStr(Eltenia.GNs.R2(i1), "##0.000", 8)
                    F_WriteLine(sw2, strBuf, p)
                Next
                ' qu_Bunbo is a single unlabelled value placed between the GNs rows and the
                ' crack-calculation header.
                strBuf = StrTool.ValToStr(Eltenia.Dos.qu_Bunbo, "#0.0", 8) : F_WriteLine(sw2, strBuf, p)
                strBuf = "$ ひび割れの計算方法" : F_WriteLine(sw2, strBuf, p) '2017/09
                strBuf = StrTool.ValToStr(Eltenia.GNs.sw5, "0", 10) & "      $　　1:平成8年制定コンクリート示方書　　　2:2002年制定コンクリート示方書"
                F_WriteLine(sw2, strBuf, p) '2017/09
                strBuf = "$ 限界状態の検討" : F_WriteLine(sw2, strBuf, p) '2017/09
                ' Seven on/off switches share one line: two sw_eg, two sw_sg and three sw_hg
                ' values.
                strBuf = StrTool.ValToStr(Eltenia.GNs.sw_eg(0), "0", 10) & StrTool.ValToStr(Eltenia.GNs.sw_eg(1), "0", 10) & StrTool.ValToStr(Eltenia.GNs.sw_sg(0), "0", 10) &
                         StrTool.ValToStr(Eltenia.GNs.sw_sg(1), "0", 10) & StrTool.ValToStr(Eltenia.GNs.sw_hg(0), "0", 10) & StrTool.ValToStr(Eltenia.GNs.sw_hg(1), "0", 10) &
                         StrTool.ValToStr(Eltenia.GNs.sw_hg(2), "0", 10) & "      $    1:行わない　　2:行う"
                F_WriteLine(sw2, strBuf, p) '2017/09
                ' EpF uses seven decimals and Wlim four, both with width argument 11. Their value
                ' ranges differ from the rest of this section.
                strBuf = StrTool.ValToStr(Eltenia.GNs.EpF, "0.0000000", 11) & StrTool.ValToStr(Eltenia.GNs.Wlim, "##0.0000", 11) & StrTool.ValToStr(Eltenia.GNs.TKsg, "##0.0", 11) & StrTool.ValToStr(Eltenia.GNs.mdK2, "#0.00", 11) & StrTool.ValToStr(Eltenia.GNs.W_C, "##0", 11)
                F_WriteLine(sw2, strBuf, p) '2017/09
                strBuf = StrTool.ValToStr(Eltenia.GNs.Ganmacb, "0.00", 8) & StrTool.ValToStr(Eltenia.GNs.Betae, "0.00", 8) &
                         StrTool.ValToStr(Eltenia.GNs.Ganmae, "0.00", 8) & StrTool.ValToStr(Eltenia.GNs.Cb_C, "##0", 8) & StrTool.ValToStr(Eltenia.GNs.Cbr_Ck, "##0", 8)
                F_WriteLine(sw2, strBuf, p) '2017/09
                ' SW_CAL, SW_DDCAL, SW_Ckval and SW_DKCAL are each written as a single unlabelled
                ' line in this fixed order.
                strBuf = StrTool.ValToStr(Eltenia.GNs.SW_CAL, "0", 8)
                F_WriteLine(sw2, strBuf, p) '2017/09
                strBuf = StrTool.ValToStr(Eltenia.GNs.SW_DDCAL, "0", 8)
                F_WriteLine(sw2, strBuf, p) '2017/09
                strBuf = StrTool.ValToStr(Eltenia.GNs.SW_Ckval, "0", 8)
                F_WriteLine(sw2, strBuf, p) '2017/09
                strBuf = StrTool.ValToStr(Eltenia.GNs.SW_DKCAL, "0", 8)
                F_WriteLine(sw2, strBuf, p) '2017/09
                strBuf = StrTool.ValToStr(Eltenia.GNs.Ganmacl, "0.00", 10) & StrTool.ValToStr(Eltenia.GNs.Ganmasp, "0.00", 10)
                F_WriteLine(sw2, strBuf, p) '2017/09
                strBuf = StrTool.ValToStr(Eltenia.GNs.Clim, "#0.000", 10) & StrTool.ValToStr(Eltenia.GNs.C0, "#0.000", 10) & StrTool.ValToStr(Eltenia.GNs.Dk, "#0.000", 10) &
                         StrTool.ValToStr(Eltenia.GNs.D0, "#0.0", 10) & StrTool.ValToStr(Eltenia.GNs.Kk_a, "#0.00", 10)
                F_WriteLine(sw2, strBuf, p) '2017/09
                strBuf = "$等変分布荷重" : F_WriteLine(sw2, strBuf, p)
                ' The case count comes from the module variable n_wv, not from Eltenia, and it
                ' bounds the loop that follows.
                strBuf = StrTool.ValToStr(n_wv, "#0", 10) & "     $ケース数" : F_WriteLine(sw2, strBuf, p)
                For y1 = 0 To n_wv - 1
                    For x1 = 0 To Eltenia.kjk.k_n - 1
                        ' Cmb_wv(y1) picks the first gpw index, so cases are written in Cmb_wv
                        ' order and not in gpw order. For example, if Cmb_wv(0) is 2, the first
                        ' case written holds gpw(2, x1) for every pile.
                        strBuf = StrTool.ValToStr(Eltenia.gpw(Cmb_wv(y1), x1).Kju.ns, "#0", 10) & "     $" & x1 + 1 & "列目  ケース" & y1 + 1 : F_WriteLine(sw2, strBuf, p)
                        ' Each pile in each case writes its ns count and then ns rows of ci, Qi,
                        ' cj and Qj. An ns of 0 writes only the count line.
                        For i2 = 0 To Eltenia.gpw(Cmb_wv(y1), x1).Kju.ns - 1
                            strBuf = StrTool.ValToStr(Eltenia.gpw(Cmb_wv(y1), x1).Kju.ci(i2), "##0.000", 10) & StrTool.ValToStr(Eltenia.gpw(Cmb_wv(y1), x1).Kju.Qi(i2), "##0.000", 10) &
                                     StrTool.ValToStr(Eltenia.gpw(Cmb_wv(y1), x1).Kju.cj(i2), "##0.000", 10) & StrTool.ValToStr(Eltenia.gpw(Cmb_wv(y1), x1).Kju.Qj(i2), "##0.000", 10)
                            F_WriteLine(sw2, strBuf, p)
                        Next
                    Next
                Next

                ' Each value goes on a line of its own. KOK, KSO and KSH write 3 GR, 3 GS and 3 mG
                ' values each, and KFS writes 2 of each, so this section holds 33 value lines
                ' after its header.
                strBuf = "$部分係数" : F_WriteLine(sw2, strBuf, p)
                For i2 = 0 To 2
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KOK.GR(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                For i2 = 0 To 2
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KOK.GS(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                For i2 = 0 To 2
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KOK.mG(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                For i2 = 0 To 2
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KSO.GR(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                For i2 = 0 To 2
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KSO.GS(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                For i2 = 0 To 2
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KSO.mG(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                For i2 = 0 To 2
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KSH.GR(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                For i2 = 0 To 2
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KSH.GS(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                For i2 = 0 To 2
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KSH.mG(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                For i2 = 0 To 1
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KFS.GR(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                For i2 = 0 To 1
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KFS.GS(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                For i2 = 0 To 1
                    strBuf = StrTool.ValToStr(Eltenia.BKS.KFS.mG(i2), "#0.00", 10) : F_WriteLine(sw2, strBuf, p)
                Next
                strBuf = "$応答スペクトル＆固有周期" : F_WriteLine(sw2, strBuf, p)
                ' Cal_Sp and Cal_Fp are written here, before the blocks they control, so each
                ' optional block below is present exactly when its switch on this line is nonzero.
                strBuf = StrTool.ValToStr(Eltenia.blg.Cal_Sp, "0", 11) & StrTool.ValToStr(Eltenia.blg.Cal_Fp, "0", 11) & StrTool.ValToStr(Eltenia.blg.sw_cju, "0", 11) : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.blg.Gensui, "#0.00", 11) & "     $減衰定数" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.blg.Time_I, "#0.00", 11) & "     $時間間隔" : F_WriteLine(sw2, strBuf, p)
                strBuf = StrTool.ValToStr(Eltenia.blg.max_Ag, "#0.00000", 11) & "     $最大加速度" : F_WriteLine(sw2, strBuf, p)
                ' When Cal_Sp is 0 neither the spc count nor any spectrum rows are written. When
                ' it is nonzero, the count line is followed by np time and value rows.
                If Eltenia.blg.Cal_Sp <> 0 Then
                    strBuf = StrTool.ValToStr(Eltenia.spc.np, "#0", 11) : F_WriteLine(sw2, strBuf, p)
                    For i1 = 0 To Eltenia.spc.np - 1
                        strBuf = StrTool.ValToStr(Eltenia.spc.Tim(i1), "##0.000", 11) & StrTool.ValToStr(Eltenia.spc.Gal(i1), "##0.000", 11) : F_WriteLine(sw2, strBuf, p)
                    Next
                End If
                ' When Cal_Fp is nonzero, np is followed by two lines per point and then three
                ' single-value lines. For example, np = 3 writes 1 + 6 + 3 = 10 lines.
                If Eltenia.blg.Cal_Fp <> 0 Then
                    strBuf = StrTool.ValToStr(Eltenia.blg.np, "#0", 11) : F_WriteLine(sw2, strBuf, p)
                    For i1 = 0 To Eltenia.blg.np - 1
                        strBuf = StrTool.ValToStr(Eltenia.blg.DrtH(i1), "##0.00000000", 15) & StrTool.ValToStr(Eltenia.blg.jsnH(i1), "##0.000", 15) : F_WriteLine(sw2, strBuf, p)
                        ' Njsn(i1) is appended as it is, with no ValToStr formatting, after the
                        ' three width-15 fields.
                        strBuf = StrTool.ValToStr(Eltenia.blg.mdKr(i1), "##0.000", 15) & StrTool.ValToStr(Eltenia.blg.mdWr(i1), "##0.000", 15) & StrTool.ValToStr(Eltenia.blg.mdTs(i1), "##0.000", 15) & Eltenia.blg.Njsn(i1) : F_WriteLine(sw2, strBuf, p)
                    Next
                    strBuf = StrTool.ValToStr(Eltenia.blg.Cmb_Fpc, "0", 11) : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.blg.GalData, "##0.000", 11) : F_WriteLine(sw2, strBuf, p)
                    strBuf = StrTool.ValToStr(Eltenia.blg.SndData, "##0.000", 11) : F_WriteLine(sw2, strBuf, p)
                End If

                strBuf = "$任意点の断面力" : F_WriteLine(sw2, strBuf, p)
                ' For each pile, the point count comes first and then one line per point. A pile
                ' with np = 0 writes only its count line.
                For i1 = 0 To Eltenia.kjk.k_n - 1
                    strBuf = StrTool.ValToStr(Eltenia.pD(i1).np, "#0", 8) : F_WriteLine(sw2, strBuf, p)
                    For i2 = 0 To Eltenia.pD(i1).np - 1
                        strBuf = StrTool.ValToStr(Eltenia.pD(i1).Dp(i2), "##0.000", 8) : F_WriteLine(sw2, strBuf, p)
                    Next
                Next

                '# 20210127 補強工の作図
                If ELTENIA_SW(&H5) = 0 Then
                    ' kyit is set from ELTENIA_SW(&H5) after the main file lines are written but
                    ' before the companion files and CWs.Copy. Both of those therefore see the new
                    ' value, and the change stays in Eltenia after the save.
                    Eltenia.kus.kyit = 0
                Else
                    Eltenia.kus.kyit = 1
                End If
                '# 20210127 補強工の作図

                StDir = System.IO.Path.GetDirectoryName(SaveFileName)
                StFname = System.IO.Path.GetFileNameWithoutExtension(SaveFileName)

                ' KOUYIT.kyt4 in ELTENIA_PATH is written in both branches. The file named after the
                ' data file goes next to the data file when SW is 0, and into ELTENIA_PATH otherwise.
                If SW = 0 Then
                    '2020.10.05
                    Call Wrt_KouYit(StDir & "\" & StFname & ".kyt4")
                    Call Wrt_KouYit(ELTENIA_PATH & "\KOUYIT.kyt4")
                Else
                    Call Wrt_KouYit(ELTENIA_PATH & "\" & StFname & ".kyt4")
                    Call Wrt_KouYit(ELTENIA_PATH & "\KOUYIT.kyt4")
                End If

                If SW = 0 Then
                    ' As with the .kyt4 file, SW = 0 puts the .prs file next to the data file and
                    ' any other SW value puts it into ELTENIA_PATH. Only one .prs file is written
                    ' per save.
                    Call Wrt_Prst_File(StDir & "\" & StFname & ".prs")
                Else
                    Call Wrt_Prst_File(ELTENIA_PATH & "\" & StFname & ".prs")
                End If
            End Using

            ' CWs.Copy runs after the Using block has closed the data file and after both
            ' companion files have been written. It is reached only when none of those steps
            ' threw.
            CWs.Copy(Eltenia)

            ' When SW is not 0, the path, title and Dirty flag stay as they were, so saving to
            ' another place with a nonzero SW does not change which file the window refers to.
            If 0 = SW Then     '通常保存及び別名保存
                ' ELTENIA_FPATH and ELTENIA_FTitle are passed to GetFilePath together with the new
                ' file name, and the title line below then reads ELTENIA_FTitle.
                GetFilePath(SaveFileName, ELTENIA_FPATH, ELTENIA_FTitle)
                ' Left keeps Len - 4 characters, so the last four characters of ELTENIA_FTitle are
                ' dropped: "abcdef.xyz" becomes "abcdef". A title shorter than four characters
                ' gives a negative length, Left throws, and the catch leaves Dirty unchanged.
                frmMain.Text = frmMainName & Left(ELTENIA_FTitle, Len(ELTENIA_FTitle) - 4)
                ' Dirty is cleared last, so it is reset only when the data file, both companions,
                ' CWs.Copy and the title update have all succeeded.
                FState.Dirty = 0
            End If

        Catch ex As Exception
            k = 1
            ' Throw with no argument passes on the same exception with its original stack trace.
            ' The data file was opened with append set to False, so a failure during writing
            ' leaves a file that holds only the lines written before the exception.
            Throw
        End Try
    End Sub


End Module
