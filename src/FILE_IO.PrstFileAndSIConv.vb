' Saves and restores a settings text file for the Eltenia model in Shift-JIS with fixed-width
' fields, and converts loaded model data to SI units and into a resampled level table. The writer
' and reader must step through the same sequence of header and data lines, so a line added to one
' needs the same line at the same place in the other. Both size their loops by current Eltenia
' counts (Kt_Num, Kt_Kui(i).ns, kjk.k_n, jbk.np), not by anything stored in the file, so a file
' reads back correctly only while those counts match the ones used when it was written. SI_Conv
' scales values in place and then sets DATA_VER, while FskDt_Conv fills Fsk2(1, j) from fsk, kjk
' levels and jib(j).hh(0).
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text
Imports System.Security
Imports ExcelCreator.Xlsx

Partial Module FILE_IO

    '***************************************************************************************************
    '　機能：工事諸元ファイルを書き込む処理
    '
    '　引数：Filename　：　(I) フォルダパス＋ファイル名
    '
    '　戻値：0：正常終了、1：エラー終了
    '
    '　備考：
    '***************************************************************************************************
    Public Function Wrt_Prst_File(ByVal Filename As String) As Integer


        Dim wrtbuf As String = ""
        Dim pcnt As Integer
        Dim i As Integer

        pcnt = 0

        Try
            ' Append is False, so an existing file is replaced; the Shift-JIS encoding must stay
            ' the same as the one Read_Prst_File decodes with.
            Using Sw As New StreamWriter(Filename, False, System.Text.Encoding.GetEncoding("Shift-JIS"))


                ' Header lines carry no data; the reader discards each with a bare ReadLine, so
                ' they only keep the line sequence in step.
                wrtbuf = "総当たり計算"
                F_WriteLine(Sw, wrtbuf, pcnt)

                ' Scalar values are written with width 11 before a $ remark, and the reader passes
                ' Mid(buf, 1, 11) to Val, so the remark after column 11 plays no part on load.
                wrtbuf = StrTool.ValToStr(Eltenia.Prst.khn.ItaDifFlg, "#0", 11) & "                    $各杭の肉厚を個別に総当たりする  0：しない  1:する"
                F_WriteLine(Sw, wrtbuf, pcnt)

                wrtbuf = StrTool.ValToStr(Eltenia.Prst.khn.ZaiDifFlg, "#0", 11) & "                    $各杭の材質を個別に総当たりする  0：しない  1:する"
                F_WriteLine(Sw, wrtbuf, pcnt)

                wrtbuf = StrTool.ValToStr(Eltenia.Prst.khn.BziAutoFlg, "#0", 11) & "                    $部材形状の自動調節　0:自動調節しない  1:自動調節する"
                F_WriteLine(Sw, wrtbuf, pcnt)



                '-------------------------------------------------------------------

                wrtbuf = "杭径設定フラグ"
                F_WriteLine(Sw, wrtbuf, pcnt)


                wrtbuf = ""
                ' The loop includes Kt_Num, so Kt_Num + 1 flags of width 4 share one line; with
                ' flags 1, 0, 1 the reader slices them at columns 1, 5 and 9.
                For i = 0 To Eltenia.kus.Kt_Num
                    wrtbuf = wrtbuf & StrTool.ValToStr(Eltenia.Prst.khn.Kei.chkFlg(i), "#0", 4)
                Next

                F_WriteLine(Sw, wrtbuf, pcnt)

                wrtbuf = "全杭肉厚設定フラグ"
                F_WriteLine(Sw, wrtbuf, pcnt)

                Dim j As Integer

                For i = 0 To Eltenia.kus.Kt_Num
                    wrtbuf = ""
                    ' Each line holds the all-select flag in columns 1-4, then one flag per entry
                    ' 0 to ns - 1 of that pile, so flag j starts at column 5 + j * 4.
                    wrtbuf = wrtbuf & StrTool.ValToStr(Eltenia.Prst.khn.Atsu(i).AllSlctFlg, "#0", 4)
                    For j = 0 To Eltenia.kus.Kt_Kui(i).ns - 1
                        wrtbuf = wrtbuf & StrTool.ValToStr(Eltenia.Prst.khn.Atsu(i).chkFlg(j), "#0", 4)
                    Next
                    wrtbuf = wrtbuf & "    $φ" & Eltenia.kus.Kt_Kui(i).Kuikei
                    F_WriteLine(Sw, wrtbuf, pcnt)
                Next

                wrtbuf = "各杭肉厚設定フラグ"
                F_WriteLine(Sw, wrtbuf, pcnt)

                ' Writes k_n times (Kt_Num + 1) lines, index i outer and pile j inner; the reader
                ' must nest its loops the same way or values land in the wrong kAtsu(i, j).
                For i = 0 To Eltenia.kjk.k_n - 1
                    For j = 0 To Eltenia.kus.Kt_Num
                        wrtbuf = ""
                        wrtbuf = wrtbuf & StrTool.ValToStr(Eltenia.Prst.khn.kAtsu(i, j).AllSlctFlg, "#0", 4)
                        For k As Integer = 0 To Eltenia.kus.Kt_Kui(j).ns - 1
                            wrtbuf = wrtbuf & StrTool.ValToStr(Eltenia.Prst.khn.kAtsu(i, j).chkFlg(k), "#0", 4)
                        Next
                        wrtbuf = wrtbuf & "    $φ" & Eltenia.kus.Kt_Kui(j).Kuikei & "(" & i + 1 & "列目)"
                        F_WriteLine(Sw, wrtbuf, pcnt)
                    Next
                Next

                wrtbuf = "全杭材質設定フラグ"
                F_WriteLine(Sw, wrtbuf, pcnt)

                wrtbuf = ""
                ' The material flag count is fixed at four, independent of any model count.
                For i = 0 To 3
                    wrtbuf = wrtbuf & StrTool.ValToStr(Eltenia.Prst.khn.Zai.chkFlg(i), "#0", 4)
                Next
                F_WriteLine(Sw, wrtbuf, pcnt)

                wrtbuf = "各杭材質設定フラグ"
                F_WriteLine(Sw, wrtbuf, pcnt)

                For i = 0 To Eltenia.kjk.k_n - 1
                    wrtbuf = ""
                    For j = 0 To 3
                        wrtbuf = wrtbuf & StrTool.ValToStr(Eltenia.Prst.khn.kZai(i).chkFlg(j), "#0", 4)
                    Next
                    wrtbuf = wrtbuf & "    $" & i + 1 & "列目"
                    F_WriteLine(Sw, wrtbuf, pcnt)
                Next

                ' The four ksu_a values go out in index order 0 to 3, one per line, and are read
                ' back in that order.
                wrtbuf = StrTool.ValToStr(Eltenia.Prst.Std.Jbk.ksu_a(0), "#0.00", 11) & "                    $上部工左端から杭軸(1列目)の係数"
                F_WriteLine(Sw, wrtbuf, pcnt)
                wrtbuf = StrTool.ValToStr(Eltenia.Prst.Std.Jbk.ksu_a(1), "#0.00", 11) & "                    $杭軸(1列目)から杭軸(2列目)の係数"
                F_WriteLine(Sw, wrtbuf, pcnt)
                wrtbuf = StrTool.ValToStr(Eltenia.Prst.Std.Jbk.ksu_a(2), "#0.00", 11) & "                    $杭軸(2列目)から杭軸(3列目)の係数"
                F_WriteLine(Sw, wrtbuf, pcnt)
                wrtbuf = StrTool.ValToStr(Eltenia.Prst.Std.Jbk.ksu_a(3), "#0.00", 11) & "                    $杭軸(3列目)から上部工右端の係数"
                F_WriteLine(Sw, wrtbuf, pcnt)
                wrtbuf = StrTool.ValToStr(Eltenia.Prst.Std.Kui.ksu_d, "#0.00", 11) & "                    $杭の埋め込み長(鉛直方向長さ)の係数"
                F_WriteLine(Sw, wrtbuf, pcnt)
                wrtbuf = StrTool.ValToStr(Eltenia.Prst.Std.Kui.marume, "#0.00", 11) & "                    $杭長の丸め単位"
                F_WriteLine(Sw, wrtbuf, pcnt)

                ' The count is written for reference only. The reader skips this line and uses the
                ' current Eltenia.jbk.np instead.
                wrtbuf = StrTool.ValToStr(Eltenia.jbk.np, "#0", 11) & "                    $上部工構成点数"

                F_WriteLine(Sw, wrtbuf, pcnt)

                wrtbuf = ""

                ' These flags have no leading value, so flag i starts at column 1 + i * 4.
                For i = 0 To Eltenia.jbk.np - 1
                    wrtbuf = wrtbuf & StrTool.ValToStr(Eltenia.Prst.Std.Jbk.ZahyoFlg(i), "#0", 4)
                Next
                wrtbuf = wrtbuf & "    $上部工座標連動フラグ"

                F_WriteLine(Sw, wrtbuf, pcnt)

                wrtbuf = StrTool.ValToStr(Eltenia.Prst.Std.Ctn.Kaburi1, "#0.000", 11) & "                    $カーテン版のかぶり厚さ1"
                F_WriteLine(Sw, wrtbuf, pcnt)
                wrtbuf = StrTool.ValToStr(Eltenia.Prst.Std.Ctn.Kaburi2, "#0.000", 11) & "                    $カーテン版のかぶり厚さ2"
                F_WriteLine(Sw, wrtbuf, pcnt)
                wrtbuf = StrTool.ValToStr(Eltenia.Prst.Std.Ctn.Slope, "#0.000", 11) & "                    $カーテン版の斜面勾配"
                F_WriteLine(Sw, wrtbuf, pcnt)
                wrtbuf = StrTool.ValToStr(Eltenia.Prst.Std.Ctn.IchiFlg, "#0", 11) & "                    $カーテン版前面位置と上部工前面位置を合わせる　0:合わせない　1：合わせる"
                F_WriteLine(Sw, wrtbuf, pcnt)

            End Using

        Catch ex As Exception
            ' Any exception, including one from opening the file, ends the write with 1; the Using
            ' block still closes the writer.
            Return 1

        End Try

        Return 0

    End Function

    '***************************************************************************************************
    '　機能：工事諸元ファイルを読込む処理
    '
    '　引数：Moji　：　(I) フォルダパス＋ファイル名
    '
    '　戻値：0：正常終了、1：エラー終了
    '
    '　備考：
    '***************************************************************************************************
    Public Function Read_Prst_File(ByVal Moji As String) As Integer
        '
        Dim FilePath As String
        Dim filename As String
        Dim FileFullPath As String
        Dim buf As String
        Dim i As Integer, k As Integer
        Dim j As Integer
        Dim cnt As Integer


        ' The extension of Moji is replaced by .prs, so dir\job.dat opens dir\job.prs; the writer
        ' uses its argument unchanged.
        FilePath = System.IO.Path.GetDirectoryName(Moji)
        filename = System.IO.Path.GetFileNameWithoutExtension(Moji)
        FileFullPath = FilePath & "\" & filename & ".prs"

        Try
            Using sr As New System.IO.StreamReader(FileFullPath, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' The first read skips the header; each setting then comes from the first 11
                ' characters through Val, which yields 0 for an empty or non-numeric field.
                buf = sr.ReadLine
                buf = sr.ReadLine
                Eltenia.Prst.khn.ItaDifFlg = Val(Mid(buf, 1, 11))
                buf = sr.ReadLine
                Eltenia.Prst.khn.ZaiDifFlg = Val(Mid(buf, 1, 11))

                buf = sr.ReadLine
                Eltenia.Prst.khn.BziAutoFlg = Val(Mid(buf, 1, 11))

                '==========================================================================================================================================================================

                cnt = 0
                ' cnt counts flags equal to 1 and is also the next free slot in the slct_ arrays;
                ' the first read skips the section header, the second gets the packed flag line.
                buf = sr.ReadLine()
                buf = sr.ReadLine()
                For i = 0 To Eltenia.kus.Kt_Num
                    ' Only a flag of exactly 1 selects a pile: its index goes to slct_KeiID and
                    ' its Kuikei to slct_Kei at position cnt, so flags 1, 0, 1 give slct_KeiID =
                    ' {0, 2} and slct_n = 2.
                    Eltenia.Prst.khn.Kei.chkFlg(i) = CInt(Val(Mid(buf, 1 + i * 4, 4)))
                    If Eltenia.Prst.khn.Kei.chkFlg(i) = 1 Then
                        Eltenia.Prst.khn.Kei.slct_KeiID(cnt) = i
                        Eltenia.Prst.khn.Kei.slct_Kei(cnt) = Eltenia.kus.Kt_Kui(i).Kuikei
                        cnt += 1
                    End If
                Next i
                ' slct_n marks how many leading slct_ entries are valid; entries past it from an
                ' earlier load are not cleared.
                Eltenia.Prst.khn.Kei.slct_n = cnt

                buf = sr.ReadLine()
                ' After one header read, exactly Kt_Num + 1 lines are read here. Selected
                ' thicknesses are taken from Kt_Kui(i).Atsu(j), so the list reflects the current
                ' pile data, not values stored in the file.
                For i = 0 To Eltenia.kus.Kt_Num
                    cnt = 0
                    buf = sr.ReadLine()
                    Eltenia.Prst.khn.Atsu(i).AllSlctFlg = Val(Mid(buf, 1, 4))
                    For j = 0 To Eltenia.kus.Kt_Kui(i).ns - 1
                        Eltenia.Prst.khn.Atsu(i).chkFlg(j) = Val(Mid(buf, 5 + j * 4, 4))
                        If Eltenia.Prst.khn.Atsu(i).chkFlg(j) = 1 Then
                            Eltenia.Prst.khn.Atsu(i).slct_Atsu(cnt) = Eltenia.kus.Kt_Kui(i).Atsu(j)
                            cnt += 1
                        End If
                    Next

                    Eltenia.Prst.khn.Atsu(i).slct_n = cnt
                Next i

                '-------------------------------------------------------------------------
                buf = sr.ReadLine()
                ' Same nesting as the writer, index i outer and pile j inner, with cnt restarted
                ' per line so each kAtsu(i, j) gets its own slct_n.
                For i = 0 To Eltenia.kjk.k_n - 1
                    For j = 0 To Eltenia.kus.Kt_Num
                        cnt = 0
                        buf = sr.ReadLine()
                        Eltenia.Prst.khn.kAtsu(i, j).AllSlctFlg = Val(Mid(buf, 1, 4))
                        For k = 0 To Eltenia.kus.Kt_Kui(j).ns - 1
                            Eltenia.Prst.khn.kAtsu(i, j).chkFlg(k) = Val(Mid(buf, 5 + k * 4, 4))
                            If Eltenia.Prst.khn.kAtsu(i, j).chkFlg(k) = 1 Then
                                Eltenia.Prst.khn.kAtsu(i, j).slct_Atsu(cnt) = Eltenia.kus.Kt_Kui(j).Atsu(k)
                                cnt += 1
                            End If
                        Next

                        Eltenia.Prst.khn.kAtsu(i, j).slct_n = cnt
                    Next j
                Next i

                '-------------------------------------------------------------------------

                buf = sr.ReadLine()
                buf = sr.ReadLine()
                cnt = 0
                ' Here slct_Zai stores the flag index itself, so flags 0, 1, 1, 0 give slct_Zai =
                ' {1, 2} and slct_n = 2.
                For i = 0 To 3
                    Eltenia.Prst.khn.Zai.chkFlg(i) = CInt(Val(Mid(buf, 1 + i * 4, 4)))
                    If Eltenia.Prst.khn.Zai.chkFlg(i) = 1 Then
                        Eltenia.Prst.khn.Zai.slct_Zai(cnt) = i
                        cnt += 1
                    End If
                Next
                Eltenia.Prst.khn.Zai.slct_n = cnt

                buf = sr.ReadLine
                ' One line per index 0 to k_n - 1 with four flags each, and cnt reset for every
                ' line.
                For i = 0 To Eltenia.kjk.k_n - 1
                    cnt = 0
                    buf = sr.ReadLine()
                    For j = 0 To 3
                        Eltenia.Prst.khn.kZai(i).chkFlg(j) = CInt(Val(Mid(buf, 1 + j * 4, 4)))
                        If Eltenia.Prst.khn.kZai(i).chkFlg(j) = 1 Then
                            Eltenia.Prst.khn.kZai(i).slct_Zai(cnt) = j
                            cnt += 1
                        End If
                    Next
                    Eltenia.Prst.khn.kZai(i).slct_n = cnt
                Next

                ' No header precedes the coefficients, so this read already holds ksu_a(0).
                buf = sr.ReadLine()

                Eltenia.Prst.Std.Jbk.ksu_a(0) = Val(Mid(buf, 1, 11))
                buf = sr.ReadLine()
                Eltenia.Prst.Std.Jbk.ksu_a(1) = Val(Mid(buf, 1, 11))
                buf = sr.ReadLine()
                Eltenia.Prst.Std.Jbk.ksu_a(2) = Val(Mid(buf, 1, 11))
                buf = sr.ReadLine()
                Eltenia.Prst.Std.Jbk.ksu_a(3) = Val(Mid(buf, 1, 11))
                buf = sr.ReadLine()
                Eltenia.Prst.Std.Kui.ksu_d = Val(Mid(buf, 1, 11))
                buf = sr.ReadLine()
                Eltenia.Prst.Std.Kui.marume = Val(Mid(buf, 1, 11))

                buf = sr.ReadLine()
                buf = sr.ReadLine()
                ' If the flag line is shorter than np fields, Mid returns an empty string and Val
                ' gives 0, so missing flags load as 0.
                For i = 0 To Eltenia.jbk.np - 1
                    Eltenia.Prst.Std.Jbk.ZahyoFlg(i) = CInt(Val(Mid(buf, 1 + i * 4, 4)))
                Next

                buf = sr.ReadLine()
                Eltenia.Prst.Std.Ctn.Kaburi1 = Val(Mid(buf, 1, 11))
                buf = sr.ReadLine()
                Eltenia.Prst.Std.Ctn.Kaburi2 = Val(Mid(buf, 1, 11))
                buf = sr.ReadLine()
                Eltenia.Prst.Std.Ctn.Slope = Val(Mid(buf, 1, 11))
                buf = sr.ReadLine()
                Eltenia.Prst.Std.Ctn.IchiFlg = Val(Mid(buf, 1, 11))

            End Using

        Catch ex As Exception
            ' Any exception returns 1, for example a missing file or an index past an array bound;
            ' fields assigned before the failure keep their new values.
            Return 1
        End Try

        Return 0

    End Function

    ''' <summary>
    ''' Writes one line and advances the caller's counter through ByRef, so the counter equals the
    ''' number of lines written by these calls.
    ''' </summary>
    Public Sub F_WriteLine(ByVal Sr As IO.StreamWriter, ByVal wk As String, ByRef p As Integer)

        Sr.WriteLine(wk)
        p = p + 1

    End Sub

    ''' <summary>
    ''' Converts the loaded model in place by multiplying with a gravity factor and rounding through
    ''' Marume.rnd455. Nothing here checks DATA_VER before scaling, so a second call would scale
    ''' everything again.
    ''' </summary>
    Public Sub SI_Conv()
        '--- 変換前　(単位　[tonf],[tonfm],[m])

        '--- 震度 ↓
        Eltenia.ckd.kkd(0) = Marume.rnd455(Eltenia.ckd.kkd(0) / 100.0# * 9.8, 0.0#, 0)
        ' Both entries are divided by 100 and scaled by 9.8, so 20 becomes 0.2 * 9.8 = 1.96 before
        ' rounding.
        Eltenia.ckd.kkd(1) = Marume.rnd455(Eltenia.ckd.kkd(1) / 100.0# * 9.8, 0.0#, 0)

        ' These four use 9.81, so 2.4 becomes 23.544 before rounding.
        Eltenia.jbk.gm(0) = Marume.rnd455(Eltenia.jbk.gm(0) * 9.81, 1.0, 0)
        Eltenia.jbk.gm(1) = Marume.rnd455(Eltenia.jbk.gm(1) * 9.81, 1.0, 0)
        Eltenia.cwl.gm(0) = Marume.rnd455(Eltenia.cwl.gm(0) * 9.81, 1.0, 0)
        Eltenia.cwl.gm(1) = Marume.rnd455(Eltenia.cwl.gm(1) * 9.81, 1.0, 0)

        Eltenia.kjk.ork = Marume.rnd455(Eltenia.kjk.ork / 100.0# * 9.8, 0.0#, 0)


        ' pit and kab are multiplied by 10 without rounding.
        Eltenia.cwl.pit(0) = Eltenia.cwl.pit(0) * 10.0#
        Eltenia.cwl.kab(0) = Eltenia.cwl.kab(0) * 10.0#

        ' Index 1 is overwritten with the converted index 0 rather than converted itself, so both
        ' entries end up equal; the same holds for nk_qu just below.
        Eltenia.cwl.pit(1) = Eltenia.cwl.pit(0)
        Eltenia.cwl.kab(1) = Eltenia.cwl.kab(0)

        '--- 上載圧 ↓
        Eltenia.kuk.nk_qu(0) = Marume.rnd455(Eltenia.kuk.nk_qu(0) * 9.80665, 0.001, 0)
        Eltenia.kuk.nk_qu(1) = Eltenia.kuk.nk_qu(0)

        '--- 地盤物性 ↓

        For j As Integer = 0 To Eltenia.jib(0).ns - 1
            ' Only jib(0) is converted, over its ns layers; c0 and kk use 9.80665, so 1.5 becomes
            ' 14.709975 before rounding.
            Eltenia.jib(0).c0(j) = Marume.rnd455(Eltenia.jib(0).c0(j) * 9.80665, 3.0, 0)
            Eltenia.jib(0).kk(j) = Marume.rnd455(Eltenia.jib(0).kk(j) * 9.80665, 3.0, 0)
            ' kh is scaled by 1000 * 9.8 = 9800 and ee by 10 * 9.8 = 98, so kh = 0.5 becomes 4900
            ' before rounding.
            Eltenia.jib(0).kh(j) = Marume.rnd455(Eltenia.jib(0).kh(j) * 1000.0# * 9.8, 1.0, 0)
            Eltenia.jib(0).ee(j) = Marume.rnd455(Eltenia.jib(0).ee(j) * 10.0# * 9.8, 1.0, 0)
        Next j

        '--- 外力
        For i As Integer = 0 To 1
            ' Covers every vv and hh entry of gai(0) and gai(1) for k 0 to 3 and j 0 to 1, sixteen
            ' values per array.
            For k As Integer = 0 To 3
                For j As Integer = 0 To 1
                    Eltenia.gai(i).vv(k, j) = Marume.rnd455(Eltenia.gai(i).vv(k, j) * 9.80665, 3.0, 0)
                    Eltenia.gai(i).hh(k, j) = Marume.rnd455(Eltenia.gai(i).hh(k, j) * 9.80665, 3.0, 0)
                Next j
            Next k
        Next i

        ' DATA_VER is set only after all scaling above has run.
        DATA_VER = 2110

    End Sub


    ''' <summary>
    ''' For j = 0 and 1, builds a descending level table fsk(j) from fixed levels and fsk values,
    ''' resamples it onto levels from kjk.lv downward, and stores the result in Eltenia.Fsk2(1, j).
    ''' </summary>
    Public Sub FskDt_Conv()
        Dim i As Integer, k As Integer
        Dim j As Integer
        Dim fsk_Sum As Fushoku_New
        Dim fsk(1) As Fushoku_New
        Dim StLv As Double

        ' fsk_Sum is initialised once and reused for both j.
        fsk_Sum.Init()

        For j = 0 To 1
            fsk(j).Init()

            ' 999.0 serves as the topmost level, so Dval(0) covers the range from it down to
            ' wtl(1).
            fsk(j).StLv(0) = 999.0
            fsk(j).Dval(0) = Eltenia.fsk.fsk(0)

            fsk(j).StLv(1) = Eltenia.kjk.wtl(1)
            fsk(j).Dval(1) = Eltenia.fsk.fsk(1)

            fsk(j).StLv(2) = Eltenia.kjk.wtl(2) - 1.0#
            fsk(j).Dval(2) = Eltenia.fsk.fsk(2)

            ' With bgh = 0 the table has 4 levels and fsk(4) starts at hh(0); otherwise fsk(3)
            ' covers hh(0) down to hh(0) - bgh, fsk(4) starts there, and the table has 5 levels.
            If Eltenia.fsk.bgh = 0.0# Then
                fsk(j).StLv(3) = Eltenia.jib(j).hh(0)
                fsk(j).Dval(3) = Eltenia.fsk.fsk(4)
                fsk(j).np = 4
            Else
                fsk(j).StLv(3) = Eltenia.jib(j).hh(0)
                fsk(j).Dval(3) = Eltenia.fsk.fsk(3)

                fsk(j).StLv(4) = Eltenia.jib(j).hh(0) - Eltenia.fsk.bgh
                fsk(j).Dval(4) = Eltenia.fsk.fsk(4)
                fsk(j).np = 5
            End If


            ' The resampled table starts at lv(1) and adds each table level strictly below it, so
            ' levels 999, 2.0, -1.0, -5.0 with lv(1) = 3.0 give 3.0, 2.0, -1.0, -5.0 and np = 4.
            fsk_Sum.StLv(0) = Eltenia.kjk.lv(1)
            fsk_Sum.np = 1

            For i = 0 To fsk(j).np - 1
                If Eltenia.kjk.lv(1) > fsk(j).StLv(i) Then

                    fsk_Sum.StLv(fsk_Sum.np) = fsk(j).StLv(i)
                    fsk_Sum.np += 1
                End If
            Next

            Dim StLv_U As Double

            ' Each resampled level takes the value of the table level it equals within 0.0001, or
            ' of the interval StLv(i) > level > StLv(i + 1) it falls in, with -999 as the bound
            ' below the last level. In the example, 3.0 lies between 999 and 2.0 and gets fsk(0),
            ' while 2.0, -1.0 and -5.0 match exactly. The interval test only works while table
            ' levels descend.
            For k = 0 To fsk_Sum.np - 1
                For i = 0 To fsk(j).np - 1
                    StLv = fsk(j).StLv(i)
                    If i = fsk(j).np - 1 Then
                        StLv_U = -999.0
                    Else
                        StLv_U = fsk(j).StLv(i + 1)
                    End If

                    If Math.Abs(StLv - fsk_Sum.StLv(k)) < 0.0001 Then
                        fsk_Sum.Dval(k) = fsk(j).Dval(i)
                    End If
                    If StLv > fsk_Sum.StLv(k) And fsk_Sum.StLv(k) > StLv_U Then
                        fsk_Sum.Dval(k) = fsk(j).Dval(i)
                    End If

                Next
            Next

            ' Only for j = 0 with csw = 2 is a second table built that also contains lv(2); every
            ' other case stores fsk_Sum.
            If j = 0 And Eltenia.fsk.csw = 2 Then

                Dim fsk_S As Fushoku_New
                fsk_S.Init()

                ' Starts from lv(1) and lv(2), then adds table levels strictly below lv(2) only.
                fsk_S.StLv(0) = Eltenia.kjk.lv(1)
                fsk_S.StLv(1) = Eltenia.kjk.lv(2)
                fsk_S.np = 2

                For i = 0 To fsk(j).np - 1
                    If Eltenia.kjk.lv(2) > fsk(j).StLv(i) Then
                        fsk_S.StLv(fsk_S.np) = fsk(j).StLv(i)
                        fsk_S.np += 1
                    End If
                Next

                For k = 0 To fsk_S.np - 1
                    For i = 0 To fsk(j).np - 1
                        StLv = fsk(j).StLv(i)
                        If i = fsk(j).np - 1 Then
                            StLv_U = -999.0
                        Else
                            StLv_U = fsk(j).StLv(i + 1)
                        End If

                        ' Levels above lv(2), such as lv(1) when it lies higher, get 0; the
                        ' remaining levels are filled by the same exact-match and interval rules
                        ' as fsk_Sum.
                        If fsk_S.StLv(k) > Eltenia.kjk.lv(2) Then
                            fsk_S.Dval(k) = 0.0
                        ElseIf Math.Abs(StLv - fsk_S.StLv(k)) < 0.0001 Then
                            fsk_S.Dval(k) = fsk(j).Dval(i)
                        ElseIf StLv > fsk_S.StLv(k) And fsk_S.StLv(k) > StLv_U Then
                            fsk_S.Dval(k) = fsk(j).Dval(i)
                        End If
                    Next
                Next

                ' Clone gives Fsk2 its own arrays, so reusing fsk_Sum for j = 1 does not change
                ' what was stored for j = 0.
                Eltenia.Fsk2(1, j).np = fsk_S.np
                Eltenia.Fsk2(1, j).StLv = fsk_S.StLv.Clone
                Eltenia.Fsk2(1, j).Dval = fsk_S.Dval.Clone
                Eltenia.Fsk2(1, j).Bsyk = fsk_S.Bsyk.Clone

            Else

                Eltenia.Fsk2(1, j).np = fsk_Sum.np
                Eltenia.Fsk2(1, j).StLv = fsk_Sum.StLv.Clone
                Eltenia.Fsk2(1, j).Dval = fsk_Sum.Dval.Clone
                Eltenia.Fsk2(1, j).Bsyk = fsk_Sum.Bsyk.Clone
            End If

        Next

    End Sub

End Module
