' Reads one Shift-JIS text data file into the shared Eltenia model, one line at a time, cutting
' each record into fixed-width columns with Mid and turning them into numbers with Val, so the
' order of the ReadLine calls is the file layout. The version number on the first line (DATA_VER)
' and the counts and switches read early on, such as kjk.k_n, njk.swa and kjk.Kei_sw, decide how
' many lines later sections take and which columns hold which values. Zero or missing values are
' replaced with fixed defaults as each section is read. After the last record the function closes
' the file, applies the ELTENIA_SW overrides, hands the finished model to CWs.Copy, sets the main
' form title and reads the coefficient file from ELTENIA_PATH. Any exception is reported in a
' message box and gives a result of 1; a full read gives 0.
Option Compare Text

Partial Module FILE_IO
    '***************************************************************** 
    ' 機能： 番号wsの入力データファイル読込み 
    '   入力： OpenFileName ・・・ 読込みファイル名称 
    '   出力： なし
    '   備考：
    '***************************************************************** 
    Function OpenFile_ws3(ByVal OpenFileName As String)

        ' i, j and k are all declared Integer. i is the main loop index, and in the width-record
        ' section it also briefly holds the length of the line.
        Dim i, j, k As Integer
        ' buf holds the most recent line from the reader, and every field is cut out of it. Each
        ' field must be parsed before the next ReadLine replaces it, and many lines are read into
        ' buf only to step past them.
        Dim buf As String
        ' b_bf carries values from older-format records (DATA_VER below 15000) to the ram0-ram2
        ' and R0-R2 arrays filled later. Element 0 is raised to 1.0 whenever it is read as zero or
        ' negative.
        Dim b_bf(10) As Double

        ' The function returns 0 on success and 1 when an exception is caught. An
        ' exception stops reading at that point and leaves in Eltenia whatever was read before it.
        Try

            ' The reader decodes the file as Shift-JIS, so name and label fields arrive as
            ' ordinary strings. The Using block disposes the reader even when a parse step throws,
            ' so the Catch below runs with the file closed.
            Using st1 As IO.StreamReader = New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                '-----------------------------------------------------------------------
                ' 基本データ
                '-----------------------------------------------------------------------
                buf = st1.ReadLine : DATA_VER = Val(buf)                    ' データ-ファイル･バージョン
                ' Two lines are used here. The first is read into buf and not parsed, and the name
                ' comes from the line after it with its outer spaces removed by Trim.
                buf = st1.ReadLine : Eltenia.kjk.gmn = Trim(st1.ReadLine)      ' 工事-名              2019/08/25

                ' Most sections start with a heading line that is read and dropped, as here.
                ' Removing or adding one of these reads shifts every later field onto the wrong
                ' line.
                buf = st1.ReadLine
                buf = st1.ReadLine
                ' Fields on this line are 8 characters wide, at columns 1-8, 9-16, 17-24 and
                ' 25-32. Val turns each slice into a number, and a slice that is blank or lies
                ' past the end of the line reads as 0.
                Eltenia.kjk.bsw = Val(Mid(buf, 1, 8))        '基本データ作成 sw （ 未使用 ）
                Eltenia.kjk.ssw = Val(Mid(buf, 9, 8))       '詳細データ作成 sw （ 旧物 ）
                ' Kei_sw later decides, for each entry up to k_n, whether the per-entry block
                ' fills kus.tp and kus.tp2 (value 0) or kus.htp and kus.htp2 (any other value).
                Eltenia.kjk.Kei_sw = Val(Mid(buf, 17, 8))      '形状 sw   0=上下、1=一般
                Eltenia.kjk.sw_Cwl = Val(Mid(buf, 25, 8))    ' = ELTENIA_SW(1)        ' ｹｰｿﾝ部材断面 ,照査 sw  1=ｹｰｿﾝ断面有り、照査もする

                buf = st1.ReadLine
                ' k_n is the count for every per-entry loop below (Fsk2, sw_C_Kei, kus, Hky, kuk,
                ' jib, gpw and pD), so it sets how many lines those sections take. With k_n of 0
                ' those loops read nothing, and the next section starts at once.
                Eltenia.kjk.k_n = Val(Mid(buf, 1, 8))                             ' 検討-函数
                Eltenia.kjk.khat_sw = Val(Mid(buf, 9, 8))                            ' モード-情報取得 sw
                Eltenia.kjk.Chinka = Val(Mid(buf, 17, 8))                            '地下水位の有無
                Eltenia.kjk.jrt_chang = Val(Mid(buf, 25, 8))                           ' ジェット 変更sw (0=no,1=yes)  V18.01 追加

                buf = st1.ReadLine
                Eltenia.njk.kij = Val(Mid(buf, 1, 8))                            '計算モード［ 0=震度法,1=分離震度法,3=一体法 ］

                buf = st1.ReadLine
                ' njk.swa chooses the layout of the block below. A value of 1 reads sw4 and hb,
                ' and a value of 3 has no bt line. Any other value reads hy in place of sw4.
                Eltenia.njk.swa = Val(Mid(buf, 1, 8))

                buf = st1.ReadLine
                Eltenia.njk.swb = Val(Mid(buf, 1, 8))

                buf = st1.ReadLine
                Eltenia.kjk.jkt = Val(Mid(buf, 1, 8))                             ' 上載荷重-底板の切断力用       
                Eltenia.kjk.sw_Hky = Val(Mid(buf, 9, 8))                            '平均か構造計算上かのｽｲｯﾁ
                Eltenia.njk.yat = Val(Mid(buf, 17, 8))                          ' 液圧のskipSW                  
                Eltenia.kjk.sw_kst_kyy = Val(Mid(buf, 25, 8))                         '裏込込みスイッチ（0=ケーソン完成,1=裏込時,2=据付)

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' lv(1) must be read before the base-point section, because each jbk.yy level read
                ' there is stored relative to it.
                Eltenia.kjk.lv(0) = Val(Mid(buf, 1, 8))                           '敷ならし-上端の高さ
                buf = st1.ReadLine
                Eltenia.kjk.lv(1) = Val(Mid(buf, 1, 8))                           'マウンド-天端の高さ
                buf = st1.ReadLine
                Eltenia.kjk.lv(2) = Val(Mid(buf, 1, 8))                           '滑動・転倒検討-法線
                buf = st1.ReadLine
                Eltenia.kjk.lv(3) = Val(Mid(buf, 1, 8))                               '函接触面-高さ
                buf = st1.ReadLine
                Eltenia.kjk.lv(4) = Val(Mid(buf, 1, 8))                               '水深

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' Each of the four wtl values has its own line, read from its first 8 characters.
                Eltenia.kjk.wtl(0) = Val(Mid(buf, 1, 8))   '前面
                buf = st1.ReadLine
                Eltenia.kjk.wtl(1) = Val(Mid(buf, 1, 8))   '背面
                buf = st1.ReadLine
                Eltenia.kjk.wtl(2) = Val(Mid(buf, 1, 8))   '中詰内
                buf = st1.ReadLine
                Eltenia.kjk.wtl(3) = Val(Mid(buf, 1, 8))   '隔室
 

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' wnm keeps the whole line as read, padding included, unlike the name above, which
                ' is trimmed.
                Eltenia.kjk.wnm = buf

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' Two lines are passed over before this one. Its four 8-character fields fill
                ' Ksw(0) to Ksw(3), and the field for index i starts at column 1 + i * 8, so index
                ' 2 starts at column 17.
                buf = st1.ReadLine
                For i = 0 To 3
                    Eltenia.kjk.Ksw(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next

                ' One line is read in either branch, so swa does not change the layout here, only
                ' which array receives the four values. The other array is not written by this
                ' block.
                If Eltenia.njk.swa = 1 Then '水平震度windowから来た場合
                    buf = st1.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.sw4(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                Else
                    '外力操作画面から来た場合
                    buf = st1.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.hy(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                End If
                buf = st1.ReadLine
                For i = 0 To 3
                    Eltenia.njk.hd(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next

                buf = st1.ReadLine
                For i = 0 To 3
                    Eltenia.njk.sw1(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next

                buf = st1.ReadLine
                For i = 0 To 3
                    Eltenia.njk.tt(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next

                buf = st1.ReadLine
                For i = 0 To 3
                    Eltenia.njk.ll(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next


                ' When swa is 3, no line is read for bt and all four entries are set to 0.0. The
                ' block from sw4/hy to hb therefore takes 9 lines with swa = 1, 7 lines with swa =
                ' 3 and 8 lines otherwise.
                If Eltenia.njk.swa <> 3 Then
                    buf = st1.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.bt(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                Else
                    For i = 0 To 3
                        Eltenia.njk.bt(i) = 0.0
                    Next
                End If


                buf = st1.ReadLine
                For i = 0 To 3
                    Eltenia.njk.sw2(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next

                buf = st1.ReadLine
                For i = 0 To 3
                    Eltenia.njk.sw3(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next

                ' hb has its own line only when swa is 1. Otherwise it is zeroed without consuming
                ' a line.
                If Eltenia.njk.swa = 1 Then
                    buf = st1.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.hb(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                Else
                    For i = 0 To 3
                        Eltenia.njk.hb(i) = 0
                    Next
                End If

                '紋々  2015/04/18
                If DATA_VER >= 15000 Then
                    ' Files of version 15000 or later store ram0, ram1 and ram2 here as three
                    ' lines of four values. Older files do not, and the same arrays are filled
                    ' later in the seismic section from b_bf, with one value repeated across all
                    ' four entries.
                    buf = st1.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.ram0(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next

                    buf = st1.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.ram1(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next

                    buf = st1.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.ram2(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                End If

                '-----------------------------------------------------------------------
                ' 計算条件
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                '体積・重量 計
                For i = 0 To 1
                    buf = st1.ReadLine
                    buf = st1.ReadLine
                    ' Each of the two gai entries takes a heading line, this switch line and then
                    ' 16 lines: a name line and a value line for each j from 0 to 3 and k from 0
                    ' to 1. That makes 18 lines per entry and 36 for the block.
                    Eltenia.gai(i).sw_v = Val(Mid(buf, 1, 11))        '体積計算方法( 0=法線間隔,1=立面図 )
                    Eltenia.gai(i).sw_h = Val(Mid(buf, 12, 11))       '上面計算方法( 0=法線間隔,1=立面図 )

                    '-- 外郭体積 --

                    For j = 0 To 3
                        For k = 0 To 1
                            '単位重量・材質名称
                            buf = st1.ReadLine
                            ' The name line is stored whole, padding included.
                            Eltenia.gai(i).NM(j, k) = buf

                            '間隔・上面・重量比他
                            buf = st1.ReadLine
                            ' Value lines use 11-character fields starting at columns 1, 12, 23,
                            ' 34, 45 and 56.
                            Eltenia.gai(i).vv(j, k) = Val(Mid(buf, 1, 11))
                            Eltenia.gai(i).xx(j, k) = Val(Mid(buf, 12, 11))
                            Eltenia.gai(i).hh(j, k) = Val(Mid(buf, 23, 11))
                            Eltenia.gai(i).yy(j, k) = Val(Mid(buf, 34, 11))
                            ' ny_sw and nt_sw are indexed by j only, so for each j the value on
                            ' the k = 1 line replaces the one from the k = 0 line.
                            Eltenia.gai(i).ny_sw(j) = Val(Mid(buf, 45, 11))
                            Eltenia.gai(i).nt_sw(j) = Val(Mid(buf, 56, 11))

                        Next
                    Next

                Next

                '-----------------------------------------------------------------------
                ' 海水単位重量
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' One line holds five 8-character fields for the snd group: a switch and then four
                ' values.
                Eltenia.snd.sw_snd = Val(Mid(buf, 1, 8))        ' 海水( 0=ケーソン自重を比重=0.7 で求める,1=比重=1.0 )
                Eltenia.snd.ksu(0) = Val(Mid(buf, 9, 8))            ' ケーソン単位体積重量
                Eltenia.snd.ksu(1) = Val(Mid(buf, 17, 8))            ' 内空水単位体積重量
                Eltenia.snd.ksu(2) = Val(Mid(buf, 25, 8))            ' 中蓋単位体積重量
                Eltenia.snd.khData = Val(Mid(buf, 33, 8))

                '-----------------------------------------------------------------------
                ' 組函上部工詳細データ
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                buf = st1.ReadLine
                Eltenia.kuk.Bane = Val(Mid(buf, 1, 10))            '背面埋設海砂の有無
                ' The flag is turned into a code. A file value of 0, which is also what a blank
                ' field gives, becomes 3, and any other value, such as 1 or 2, becomes 0.
                If Eltenia.kuk.Bane = 0 Then Eltenia.kuk.Bane = 3 Else Eltenia.kuk.Bane = 0
                Eltenia.kuk.sw_Kv = Val(Mid(buf, 11, 10))          '越流量を考える or 考えない フラグ


                buf = st1.ReadLine
                For i = 0 To 1
                    ' -- 中詰内敷砂高さ --
                    For j = 0 To Eltenia.kjk.k_n - 1
                        buf = st1.ReadLine
                        ' Fsk2 is filled for i = 0 and 1 and for each entry up to k_n: a count
                        ' line, then np lines of three 10-character values. With k_n = 2 and
                        ' counts 3, 0, 1 and 2, the block takes 4 count lines plus 6 point lines,
                        ' 10 in all, after its heading line.
                        Eltenia.Fsk2(i, j).np = Val(Mid(buf, 1, 8))         ' 点数-敷砂設定点
                        For k = 0 To Eltenia.Fsk2(i, j).np - 1
                            buf = st1.ReadLine             ' 敷高-敷砂設定点
                            Eltenia.Fsk2(i, j).StLv(k) = Val(Mid(buf, 1, 10))
                            Eltenia.Fsk2(i, j).Dval(k) = Val(Mid(buf, 11, 10))
                            Eltenia.Fsk2(i, j).Bsyk(k) = Val(Mid(buf, 21, 10))
                        Next
                    Next
                Next

                ' -- 水中仮載荷重 --

                buf = st1.ReadLine
                ' The four fsk values each have their own line.
                Eltenia.fsk.dbk = Val(Mid(buf, 1, 8))           ' 底抜け-検討力
                buf = st1.ReadLine
                Eltenia.fsk.dbn = Val(Mid(buf, 1, 8))           ' 底抜け-検討数
                buf = st1.ReadLine
                Eltenia.fsk.nen = Val(Mid(buf, 1, 8))           ' 土圧作用高-検討数
                buf = st1.ReadLine
                Eltenia.fsk.csw = Val(Mid(buf, 1, 8))           ' 仮置高-検討数


                '-----------------------------------------------------------------------
                ' 函座定着・原位置床付面幅
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' jbk.np sets how many point lines follow. Each point line holds a horizontal
                ' position and a level in 8-character fields.
                Eltenia.jbk.np = Val(Mid(buf, 1, 8))            ' 点数-函座設定点
                For i = 0 To Eltenia.jbk.np - 1
                    buf = st1.ReadLine
                    Eltenia.jbk.xx(i) = Val(Mid(buf, 1, 8))            ' 横位置-函座設定点
                    Eltenia.jbk.yy(i) = Val(Mid(buf, 9, 8))            ' 標高 MSL-函座設定点
                    ' The level is rebased on lv(1) from near the top of the file. A file level of
                    ' -5.0 with lv(1) of -8.0 is stored as 3.0, so any use of the original level
                    ' must add lv(1) back.
                    Eltenia.jbk.yy(i) = Eltenia.jbk.yy(i) - Eltenia.kjk.lv(1)
                Next

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' The two gm values come from the second line of this pair; the first line is
                ' dropped.
                Eltenia.jbk.gm(0) = Val(Mid(buf, 1, 8))            ' 函座-前面
                Eltenia.jbk.gm(1) = Val(Mid(buf, 9, 8))            ' 函座-後面

                '-----------------------------------------------------------------------
                ' 函座定着幅
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' This record holds up to eleven 8-character fields, reaching column 88. The
                ' length of the line, checked below, decides which of them are kept.
                Eltenia.cwl.tp = Val(Mid(buf, 1, 8))          ' ｹｰｿﾝ部材の断面-名称
                Eltenia.cwl.l_cw = Val(Mid(buf, 9, 8))          ' 描ｹｰｿﾝ幅
                Eltenia.cwl.Lhds = Val(Mid(buf, 17, 8))          ' 全高
                Eltenia.cwl.Tr_sw = Val(Mid(buf, 25, 8))         ' 計算ケース
                Eltenia.cwl.ly_cw = Val(Mid(buf, 33, 8))          ' ケーソンの格子数
                ' B_Ritsu and Mr_Atsu, like Tr_sw and ly_cw, are zeroed again by the short-record
                ' check below and by ELTENIA_SW(0) after loading.
                Eltenia.cwl.B_Ritsu = Val(Mid(buf, 41, 8))
                Eltenia.cwl.Mr_Atsu = Val(Mid(buf, 49, 8))
                ' cl_kbr, sw_kbr and st_kbr are cleared after loading when ELTENIA_SW(1) is 0,
                ' whatever the file holds.
                Eltenia.cwl.cl_kbr = Val(Mid(buf, 57, 8))
                Eltenia.cwl.sw_kbr = Val(Mid(buf, 65, 8))
                Eltenia.cwl.st_kbr(0) = Val(Mid(buf, 73, 8))
                Eltenia.cwl.st_kbr(1) = Val(Mid(buf, 81, 8))
                ' i holds the record length here. The For below, when it runs, reuses i as its
                ' index.
                i = Len(buf)
                ' A record of 60 characters or fewer sets Tr_sw, ly_cw, B_Ritsu and Mr_Atsu to
                ' zero, even though their columns lie within the first 56 characters. Fields from
                ' column 57 onward that the line does not reach already read as 0. A 48-character
                ' line keeps tp, l_cw and Lhds and leaves Tr_sw through st_kbr at zero. yPit, yKab
                ' and Lyds are set again from the joint record further down.
                If i <= 60 Then
                    Eltenia.cwl.Tr_sw = 0
                    Eltenia.cwl.ly_cw = 0
                    Eltenia.cwl.Lyds = 0.0
                    Eltenia.cwl.B_Ritsu = 0.0
                    Eltenia.cwl.Mr_Atsu = 0.0
                    For i = 0 To 1
                        Eltenia.cwl.yPit(i) = 0.0
                        Eltenia.cwl.yKab(i) = 0.0
                    Next
                End If

                ' -- 隔室の割合 --

                For i = 0 To 6                             ' 格子.
                    ' Seven lines follow, one value each, for sp(0) to sp(6).
                    buf = st1.ReadLine
                    Eltenia.cwl.sp(i) = Val(Mid(buf, 1, 8))
                Next

                buf = st1.ReadLine
                Eltenia.cwl.gm(0) = Val(Mid(buf, 1, 8))          ' 隔壁重量比(天端の)
                Eltenia.cwl.gm(1) = Val(Mid(buf, 9, 8))          ' 隔壁重量比(底版内面の)

                ' -- 継手突出量．飛びあごの高さ --

                buf = st1.ReadLine
                ' This line uses two field widths: four 8-character fields up to column 40, then
                ' 10-character fields from column 41 to column 110.
                Eltenia.cwl.pit(0) = Val(Mid(buf, 1, 8))          ' 後端側のPit量
                Eltenia.cwl.kab(0) = Val(Mid(buf, 9, 8))          ' 後端側の飛出し量
                Eltenia.cwl.pit(1) = Val(Mid(buf, 17, 8))         ' 先端側のPit量
                Eltenia.cwl.kab(1) = Val(Mid(buf, 25, 8))         ' 先端側の飛出し量
                Eltenia.cwl.ccl = Val(Mid(buf, 33, 8))          ' 該当函番号
                ' ork is taken from this line but stored in kjk rather than cwl.
                Eltenia.kjk.ork = Val(Mid(buf, 41, 10))         ' ケーソン底面積
                Eltenia.cwl.kGx = Val(Mid(buf, 51, 10))         ' 基本重量
                Eltenia.cwl.yPit(0) = Val(Mid(buf, 61, 10))        ' 後端側のPit量      y
                Eltenia.cwl.yPit(1) = Val(Mid(buf, 71, 10))        ' 先端側のPit量
                Eltenia.cwl.yKab(0) = Val(Mid(buf, 81, 10))        ' 後端側の飛出し量   y
                Eltenia.cwl.yKab(1) = Val(Mid(buf, 91, 10))        ' 先端側の飛出し量
                Eltenia.cwl.Lyds = Val(Mid(buf, 101, 10))        ' ケーソン幅

                ' -- カーテンウォール・中間隔壁厚 --

                buf = st1.ReadLine
                ' Six 10-character fields: the first two go to ckd.kkd and the other four to cwl.
                Eltenia.ckd.kkd(0) = Val(Mid(buf, 1, 10))        ' CW厚
                Eltenia.ckd.kkd(1) = Val(Mid(buf, 11, 10))        ' 中間隔壁厚
                Eltenia.cwl.sw_TK_cwl = Val(Mid(buf, 21, 10))
                Eltenia.cwl.TK_cwl(0) = Val(Mid(buf, 31, 10))
                Eltenia.cwl.TK_cwl(1) = Val(Mid(buf, 41, 10))
                Eltenia.cwl.sw_TKh_keta = Val(Mid(buf, 51, 10))

                '-----------------------------------------------------------------------
                ' 陸上仮置時
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' The knk value is on the second line of this pair; the first is a dropped
                ' heading.
                Eltenia.kus.knk = Val(Mid(buf, 1, 8))

                '-----------------------------------------------------------------------
                ' 滑動挙動
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                Eltenia.cal.ssw = Val(Mid(buf, 1, 8))
                '-----------------------------------------------------------------------
                '　切り欠き
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                ' CutSw and the single values around it each take one line with no heading line
                ' before it.
                Eltenia.kus.CutSw = Val(Mid(buf, 1, 8))      ' 考える:0=しない,1=する）

                '-----------------------------------------------------------------------
                ' 上載荷重-載荷距離の計算
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                Eltenia.cal.ZktlSw = Val(Mid(buf, 1, 8))        '0→計算しない  1→'する'      '上載荷重-載荷距離の計算
                Eltenia.cal.sw_Cskd = Val(Mid(buf, 9, 8))        ' 上載重量のG作用位置（0=ｹｰｿﾝ 1=中心線 )
                Eltenia.cal.jg_Cskd = Val(Mid(buf, 17, 8))        ' 上の試掘に使う中詰比重
                ' sw_Jbk_G is forced to 0 after loading when ELTENIA_SW(3) is 0, whatever this
                ' field holds.
                Eltenia.cal.sw_Jbk_G = Val(Mid(buf, 25, 8))       ' 函座の位置 ( 0=ケーソンの前,1=ケーソンの真下,
                '        2=中詰が函座巾の内にない時 )

                '-----------------------------------------------------------------------
                ' 一体法-考慮する加速度の計算
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                Eltenia.cal.cal_ork = Val(Mid(buf, 1, 8))        ' 計算式( 0=函重量, 1=函の実体積の重量 )
                ' kyh(0) and kyh(1) share the line with cal_ork, so this line fills members of
                ' both cal and kjk.
                Eltenia.kjk.kyh(0) = Val(Mid(buf, 9, 8))       '当工事の係数定義   '  計算条件で表示   (対象とする水の重量含)
                Eltenia.kjk.kyh(1) = Val(Mid(buf, 17, 8))     '当工事の計算条件-漲水時内空水位

                '-----------------------------------------------------------------------
                ' If
                '-----------------------------------------------------------------------
                buf = st1.ReadLine
                Eltenia.cal.nre_sw = Val(Mid(buf, 1, 8))        '入力 Ka-みを行う sw
                Eltenia.kjk.kkn_sw = Val(Mid(buf, 9, 8))       '函数 Ka 組上げ
                Eltenia.cal.Xb_nre(0) = Val(Mid(buf, 17, 8))        '当地点の↑
                Eltenia.cal.Xb_nre(1) = Val(Mid(buf, 25, 8))        '当地点の↑
                ' The same column-33 field is copied into sw_C_Kei for every entry up to k_n. No
                ' separate value per entry is read.
                For i = 0 To Eltenia.kjk.k_n - 1                           '2019/09/01
                    Eltenia.Hky.sw_C_Kei(i) = Val(Mid(buf, 33, 8))   'ｹｰｿﾝ単体でも全体(複数人数)でも
                Next
                Eltenia.Hky.Std_Kyd = Val(Mid(buf, 41, 8))    ' ケーソン-に対する標準偏差
                Eltenia.Hky.Yst_cal_sw = Val(Mid(buf, 49, 8))    ' ↓--地震計算時外力算定方法
                Eltenia.Hky.Tpn_shgn_sw = Val(Mid(buf, 57, 8))    ' ↑-最小位置のSw
                ' An exact 0.0, which is also what a blank field gives, is replaced with 3.0 for
                ' Xb_nre(0) and 2.0 for Xb_nre(1). Negative values are kept as read.
                If Eltenia.cal.Xb_nre(0) = 0.0 Then Eltenia.cal.Xb_nre(0) = 3.0 '2019/08/29
                If Eltenia.cal.Xb_nre(1) = 0.0 Then Eltenia.cal.Xb_nre(1) = 2.0 '2019/08/29

                '-----------------------------------------------------------------------
                ' 函設置
                '-----------------------------------------------------------------------

                For i = 0 To Eltenia.kjk.k_n - 1
                    buf = st1.ReadLine
                    ' Each pass reads one entry's block: 43 fixed lines plus Jtn_N(i) joint lines.
                    ' A wrong count in any entry shifts every entry after it.
                    Eltenia.kus.Teigen(i) = Val(Mid(buf, 1, 8))     ' trial-force
                    Eltenia.kus.ktlog(i) = Val(Mid(buf, 9, 8))     ' 外力load-combi-ｽｲｯﾁ
                    ' Kei_sw chooses only which array takes the first field. The same line also
                    ' supplies y_sw and sTeign below, so one line is read in either branch.
                    If Eltenia.kjk.Kei_sw = 0 Then
                        buf = st1.ReadLine
                        Eltenia.kus.tp(i) = Val(Mid(buf, 1, 8))      ' 使用溶接cross-section
                    Else
                        buf = st1.ReadLine
                        Eltenia.kus.htp(i) = Val(Mid(buf, 1, 8))      ' 使用溶接cross-section 2011/07
                    End If
                    Eltenia.kus.y_sw(i) = Val(Mid(buf, 9, 8))      ' 計算外力-そのもの/0=no 1=Direct
                    Eltenia.kus.sTeign(i) = Val(Mid(buf, 17, 8))     '２重箱支持力係数 ↑トレイル数 090902

                    Eltenia.kus.sTegn2(i) = Val(Mid(buf, 25, 8))     '箱数         2010/12/14
                    Eltenia.kus.Kuihon(i) = Val(Mid(buf, 33, 8))      '函の中に杭本数
                    ' A zero Teigen, sTeign or sTegn2 becomes 100.0, and a zero Kuihon becomes
                    ' 1.0. Only an exact zero triggers these defaults, so negative values pass
                    ' through.
                    If Eltenia.kus.Teigen(i) = 0.0 Then Eltenia.kus.Teigen(i) = 100.0    '2019/08/28
                    If Eltenia.kus.sTeign(i) = 0.0 Then Eltenia.kus.sTeign(i) = 100.0
                    If Eltenia.kus.sTegn2(i) = 0.0 Then Eltenia.kus.sTegn2(i) = 100.0
                    If Eltenia.kus.Kuihon(i) = 0.0 Then Eltenia.kus.Kuihon(i) = 1.0  '2018.10.18
                    buf = st1.ReadLine
                    Eltenia.kus.sa(i) = Val(Mid(buf, 1, 8))                                     ' 使用溶接sectionの計算-函数
                    Eltenia.kus.y_kk(i) = Val(Mid(buf, 9, 8))                                    ' 計算外力-その/0=no 1=100-の
                    buf = st1.ReadLine
                    Eltenia.kus.sb(i) = Val(Mid(buf, 1, 8))                                     ' 使用溶接sectionの計算-函数
                    buf = st1.ReadLine
                    Eltenia.kus.sc(i) = Val(Mid(buf, 1, 8))                                         ' 使用溶接sectionの計算-函数
                    buf = st1.ReadLine
                    Eltenia.kus.sg(i) = Val(Mid(buf, 1, 8))                                        ' 木分担-函数
                    buf = st1.ReadLine
                    Eltenia.kus.sd(i) = Val(Mid(buf, 1, 8))                               ' 断面二次-函数
                    buf = st1.ReadLine
                    Eltenia.kus.se(i) = Val(Mid(buf, 1, 8))                               ' 断面係数-函数
                    buf = st1.ReadLine
                    Eltenia.kus.sf(i) = Val(Mid(buf, 1, 8))                               ' 床付荷重-函数
                    buf = st1.ReadLine
                    Eltenia.kus.ta(i) = Val(Mid(buf, 1, 8))                               ' 使用溶接sectionの計算-函数
                    buf = st1.ReadLine
                    Eltenia.kus.tb(i) = Val(Mid(buf, 1, 8))                               ' 表面積-函数
                    buf = st1.ReadLine
                    Eltenia.kus.tl(i) = Val(Mid(buf, 1, 8))                               ' 令-函数
                    buf = st1.ReadLine
                    ' sh and si, and later TKN_hi, are read from a 16-character field instead of
                    ' 8.
                    Eltenia.kus.sh(i) = Val(Mid(buf, 1, 16))                              ' 使用溶接sectionの計算-函数
                    buf = st1.ReadLine
                    Eltenia.kus.si(i) = Val(Mid(buf, 1, 16))                              ' 令準部断面二次-函数
                    ' As at the top of the block, Kei_sw sends this one value to tp2 or htp2, and
                    ' one line is read either way.
                    If Eltenia.kjk.Kei_sw = 0 Then
                        buf = st1.ReadLine
                        Eltenia.kus.tp2(i) = Val(Mid(buf, 1, 8))      ' 使用溶接cross-section
                    Else
                        buf = st1.ReadLine
                        Eltenia.kus.htp2(i) = Val(Mid(buf, 1, 8))      ' 使用溶接cross-section 2011/06
                    End If
                    buf = st1.ReadLine
                    Eltenia.kus.TKN_hi(i) = Val(Mid(buf, 1, 16))       ' 鉄筋-き裂幅の許容値
                    buf = st1.ReadLine
                    Eltenia.kus.YK_Tks(i) = Val(Mid(buf, 1, 8))        ' ﾃｰﾌﾟﾙ式による圧縮強度
                    buf = st1.ReadLine
                    Eltenia.kus.SDN_As(i) = Val(Mid(buf, 1, 8))        ' 断面-形の当初入力値._ｵﾘﾌｨｽ名 = 断継ぎ手
                    buf = st1.ReadLine
                    Eltenia.kus.Lib_vl(i) = Val(Mid(buf, 1, 8))    'Libraryに既設箇所
                    buf = st1.ReadLine
                    Eltenia.kus.Lib_Nm(i) = Val(Mid(buf, 1, 8))    '格子数      2011/06
                    buf = st1.ReadLine
                    Eltenia.kus.Lib_Pt(i) = Val(Mid(buf, 1, 8))    '各格子の数  2011/06
                    buf = st1.ReadLine
                    Eltenia.kus.Lib_Hb(i) = Val(Mid(buf, 1, 8))    '隔壁厚      2011/06
                    buf = st1.ReadLine
                    Eltenia.kus.Lib_At(i) = Val(Mid(buf, 1, 8))    '竪壁厚      2011/06
                    buf = st1.ReadLine
                    Eltenia.kus.H(i) = Val(Mid(buf, 1, 8))               ' カーテンウォールの高さ(Cw認識)
                    buf = st1.ReadLine
                    Eltenia.kus.B(i) = Val(Mid(buf, 1, 8))               ' カーテンウォールの幅  (Cw認識)
                    buf = st1.ReadLine
                    Eltenia.kus.t1(i) = Val(Mid(buf, 1, 8))              ' CW厚(部材番号101〜）            2010/12/22
                    buf = st1.ReadLine
                    Eltenia.kus.t2(i) = Val(Mid(buf, 1, 8))              ' CW厚(部材番号201〜）　 ''     2010/12/22
                    buf = st1.ReadLine
                    Eltenia.kus.sHk(i) = Val(Mid(buf, 1, 8))               ' CW部材断面 function       2010/12/22
                    ' A negative sHk is clamped to 0, and zero or positive values are kept.
                    If Eltenia.kus.sHk(i) < 0 Then Eltenia.kus.sHk(i) = 0           ' 2019/04/
                    buf = st1.ReadLine
                    Eltenia.kus.kr(i) = Val(Mid(buf, 1, 8))               ' 鉄筋比 (コンクリート関係)     2010/12/22
                    Eltenia.kus.kr1(i) = Val(Mid(buf, 9, 8))               ' 鉄筋比 (コンクリート関係)     2010/12/22
                    Eltenia.kus.kr2(i) = Val(Mid(buf, 17, 8))               ' 鉄筋比 (コンクリート関係)     2010/12/22
                    buf = st1.ReadLine
                    ' After the 8-character joint count, the other three fields on this line are
                    ' 10 characters wide, starting at columns 9, 19 and 29.
                    Eltenia.kus.Jtn_N(i) = Val(Mid(buf, 1, 8))  'i+1                'S  継手杭の本数
                    Eltenia.kus.m_dEjt(i) = Val(Mid(buf, 9, 10))                                                '2杭の中心距離
                    Eltenia.kus.J_Jiju(i) = Val(Mid(buf, 19, 10))                                               '継手支持力係数
                    Eltenia.kus.sw_Jtn(i) = Val(Mid(buf, 29, 10))                                               '継手杭の計算ケース 0=山形' 1=個縦均分布'函 '2=個別分布
                    ' Jtn_N(i) joint lines follow. Each fills row i of JtnHyoko and Jtn_Hnti from
                    ' an 11-character field and then an 8-character one.
                    For j = 0 To Eltenia.kus.Jtn_N(i) - 1
                        buf = st1.ReadLine
                        Eltenia.kus.JtnHyoko(i, j) = Val(Mid(buf, 1, 11))                                    '継手幅
                        Eltenia.kus.Jtn_Hnti(i, j) = Val(Mid(buf, 12, 8))
                    Next

                    '掘込み部分に関する data

                    buf = st1.ReadLine
                    Eltenia.Hky.Hky(i) = Val(Mid(buf, 1, 8))                             'j=0
                    ' Hyoko(i, 0) and Hyoko(i, 1) come from 11-character fields at columns 9 and
                    ' 20, after the 8-character Hky(i).
                    Eltenia.Hky.Hyoko(i, 0) = Val(Mid(buf, 9, 11))
                    Eltenia.Hky.Hyoko(i, 1) = Val(Mid(buf, 20, 11))
                    buf = st1.ReadLine
                    Eltenia.Hky.m_dEss(i) = Val(Mid(buf, 1, 11))       ' 隔壁間距離
                    buf = st1.ReadLine
                    Eltenia.Hky.H_Jiju(i) = Val(Mid(buf, 1, 11))       ' ka支持力係数
                    buf = st1.ReadLine
                    Eltenia.Hky.Atsu_C(i) = Val(Mid(buf, 1, 11))       ' 厚,  ka周辺抵抗係数
                    buf = st1.ReadLine
                    Eltenia.Hky.TK_Num(i) = Val(Mid(buf, 1, 11))
                    ' This is the only line in the Hky run that carries two values; Kei(i) starts
                    ' at column 12.
                    Eltenia.Hky.Kei(i) = Val(Mid(buf, 12, 11))             ' 土質分布線形(0=0,1=1...)　(2009/7
                    buf = st1.ReadLine
                    Eltenia.Hky.YkKb(i) = Val(Mid(buf, 1, 11))         ' kの面から飛出し量
                    buf = st1.ReadLine
                    Eltenia.Hky.Std_j(i) = Val(Mid(buf, 1, 11))            ' 標準偏差    (施工誤差分布)-その/0=上段 1=下段
                    buf = st1.ReadLine
                    Eltenia.Hky.Std_h(i) = Val(Mid(buf, 1, 11))            ' 標準偏差      (set)-その/0=上段 1=下段
                    buf = st1.ReadLine
                    Eltenia.Hky.W_C(i) = Val(Mid(buf, 1, 11))          ' ka幅,     l=CWl(d,g等を||して在れば在力せず)
                    buf = st1.ReadLine
                    Eltenia.Hky.Atsu_S(i) = Val(Mid(buf, 1, 11))       '踏み台のH　or ｹｰｿﾝ底版の厚さ
                    buf = st1.ReadLine
                    Eltenia.Hky.Kzi(i) = Val(Mid(buf, 1, 11))      ' 現状は使っていない
                    buf = st1.ReadLine
                    Eltenia.Hky.Yst_nd(i) = Val(Mid(buf, 1, 11))       ' 陸上築造の際ケーソン設置面の位置
                    buf = st1.ReadLine
                    Eltenia.Hky.YstTgn(i) = Val(Mid(buf, 1, 11))           ' 陸上築造の際ケーソン設置面底面積
                    ' kou(i) is reset to 0 on every load. No field in the file sets it.
                    Eltenia.kus.kou(i) = 0

                Next

                ' 2019/07/05

                For i = 0 To 1                                                          ' 増し詰めｺﾝｸﾘｰﾄ段数
                    buf = st1.ReadLine
                    ' TKDan through Slt_B are read for row 0 only: seven lines for each of the two
                    ' columns, 14 lines in all, whatever k_n is.
                    Eltenia.Hky.TKDan(0, i) = Val(Mid(buf, 1, 11))             ' 掘込段数
                    buf = st1.ReadLine
                    Eltenia.Hky.TKHon(0, i) = Val(Mid(buf, 1, 11))             ' 使用本数
                    buf = st1.ReadLine
                    Eltenia.Hky.Tb_Up(0, i) = Val(Mid(buf, 1, 11))         ' スリブ分上部                   round
                    buf = st1.ReadLine
                    Eltenia.Hky.Tb_Dw(0, i) = Val(Mid(buf, 1, 11))         ' スリブ分下部                   round
                    buf = st1.ReadLine
                    Eltenia.Hky.Slt_N(0, i) = Val(Mid(buf, 1, 11))             ' スリット数
                    buf = st1.ReadLine
                    Eltenia.Hky.Slt_L(0, i) = Val(Mid(buf, 1, 11))             ' スリット長(ただしくは静荷重の長)
                    buf = st1.ReadLine
                    Eltenia.Hky.Slt_B(0, i) = Val(Mid(buf, 1, 11))             ' スリット幅(ただしくは静荷重の幅)
                Next
                For i = 0 To Eltenia.kjk.k_n - 1
                    For j = 0 To 1
                        ' Row 0 is then copied to every entry up to k_n, so all entries share the
                        ' same values. For k_n = 3, rows 1 and 2 become copies of row 0, and row 0
                        ' is copied onto itself.
                        Eltenia.Hky.TKDan(i, j) = Eltenia.Hky.TKDan(0, j)
                        Eltenia.Hky.TKHon(i, j) = Eltenia.Hky.TKHon(0, j)
                        Eltenia.Hky.Tb_Up(i, j) = Eltenia.Hky.Tb_Up(0, j)
                        Eltenia.Hky.Tb_Dw(i, j) = Eltenia.Hky.Tb_Dw(0, j)
                        Eltenia.Hky.Slt_N(i, j) = Eltenia.Hky.Slt_N(0, j)
                        Eltenia.Hky.Slt_L(i, j) = Eltenia.Hky.Slt_L(0, j)
                        Eltenia.Hky.Slt_B(i, j) = Eltenia.Hky.Slt_B(0, j)
                    Next
                Next

                ' Tau is set to 0.0 here and is not read from the file.
                Eltenia.kus.Tau = 0.0   ' 2019/04/18                   ' ２重箱の内詰厚   2009
                buf = st1.ReadLine : buf = st1.ReadLine
                ' Two lines were read just before this one; only the second is parsed.
                Eltenia.kuk.dsw = Val(Mid(buf, 1, 8))        ' 土堤高の高さ押え函数度                     2013/10/07   2.宮崎土堤高さの押さえ　0=なし scp,部分土堤押さえ  1=あり多段式ケーソン式の途中滑動の場合


                '-----------------------------------------------------------------------
                ' 滑動照査
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' nk_sw goes into cal and nk_tp into kuk, both from the same line.
                Eltenia.cal.nk_sw = Val(Mid(buf, 1, 8))           ' 内力計算( 0=砂の層だけ,1=函だけ,2=両方 )
                Eltenia.kuk.nk_tp = Val(Mid(buf, 9, 8))         ' 内力計算の断面-名称

                '-----------------------------------------------------------------------
                ' 土堤の検討法
                '-----------------------------------------------------------------------
                buf = st1.ReadLine

                buf = st1.ReadLine
                ' Both kuijsw switches come from one line, after a dropped heading line.
                Eltenia.cal.kuijsw(0) = Val(Mid(buf, 1, 8))           ' 土圧検討時の土堤-取扱い,1=土堤があった時)     土堤が函と常時(0=土堤が無
                Eltenia.cal.kuijsw(1) = Val(Mid(buf, 9, 8))           ' 土圧検討時の土堤-取扱い,1=土堤があった時)     土堤が函と地震時(0=土堤が無

                For i = 0 To Eltenia.kjk.k_n - 1

                    buf = st1.ReadLine
                    buf = st1.ReadLine
                    ' Each entry takes six lines: three pairs of a dropped line followed by a data
                    ' line.
                    Eltenia.kuk.u_n1(i) = Val(Mid(buf, 1, 8))          ' 奥行(m),   1=1m当り
                    Eltenia.kuk.u_n2(i) = Val(Mid(buf, 9, 8))          ' 奥行(↑)  2007/08/22
                    Eltenia.kuk.u_a1(i) = Val(Mid(buf, 17, 8))          ' 奥行(m),   1=1m当り
                    ' A zero u_a1 becomes 1.0.
                    If Eltenia.kuk.u_a1(i) = 0.0 Then Eltenia.kuk.u_a1(i) = 1.0
                    '内力用の函の台数          2007/08/22

                    buf = st1.ReadLine
                    buf = st1.ReadLine
                    Eltenia.kuk.nk_kr(i) = Val(Mid(buf, 1, 8))        ' 中詰内高さ
                    Eltenia.kuk.nk_kn(i) = Val(Mid(buf, 9, 8))             '函数
                    Eltenia.kuk.nk_n1(i) = Val(Mid(buf, 17, 8))        '土堤高
                    Eltenia.kuk.nk_n2(i) = Val(Mid(buf, 25, 8))         '中詰高
                    Eltenia.kuk.nk_qu(i) = Val(Mid(buf, 33, 8))        ' 土堤荷重

                    buf = st1.ReadLine
                    buf = st1.ReadLine
                    Eltenia.kuk.ng_it(i) = Val(Mid(buf, 1, 8))        ' 函数
                    Eltenia.kuk.ng_nn(i) = Val(Mid(buf, 9, 8))        ' 土堤の有無
                    ' A zero ng_it becomes 1.0, while ng_nn from the same line is kept as read.
                    If Eltenia.kuk.ng_it(i) = 0.0 Then Eltenia.kuk.ng_it(i) = 1.0
                Next


                '-----------------------------------------------------------------------
                ' 空隙
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' Ten 10-character fields on one line, at columns 1 to 100, all go into Dos.
                Eltenia.Dos.Dalph(0) = Val(Mid(buf, 1, 10))       ' 空隙ケーソン考慮時係数の上限下限など    ケーソン係数
                Eltenia.Dos.Dalph(1) = Val(Mid(buf, 11, 10))       ' 空隙ケーソン考慮時係数の上限下限など    中詰係数
                Eltenia.Dos.cs_sw(0) = Val(Mid(buf, 21, 10))       ' 空隙ケーソン考慮時係数の上限下限など    ケーソン最小位置
                Eltenia.Dos.cs_sw(1) = Val(Mid(buf, 31, 10))       ' 空隙ケーソン考慮時係数の上限下限など    中詰開始位置
                Eltenia.Dos.Kcs = Val(Mid(buf, 41, 10))       ' 安全係数Ｋ
                Eltenia.Dos.N_a = Val(Mid(buf, 51, 10))             ' 標準偏差円弧半径
                Eltenia.Dos.N_z = Val(Mid(buf, 61, 10))             ' 標準偏差円弧半径（角）     2011/09/05 追
                Eltenia.Dos.Nas = Val(Mid(buf, 71, 10))             ' 設定時の標準偏差円弧半径   大改造
                Eltenia.Dos.Nzs = Val(Mid(buf, 81, 10))             ' 設定時の標準偏差円弧半径（角）  2011/09/05 追
                Eltenia.Dos.sw_Nmm = Val(Mid(buf, 91, 10))             ' ABCD形状入力If

                For i = 0 To Eltenia.kjk.k_n - 1
                    buf = st1.ReadLine
                    ' Each entry has an ns count line, a cokjn line, one dropped line and then ns
                    ' rows.
                    Eltenia.jib(i).ns = Val(Mid(buf, 1, 8))             ' 自重鉛直下向き
                    buf = st1.ReadLine
                    Eltenia.jib(i).cokjn = Val(Mid(buf, 1, 8))             ' コンクリート同上
                    buf = st1.ReadLine
                    For j = 0 To Eltenia.jib(i).ns - 1
                        buf = st1.ReadLine
                        ' The row layout depends on the file version. From 13001 on, the first
                        ' three fields are 10 characters wide, the two 4-character switches sit at
                        ' columns 31 and 35, and the trailing value starts at column 47. Before
                        ' 13001 the first fields are 8 wide, the switches sit at 25 and 29, and
                        ' the trailing value starts at 41.
                        If DATA_VER >= 13001 Then
                            Eltenia.jib(i).hh(j) = Val(Mid(buf, 1, 10))             ' 標準偏差円弧高さ(sdns)
                            Eltenia.jib(i).c0(j) = Val(Mid(buf, 11, 10))             ' 標準偏差円弧高さ(sdns)
                            Eltenia.jib(i).kk(j) = Val(Mid(buf, 21, 10))            ' 標準偏差幅(Sdn)
                            Eltenia.jib(i).fsw(j) = Val(Mid(buf, 31, 4))           ' ↑2=ｹｰｿﾝ ３＝中詰
                            Eltenia.jib(i).Ksw(j) = Val(Mid(buf, 35, 4))           ' 標準偏差-ｹｰｿﾝ方向( 0=無, 1=有 )
                            Eltenia.jib(i).nn(j) = Val(Mid(buf, 39, 8))            ' 種別 1/round
                            ' Ksw decides what the trailing 16-character field means. With Ksw = 1
                            ' it goes to kh and ee is 0.0; with Ksw = 5 it goes to ee and kh is
                            ' 0.0. Any other Ksw leaves both at 0.0 and the field is not read.
                            If Eltenia.jib(i).Ksw(j) = 1 Then
                                '任意台形の時
                                Eltenia.jib(i).kh(j) = Val(Mid(buf, 47, 16))
                                Eltenia.jib(i).ee(j) = 0.0
                            ElseIf Eltenia.jib(i).Ksw(j) = 5 Then
                                '外向きコーナーあり
                                Eltenia.jib(i).kh(j) = 0.0
                                Eltenia.jib(i).ee(j) = Val(Mid(buf, 47, 16))
                            Else
                                Eltenia.jib(i).kh(j) = 0.0
                                Eltenia.jib(i).ee(j) = 0.0
                            End If
                        Else
                            Eltenia.jib(i).hh(j) = Val(Mid(buf, 1, 8))             ' 標準偏差円弧高さ(sdns)
                            Eltenia.jib(i).c0(j) = Val(Mid(buf, 9, 8))             ' 標準偏差円弧高さ(sdns)
                            Eltenia.jib(i).kk(j) = Val(Mid(buf, 17, 8))            ' 標準偏差幅(Sdn)
                            Eltenia.jib(i).fsw(j) = Val(Mid(buf, 25, 4))           ' ↑2=ｹｰｿﾝ ３＝中詰
                            Eltenia.jib(i).Ksw(j) = Val(Mid(buf, 29, 4))           ' 標準偏差-ｹｰｿﾝ方向( 0=無, 1=有 )
                            Eltenia.jib(i).nn(j) = Val(Mid(buf, 33, 8))            ' 種別 1/round
                            ' The same Ksw rule as above applies, with the trailing field at
                            ' column 41 in the older layout.
                            If Eltenia.jib(i).Ksw(j) = 1 Then
                                '任意台形の時
                                Eltenia.jib(i).kh(j) = Val(Mid(buf, 41, 16))
                                Eltenia.jib(i).ee(j) = 0.0
                            ElseIf Eltenia.jib(i).Ksw(j) = 5 Then
                                '外向きコーナーあり
                                Eltenia.jib(i).kh(j) = 0.0
                                Eltenia.jib(i).ee(j) = Val(Mid(buf, 41, 16))
                            Else
                                Eltenia.jib(i).kh(j) = 0.0
                                Eltenia.jib(i).ee(j) = 0.0
                            End If
                        End If
                    Next
                Next

                '-----------------------------------------------------------------------
                ' ケーソンの浮き沈み
                '-----------------------------------------------------------------------
                buf = st1.ReadLine
                ' Fix_Pin_Sw and Cw_jiku_Sw each take their own line.
                Eltenia.kjk.Fix_Pin_Sw = Val(Mid(buf, 1, 8))

                buf = st1.ReadLine
                Eltenia.kjk.Cw_jiku_Sw = Val(Mid(buf, 1, 8))

                '-----------------------------------------------------------------------
                ' 設計震度関係
                '-----------------------------------------------------------------------
                '"紋々       '2015/04/18

                If DATA_VER >= 15000 Then
                    ' From version 15000 on, the line starts with Ga_s, Gb_s and Gc_s.
                    buf = st1.ReadLine
                    Eltenia.Azk.Ga_s = Val(Mid(buf, 1, 8))
                    Eltenia.Azk.Gb_s = Val(Mid(buf, 9, 8))
                    Eltenia.Azk.Gc_s = Val(Mid(buf, 17, 8))
                Else
                    buf = st1.ReadLine
                    ' Older files put two values first, then the three G values at columns 17, 25
                    ' and 33, then a value at column 41 that becomes 1.0 when zero or negative.
                    b_bf(1) = Val(Mid(buf, 1, 8))
                    b_bf(2) = Val(Mid(buf, 9, 8))
                    Eltenia.Azk.Ga_s = Val(Mid(buf, 17, 8))
                    Eltenia.Azk.Gb_s = Val(Mid(buf, 25, 8))
                    Eltenia.Azk.Gc_s = Val(Mid(buf, 33, 8))
                    b_bf(0) = Val(Mid(buf, 41, 8))                                      ' 目の位置
                    If b_bf(0) <= 0.0 Then b_bf(0) = 1.0

                    ' Older files have no per-index ram values, so each single value here is
                    ' copied into all four entries of its array. A blank column 41 gives ram0 of
                    ' 1.0 at every index, while ram1 and ram2 take the first two fields as read.
                    For i = 0 To 3
                        Eltenia.njk.ram0(i) = b_bf(0)
                        Eltenia.njk.ram1(i) = b_bf(1)
                        Eltenia.njk.ram2(i) = b_bf(2)
                    Next
                End If
                '-----------------------------------------------------------------------
                ' "紋々'ch 2015/04/18

                If Eltenia.Azk.Ga_s <= 0.0 Then Eltenia.Azk.Ga_s = 1.0
                ' After either layout, a zero or negative Ga_s, Gb_s or Gc_s becomes 1.0, 1.3 or
                ' 1.0. A blank field reads as 0, so it also gets the default.
                If Eltenia.Azk.Gb_s <= 0.0 Then Eltenia.Azk.Gb_s = 1.3
                If Eltenia.Azk.Gc_s <= 0.0 Then Eltenia.Azk.Gc_s = 1.0

                buf = st1.ReadLine
                ' Gmc and Gms each take three values from their own line.
                Eltenia.Azk.Gmc(0) = Val(Mid(buf, 1, 8))        ' 京大式
                Eltenia.Azk.Gmc(1) = Val(Mid(buf, 9, 8))        ' 京大式
                Eltenia.Azk.Gmc(2) = Val(Mid(buf, 17, 8))        ' 京大式
                buf = st1.ReadLine
                Eltenia.Azk.Gms(0) = Val(Mid(buf, 1, 8))        ' 海域S
                Eltenia.Azk.Gms(1) = Val(Mid(buf, 9, 8))        ' 海域S
                Eltenia.Azk.Gms(2) = Val(Mid(buf, 17, 8))        ' 海域S

                buf = st1.ReadLine
                ' Each of the following eight lines fills one two-dimensional array from four
                ' 8-character fields, at positions (0,0), (0,1), (1,0) and (2,0). No other
                ' positions of these arrays are written here.
                Eltenia.Azk.Gfa(0, 0) = Val(Mid(buf, 1, 8))        ' 谷本H(58)
                Eltenia.Azk.Gfa(0, 1) = Val(Mid(buf, 9, 8))        ' 谷本S(58)
                Eltenia.Azk.Gfa(1, 0) = Val(Mid(buf, 17, 8))        ' 運輸Hr
                Eltenia.Azk.Gfa(2, 0) = Val(Mid(buf, 25, 8))        ' 運輸Sr
                buf = st1.ReadLine
                Eltenia.Azk.Gfb(0, 0) = Val(Mid(buf, 1, 8))        ' 谷本H(77)
                Eltenia.Azk.Gfb(0, 1) = Val(Mid(buf, 9, 8))        ' 谷本S(77)
                Eltenia.Azk.Gfb(1, 0) = Val(Mid(buf, 17, 8))        ' 運輸Hr
                Eltenia.Azk.Gfb(2, 0) = Val(Mid(buf, 25, 8))        ' 運輸Sr
                buf = st1.ReadLine
                Eltenia.Azk.Gfc(0, 0) = Val(Mid(buf, 1, 8))        ' 芳武H
                Eltenia.Azk.Gfc(0, 1) = Val(Mid(buf, 9, 8))        ' 芳武S
                Eltenia.Azk.Gfc(1, 0) = Val(Mid(buf, 17, 8))        ' 運輸Hr
                Eltenia.Azk.Gfc(2, 0) = Val(Mid(buf, 25, 8))        ' 運輸Sr
                buf = st1.ReadLine
                Eltenia.Azk.Gfd(0, 0) = Val(Mid(buf, 1, 8))        ' 水域Hr
                Eltenia.Azk.Gfd(0, 1) = Val(Mid(buf, 9, 8))        ' 水域Sr
                Eltenia.Azk.Gfd(1, 0) = Val(Mid(buf, 17, 8))        ' 運輸Hr
                Eltenia.Azk.Gfd(2, 0) = Val(Mid(buf, 25, 8))        ' 運輸Sr
                buf = st1.ReadLine
                Eltenia.Azk.Gfe(0, 0) = Val(Mid(buf, 1, 8))        ' 踊ポ中央H
                Eltenia.Azk.Gfe(0, 1) = Val(Mid(buf, 9, 8))        ' 踊ポ中央S
                Eltenia.Azk.Gfe(1, 0) = Val(Mid(buf, 17, 8))        ' 運輸Hr
                Eltenia.Azk.Gfe(2, 0) = Val(Mid(buf, 25, 8))        ' 運輸Sr
                buf = st1.ReadLine
                Eltenia.Azk.Gba(0, 0) = Val(Mid(buf, 1, 8))        ' 水域Hr
                Eltenia.Azk.Gba(0, 1) = Val(Mid(buf, 9, 8))        ' 水域Sr
                Eltenia.Azk.Gba(1, 0) = Val(Mid(buf, 17, 8))        ' 運輸Hr
                Eltenia.Azk.Gba(2, 0) = Val(Mid(buf, 25, 8))        ' 運輸Sr
                buf = st1.ReadLine
                Eltenia.Azk.Gbb(0, 0) = Val(Mid(buf, 1, 8))        ' 運輸Hr
                Eltenia.Azk.Gbb(0, 1) = Val(Mid(buf, 9, 8))        ' 運輸Sr
                Eltenia.Azk.Gbb(1, 0) = Val(Mid(buf, 17, 8))        ' 運輸Hr
                Eltenia.Azk.Gbb(2, 0) = Val(Mid(buf, 25, 8))        ' 運輸Sr
                buf = st1.ReadLine
                Eltenia.Azk.Gia(0, 0) = Val(Mid(buf, 1, 8))        ' Wr     ck-rem+数
                Eltenia.Azk.Gia(0, 1) = Val(Mid(buf, 9, 8))        ' WS     ck-cが鎖重で鎖重をとる設計震度
                Eltenia.Azk.Gia(1, 0) = Val(Mid(buf, 17, 8))        ' Wr_low
                Eltenia.Azk.Gia(2, 0) = Val(Mid(buf, 25, 8))        ' WS_low
                For i = 0 To 3
                    buf = st1.ReadLine
                    ' Four lines follow, each giving Ksw(i) and Kgb(i).
                    Eltenia.cal.Ksw(i) = Val(Mid(buf, 1, 8))  ' 1加速度に用いる係数を%は自動()
                    Eltenia.cal.Kgb(i) = Val(Mid(buf, 9, 8))
                Next

                '-----------------------------------------------------------------------
                ' FW及び上載荷重
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                ' fyk and fuk share one line.
                Eltenia.kjk.fyk = Val(Mid(buf, 1, 8))   ' 上載荷重-主働
                Eltenia.kjk.fuk = Val(Mid(buf, 9, 8))   ' uplift力主働
                '-----------------------------------------------------------------------
                ' 自己重量
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                ' Wl takes its own line.
                Eltenia.GNm.Wl = Val(Mid(buf, 1, 8))           ' 荷重H( 水中重量=0, 空中重量=1 )0.7ch1.0

                '-----------------------------------------------------------------------
                ' 滑動-杭
                '-----------------------------------------------------------------------
                If DATA_VER < 15000 Then
                    ' Older files have a second shared line here. Its three values fill b_bf(1),
                    ' b_bf(2) and b_bf(0), in that column order, and replace the values kept from
                    ' the seismic section. b_bf(0) is again raised to 1.0 when zero or negative,
                    ' and these values then fill ram0-ram2 of GNm and R0-R2 of GNs below.
                    buf = st1.ReadLine
                    b_bf(1) = Val(Mid(buf, 1, 8))
                    b_bf(2) = Val(Mid(buf, 9, 8))
                    b_bf(0) = Val(Mid(buf, 17, 8))            ' (自重計算モード時のみ)
                    If b_bf(0) <= 0.0 Then b_bf(0) = 1.0
                End If
                buf = st1.ReadLine
                ' GNm.np sets how many point lines follow.
                Eltenia.GNm.np = Val(Mid(buf, 1, 8))           ' 標準偏差
                For i = 0 To Eltenia.GNm.np - 1
                    buf = st1.ReadLine
                    Eltenia.GNm.hd(i) = Val(Mid(buf, 1, 8))            ' 高さH
                    Eltenia.GNm.hy(i) = Val(Mid(buf, 9, 8))            ' 高さY
                    ' Field widths on a point line are 8, 8, 4, 4, 8, 8 and 8, then 10 at column
                    ' 49 and 16 at column 59.
                    Eltenia.GNm.sw4(i) = Val(Mid(buf, 17, 4))          ' 部材Ksw
                    Eltenia.GNm.sw1(i) = Val(Mid(buf, 21, 4))          ' 部材Ksw '2019/04/11
                    Eltenia.GNm.tt(i) = Val(Mid(buf, 25, 8))           ' 混合率
                    Eltenia.GNm.ll(i) = Val(Mid(buf, 33, 8))           ' 進入Sw
                    Eltenia.GNm.bt(i) = Val(Mid(buf, 41, 8))           ' 均しコンクリート厚 Bt
                    Eltenia.GNm.hb(i) = Val(Mid(buf, 49, 10))          ' 上機
                    Eltenia.GNm.ni(i) = Val(Mid(buf, 59, 16))          ' 根入比
                    ' Newer files add three 8-character values at columns 75, 83 and 91 on each
                    ' point line. Older files repeat the shared b_bf values for every point.
                    If DATA_VER >= 15000 Then
                        Eltenia.GNm.ram0(i) = Val(Mid(buf, 75, 8))
                        Eltenia.GNm.ram1(i) = Val(Mid(buf, 83, 8))
                        Eltenia.GNm.ram2(i) = Val(Mid(buf, 91, 8))
                    Else
                        Eltenia.GNm.ram0(i) = b_bf(0)
                        Eltenia.GNm.ram1(i) = b_bf(1)
                        Eltenia.GNm.ram2(i) = b_bf(2)
                    End If
                Next

                '-----------------------------------------------------------------------
                ' 滑動-杭
                '-----------------------------------------------------------------------

                For i = 0 To 3
                    buf = st1.ReadLine
                    ' Exactly four GNs lines are read here, without any count line.
                    Eltenia.GNs.hd(i) = Val(Mid(buf, 1, 8))            ' 高さH
                    Eltenia.GNs.hy(i) = Val(Mid(buf, 9, 8))            ' 高さY
                    Eltenia.GNs.sw4(i) = Val(Mid(buf, 17, 4))          ' 部材Ksw
                    Eltenia.GNs.sw1(i) = Val(Mid(buf, 21, 4))          ' 部材Ksw '2019/04/11
                    Eltenia.GNs.tt(i) = Val(Mid(buf, 25, 8))           ' 混合率
                    Eltenia.GNs.ll(i) = Val(Mid(buf, 33, 8))           ' 進入Sw
                    Eltenia.GNs.bt(i) = Val(Mid(buf, 41, 8))           ' 均しコンクリート厚 Bt
                    Eltenia.GNs.hb(i) = Val(Mid(buf, 49, 10))          ' 上機
                    If DATA_VER >= 15000 Then
                        ' Newer files hold R0-R2 at columns 59, 67 and 75, and older ones use the
                        ' b_bf values.
                        Eltenia.GNs.R0(i) = Val(Mid(buf, 59, 8))              ' 杭水平反力比
                        Eltenia.GNs.R1(i) = Val(Mid(buf, 67, 8))              ' 杭水平反力比
                        Eltenia.GNs.R2(i) = Val(Mid(buf, 75, 8))              ' 杭水平反力比
                    Else
                        Eltenia.GNs.R0(i) = b_bf(0)
                        Eltenia.GNs.R1(i) = b_bf(1)
                        Eltenia.GNs.R2(i) = b_bf(2)
                    End If

                Next

                '-----------------------------------------------------------------------
                ' 函底面の位置の高さ
                '-----------------------------------------------------------------------
                buf = st1.ReadLine
                ' qu_Bunbo has its own line with no heading line before it.
                Eltenia.Dos.qu_Bunbo = Val(Mid(buf, 1, 8))         ' 空隙の影

                '-----------------------------------------------------------------------
                ' 根固め工基礎の転倒計算
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' sw5 is on the second of two lines, and the first is dropped. The switch line
                ' below follows the same pattern.
                Eltenia.GNs.sw5 = Val(Mid(buf, 1, 10))             ' 有無
                buf = st1.ReadLine
                buf = st1.ReadLine
                ' The three sw_sg values are stored in reverse column order: column 1 goes to
                ' index 2 and column 21 to index 0.
                Eltenia.GNs.sw_sg(2) = Val(Mid(buf, 1, 10))            ' 支 ( 0=対しない,1=する )/round
                Eltenia.GNs.sw_sg(1) = Val(Mid(buf, 11, 10))            ' 支 ( 0=対しない,1=する )/round
                Eltenia.GNs.sw_sg(0) = Val(Mid(buf, 21, 10))            ' 支 ( 0=対しない,1=する )/round
                Eltenia.GNs.sw_eg(0) = Val(Mid(buf, 31, 10))            ' 突出置度
                Eltenia.GNs.sw_eg(1) = Val(Mid(buf, 41, 10))            ' 突出置度
                Eltenia.GNs.sw_hg(0) = Val(Mid(buf, 51, 10))            ' 高さHの置度
                Eltenia.GNs.sw_hg(1) = Val(Mid(buf, 61, 10))            ' 高さHの置度
                ' sw_hg(2) is fixed at 1 and is not read from the file.
                Eltenia.GNs.sw_hg(2) = 1
                For i = 0 To 1
                    ' Only indexes 0 and 1 get the default of 2 when zero or negative, so sw_sg(2)
                    ' keeps its file value, even 0. A blank sw_eg(1) reads as 0 and becomes 2.
                    If Eltenia.GNs.sw_eg(i) <= 0 Then Eltenia.GNs.sw_eg(i) = 2
                    If Eltenia.GNs.sw_sg(i) <= 0 Then Eltenia.GNs.sw_sg(i) = 2
                    If Eltenia.GNs.sw_hg(i) <= 0 Then Eltenia.GNs.sw_hg(i) = 2
                Next
                buf = st1.ReadLine
                ' Five 11-character fields go to GNs.
                Eltenia.GNs.EpF = Val(Mid(buf, 1, 11))         ' 許容鉄筋の応用力
                Eltenia.GNs.Wlim = Val(Mid(buf, 12, 11))         ' ばね定数
                Eltenia.GNs.TKsg = Val(Mid(buf, 23, 11))         '断面二次基本設計度
                Eltenia.GNs.mdK2 = Val(Mid(buf, 34, 11))         ' 中詰者の自重 若しH杭の断面算定に用いる水平反力
                Eltenia.GNs.W_C = Val(Mid(buf, 45, 11))         '函重量 swにて取込み計(2011/06)

                buf = st1.ReadLine
                ' Five 8-character fields go to GNs.
                Eltenia.GNs.Ganmacb = Val(Mid(buf, 1, 8))              '函側面摩擦角度
                Eltenia.GNs.Betae = Val(Mid(buf, 9, 8))              'ケーソン前面と土圧作用面のなす角
                Eltenia.GNs.Ganmae = Val(Mid(buf, 17, 8))              'ケーソン前面と中詰上面のなす角(土圧作用で使用)
                Eltenia.GNs.Cb_C = Val(Mid(buf, 25, 8))              'ケーソン付着力c(土圧作用で使用)
                Eltenia.GNs.Cbr_Ck = Val(Mid(buf, 33, 8))              'ケーソン付着力c(土圧作用で使用)

                buf = st1.ReadLine
                ' SW_CAL, SW_DDCAL, SW_Ckval and SW_DKCAL each take one line.
                Eltenia.GNs.SW_CAL = Val(Mid(buf, 1, 8))
                buf = st1.ReadLine
                Eltenia.GNs.SW_DDCAL = Val(Mid(buf, 1, 8))              '杭定数?
                buf = st1.ReadLine
                Eltenia.GNs.SW_Ckval = Val(Mid(buf, 1, 8))              '中詰原?
                buf = st1.ReadLine
                Eltenia.GNs.SW_DKCAL = Val(Mid(buf, 1, 8))              '中詰原?

                buf = st1.ReadLine
                ' Ganmacl and Ganmasp come from two 10-character fields.
                Eltenia.GNs.Ganmacl = Val(Mid(buf, 1, 10))
                Eltenia.GNs.Ganmasp = Val(Mid(buf, 11, 10))

                buf = st1.ReadLine
                ' Five 10-character fields fill Clim, C0, Dk, D0 and Kk_a.
                Eltenia.GNs.Clim = Val(Mid(buf, 1, 10))              '中詰等荷重載荷重限度
                Eltenia.GNs.C0 = Val(Mid(buf, 11, 10))
                Eltenia.GNs.Dk = Val(Mid(buf, 21, 10))
                Eltenia.GNs.D0 = Val(Mid(buf, 31, 10))
                Eltenia.GNs.Kk_a = Val(Mid(buf, 41, 10))

                '-----------------------------------------------------------------------
                ' θ制約 Unique SW
                '-----------------------------------------------------------------------

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' n_wv sets how many groups follow. For each group and each entry up to k_n, a
                ' count line gives Kju.ns, followed by ns lines of four 10-character values.
                n_wv = Val(Mid(buf, 1, 10))
                ' Set_Hko_WPow(0) runs after n_wv is read and before the loop below looks up gpw
                ' through Cmb_wv(i).
                Set_Hko_WPow(0)                                     '2019/09/17
                For i = 0 To n_wv - 1
                    For j = 0 To Eltenia.kjk.k_n - 1
                        buf = st1.ReadLine
                        ' The first index of gpw is Cmb_wv(i), not i, so group i is stored at the
                        ' slot Cmb_wv gives for it.
                        Eltenia.gpw(Cmb_wv(i), j).Kju.ns = Val(Mid(buf, 1, 10))       ' "フーチング"
                        For k = 0 To Eltenia.gpw(Cmb_wv(i), j).Kju.ns - 1
                            buf = st1.ReadLine
                            Eltenia.gpw(Cmb_wv(i), j).Kju.ci(k) = Val(Mid(buf, 1, 10))     ' "間隔"
                            Eltenia.gpw(Cmb_wv(i), j).Kju.Qi(k) = Val(Mid(buf, 11, 10))     ' "γ"
                            Eltenia.gpw(Cmb_wv(i), j).Kju.cj(k) = Val(Mid(buf, 21, 10))     ' "間隔"
                            Eltenia.gpw(Cmb_wv(i), j).Kju.Qj(k) = Val(Mid(buf, 31, 10))     ' "γ"
                        Next
                    Next
                Next

                '滑動係数
                buf = st1.ReadLine
                For i = 0 To 2
                    For j = 0 To 1
                        buf = st1.ReadLine
                        ' For i from 0 to 2 and j from 0 to 1, each pass reads ten lines, 60 in
                        ' all after one dropped heading line. Each value goes into element 2 of
                        ' its array, and elements 0 and 1 are not set here.
                        Eltenia.BK(i).Gn(j).Gko(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                '自重
                        buf = st1.ReadLine
                        Eltenia.BK(i).Gn(j).GKh(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                ' 載荷重
                        buf = st1.ReadLine
                        Eltenia.BK(i).Gn(j).GPk(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                '主働土圧
                        buf = st1.ReadLine
                        Eltenia.BK(i).Gn(j).Gqk(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                '主働uplift力
                        buf = st1.ReadLine
                        Eltenia.BK(i).Gn(j).Gak(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                '漲水時水位
                        buf = st1.ReadLine
                        Eltenia.BK(i).Gn(j).Gc0(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                'すべり面付着力
                        buf = st1.ReadLine
                        Eltenia.BK(i).Gn(j).Gn0(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                '函自重
                        buf = st1.ReadLine
                        Eltenia.BK(i).Gn(j).Gh1(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                '海側
                        ' Gh1 and Gh2, like the Ga pairs below, share a line, with the second
                        ' value starting at column 11.
                        Eltenia.BK(i).Gn(j).Gh2(2) = Val(Mid(buf, 11, 10))   '限定滑動係数                '陸側
                        buf = st1.ReadLine
                        Eltenia.BK(i).Gn(j).Ga1(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                '底版前面高さ
                        Eltenia.BK(i).Gn(j).Ga2(2) = Val(Mid(buf, 11, 10))   '限定滑動係数                '中詰摩擦角
                        buf = st1.ReadLine
                        Eltenia.BK(i).Gn(j).Ga3(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                'Bot 砂利面摩擦角
                        Eltenia.BK(i).Gn(j).Ga4(2) = Val(Mid(buf, 11, 10))   '限定滑動係数                'S　　海砂面摩擦角
                    Next
                Next

                '転倒係数
                For i = 0 To 2
                    buf = st1.ReadLine
                    ' Three passes of five lines, 15 in all, again write element 2 only.
                    Eltenia.KK(i).Gko(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                '鉛直力
                    buf = st1.ReadLine
                    Eltenia.KK(i).GKh(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                'kqa　NG入り分　　？？　載荷重
                    buf = st1.ReadLine
                    Eltenia.KK(i).GPk(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                '主働土圧時
                    buf = st1.ReadLine
                    Eltenia.KK(i).Gqk(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                '主動土圧時
                    buf = st1.ReadLine
                    Eltenia.KK(i).Gak(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                '漲水時水位
                Next
                ' 引数釣込み Gsc
                For i = 0 To 1
                    buf = st1.ReadLine
                    ' Two lines give one Gsc value each, for MK(0) and MK(1).
                    Eltenia.MK(i).Gsc(2) = Val(Mid(buf, 1, 10))   '限定滑動係数                'MW切離し計算にて使用
                Next

                '--------------------------------------------------------------------"
                ' 切り砕く y
                '--------------------------------------------------------------------"

                buf = st1.ReadLine
                buf = st1.ReadLine
                ' Cal_Sp and Cal_Fp decide whether the spc block and the later point block exist
                ' in the file. A zero switch means the block is absent and nothing is read for it.
                Eltenia.blg.Cal_Sp = Val(Mid(buf, 1, 11))            ' の『有無』( 0=なし,1=あり)
                Eltenia.blg.Cal_Fp = Val(Mid(buf, 12, 11))            ' の『有無』( 0=なし,1=あり)
                buf = st1.ReadLine
                Eltenia.blg.Gensui = Val(Mid(buf, 1, 11))            ' 軸力
                buf = st1.ReadLine
                Eltenia.blg.Time_I = Val(Mid(buf, 1, 11))            ' の値
                buf = st1.ReadLine
                Eltenia.blg.max_Ag = Val(Mid(buf, 1, 11))            ' 縮み-時
                ' A zero or negative Gensui becomes 0.2, and Time_I becomes 0.01 under the same
                ' rule. max_Ag has no default.
                If Eltenia.blg.Gensui <= 0.0 Then Eltenia.blg.Gensui = 0.2
                If Eltenia.blg.Time_I <= 0.0 Then Eltenia.blg.Time_I = 0.01

                If Eltenia.blg.Cal_Sp <> 0 Then
                    buf = st1.ReadLine
                    ' spc.np sets how many lines follow, each with two 11-character values for Tim
                    ' and Gal.
                    Eltenia.spc.np = Val(Mid(buf, 1, 11))
                    For i = 0 To Eltenia.spc.np - 1
                        buf = st1.ReadLine
                        Eltenia.spc.Tim(i) = Val(Mid(buf, 1, 11))
                        Eltenia.spc.Gal(i) = Val(Mid(buf, 12, 11))
                    Next
                End If

                If Eltenia.blg.Cal_Fp <> 0 Then
                    ' Files after version 13003 give the point count on its own line; the
                    ' comparison is strict, so 13003 itself does not qualify. Earlier files have
                    ' two points and no count line.
                    If DATA_VER > 13003 Then
                        buf = st1.ReadLine
                        Eltenia.blg.np = Val(Mid(buf, 1, 11))
                    Else
                        Eltenia.blg.np = 2
                    End If
                    For i = 0 To Eltenia.blg.np - 1
                        ' Each point takes two lines: first two 15-character values, then three
                        ' 15-character values followed by free text from column 46.
                        buf = st1.ReadLine
                        Eltenia.blg.DrtH(i) = Val(Mid(buf, 1, 15))
                        Eltenia.blg.jsnH(i) = Val(Mid(buf, 16, 15))
                        buf = st1.ReadLine
                        Eltenia.blg.mdKr(i) = Val(Mid(buf, 1, 15))
                        Eltenia.blg.mdWr(i) = Val(Mid(buf, 16, 15))
                        Eltenia.blg.mdTs(i) = Val(Mid(buf, 31, 15))
                        ' Njsn takes everything after the first 45 characters, trimmed, so a line
                        ' of exactly 45 characters gives an empty label. On a shorter line the
                        ' length passed to Right is negative, and Right then raises an exception.
                        Eltenia.blg.Njsn(i) = Trim(Right(buf, buf.Length - 45))
                        ' An empty label is replaced. With k_n = 1 every point is named 地震時;
                        ' otherwise point 0 gets 地震時  港外側 and each later point gets 地震時  港内側.
                        ' Option Compare Text applies to this comparison.
                        If Eltenia.blg.Njsn(i) = "" Then
                            If Eltenia.kjk.k_n = 1 Then
                                Eltenia.blg.Njsn(i) = "地震時"
                            ElseIf i = 0 Then
                                Eltenia.blg.Njsn(i) = "地震時  港外側"
                            Else
                                Eltenia.blg.Njsn(i) = "地震時  港内側"
                            End If
                        End If
                    Next
                    buf = st1.ReadLine
                    ' Cmb_Fpc, GalData and SndData each take one line, and only when Cal_Fp is
                    ' nonzero.
                    Eltenia.blg.Cmb_Fpc = Val(Mid(buf, 1, 11))            '材料係数の
                    buf = st1.ReadLine
                    Eltenia.blg.GalData = Val(Mid(buf, 1, 11))            ' Gal 地震
                    buf = st1.ReadLine
                    Eltenia.blg.SndData = Val(Mid(buf, 1, 11))            ' 函海砂巾Bt
                End If
                ' After a dropped line, each entry up to k_n has a count line followed by that
                ' many single-value lines for pD.
                buf = st1.ReadLine
                For i = 0 To Eltenia.kjk.k_n - 1
                    buf = st1.ReadLine
                    Eltenia.pD(i).np = Val(Mid(buf, 1, 8))
                    For j = 0 To Eltenia.pD(i).np - 1
                        buf = st1.ReadLine
                        Eltenia.pD(i).Dp(j) = Val(Mid(buf, 1, 8))
                    Next
                Next

                ' The reader is closed here, inside the Using block, so the data file is released
                ' before the overrides, the copy and the coefficient-file read that follow.
                st1.Close()
                ' These ELTENIA_SW checks run after the whole file is read, so a zero flag overrides
                ' whatever the file holds for the matching fields.
                If ELTENIA_SW(0) = 0 Then
                    ' These are the same seven fields that the short-record check zeroes. Because
                    ' this runs after the joint record has been read, yPit, yKab and Lyds are also
                    ' left at zero here.
                    Eltenia.cwl.Tr_sw = 0
                    Eltenia.cwl.ly_cw = 0
                    Eltenia.cwl.B_Ritsu = 0.0
                    Eltenia.cwl.Mr_Atsu = 0.0
                    For i = 0 To 1
                        Eltenia.cwl.yPit(i) = 0.0
                        Eltenia.cwl.yKab(i) = 0.0
                    Next
                    Eltenia.cwl.Lyds = 0.0
                End If
                If ELTENIA_SW(1) = 0 Then
                    ' ELTENIA_SW(1) at 0 clears the four fields read from columns 57 to 88 of the
                    ' width record.
                    Eltenia.cwl.cl_kbr = 0
                    Eltenia.cwl.sw_kbr = 0
                    Eltenia.cwl.st_kbr(0) = 0
                    Eltenia.cwl.st_kbr(1) = 0
                End If
                If ELTENIA_SW(3) = 0 Then Eltenia.cal.sw_Jbk_G = 0
                ' sw_Kui_Spc is not read from the file. It follows ELTENIA_SW(7) alone: 0 when the
                ' flag is 0 and 1 otherwise.
                If ELTENIA_SW(7) = 0 Then                               ' 12/14
                    Eltenia.cal.sw_Kui_Spc = 0
                Else
                    Eltenia.cal.sw_Kui_Spc = 1
                End If

                ' This runs after all defaults and ELTENIA_SW overrides, so CWs.Copy is given the
                ' final state of Eltenia.
                CWs.Copy(Eltenia)

                ' The last four characters of ELTENIA_FTitle are dropped; for example, "abc.dat" gives
                ' "abc". The title comes from ELTENIA_FTitle, not from OpenFileName. A title shorter
                ' than four characters makes the length passed to Left negative, and Left then
                ' raises an exception.
                frmMain.Text = frmMainName & Left(ELTENIA_FTitle, Len(ELTENIA_FTitle) - 4)

                ' The coefficient file is read from ELTENIA_PATH, not from the folder of OpenFileName,
                ' and only after the model has been filled.
                Read_B_KS_Data(ELTENIA_PATH & "\G_KS.COF", 0)

            End Using
        Catch ex As Exception
            'エラー処理
            MsgBox("ファイルの読み込みに失敗しました。" & Chr(13) & ex.Message, MsgBoxStyle.Critical, "ファイルエラー")
            i = 1
            ' The message box is shown before 1 is returned. If the exception comes before them,
            ' CWs.Copy, the title change and the coefficient read do not run.
            Return 1
        End Try
        ' The function has no declared return type, so the caller receives an Object holding the
        ' Integer 0 after a full read.
        Return 0
    End Function


End Module
