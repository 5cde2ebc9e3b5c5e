' Writes a preset's batch calculation results to a Shift-JIS text file. A header block holds the
' run summary and the list of selected diameters, then each executed case gets a block opened by
' an asterisk rule. A case block holds its ID, its per-pile settings and flags, and then either
' its error message or its result rows. Every line except the error message ends with five spaces
' and a "$" label naming its contents. The row layout of the pile-head results depends on
' ps.ski_sw.
Imports System.IO
Imports System.Text

Partial Module FILE_IO

    '-------------------------------------------------------------------------------
    '   プリセット解析結果ファイル書込み
    '
    '   ＜引き数＞  FilePath  : 書込み対象ファイルのパス
    '               ps        : プリセットデータ
    '-------------------------------------------------------------------------------
    Public Sub Save_Prst_Rslt_File(ByVal FilePath As String, ByVal ps As Include.Prst_data)
        ' In the loops i walks the cases, j walks patterns or piles, and k walks piles.
        Dim i, j, k As Integer
        Dim buf As String
        ' The header timestamp is the moment this method runs; it is not taken from ps.
        Dim nowDate As DateTime = DateTime.Now
        Dim cnt As Integer


        ' The same cnt variable, starting at zero, is passed to every F_WriteLine call.
        cnt = 0

        Try
            ' Passing False overwrites any existing file rather than appending. Shift-JIS is
            ' needed for the Japanese labels, and Using closes the file even when an exception
            ' leaves the block.
            Using w As New StreamWriter(FilePath, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                buf = "$総当たり計算結果"
                F_WriteLine(w, buf, cnt)

                buf = nowDate.ToString("yyyy/MM/dd HH:mm:ss") & "     " & "$計算開始時刻"
                F_WriteLine(w, buf, cnt)

                buf = ValToStr(ps.CalNum, "0", 8) & "     " & "$総当たり計算ケース数"
                F_WriteLine(w, buf, cnt)

                buf = ValToStr(ps.CalDoNum, "0", 8) & "     " & "$総当たり計算実行ケース数"
                F_WriteLine(w, buf, cnt)

                buf = ValToStr(ps.ski_sw, "0", 8) & "     " & "$設計条件　0：漁港基準　1：港湾基準H11　2：港湾基準H30"
                F_WriteLine(w, buf, cnt)

                buf = ValToStr(ps.b_sw, "0", 8) & "     " & "$構造物　0：カーテン式防波堤　1：自立鋼管式防波堤"
                F_WriteLine(w, buf, cnt)

                buf = ValToStr(ps.KuiNum, "0", 8) & "     " & "$杭本数"
                F_WriteLine(w, buf, cnt)

                buf = ValToStr(ps.Kka_Ptn, "0", 8) & "     " & "$検討パターン数"
                F_WriteLine(w, buf, cnt)

                buf = ValToStr(ps.Kt_Ptn, "0", 8) & "     " & "$杭頭部結合計算の検討パターン数"
                F_WriteLine(w, buf, cnt)

                buf = ValToStr(ps.KeiNum, "0", 8) & "     " & "$杭径の種類数"
                F_WriteLine(w, buf, cnt)

                buf = ""
                ' Slct_Kei is read at indices 0 to KeiNum-1, so it must hold at least KeiNum
                ' entries. For example, KeiNum 3 gives three formatted values followed by the
                ' label, and KeiNum 0 gives a line holding only the label.
                For i = 0 To ps.KeiNum - 1
                    buf = buf + ValToStr(ps.Slct_Kei(i), "#0.0", 8)
                Next
                buf = buf + "     " + "$杭径"
                F_WriteLine(w, buf, cnt)

                buf = ValToStr(ps.DspRsltFlg, "0", 8) & "     " & "$照査NGのケースを除外して表示  0:全て表示　1：照査OKのみ表示"
                F_WriteLine(w, buf, cnt)

                buf = ValToStr(ps.ReadCaseNo, "0", 8) & "     " & "$入力条件を読み込む計算ケース番号"
                F_WriteLine(w, buf, cnt)


                ' Only the first CalDoNum cases are written, not CalNum, so Cs must hold at least
                ' CalDoNum entries.
                For i = 0 To ps.CalDoNum - 1
                    buf = "*******************************************************************************"
                    F_WriteLine(w, buf, cnt)

                    buf = ValToStr(ps.Cs(i).ID, "#0", 8) & "     " & "$計算ケース番号"
                    F_WriteLine(w, buf, cnt)


                    '-- Prstデータ出力 --
                    For j = 0 To ps.KuiNum - 1
                        ' Kei is a single value per case, so it repeats on every pile row, while
                        ' Atsu and ZaiFlg are indexed per pile.
                        buf = ValToStr(ps.Cs(i).Kei, "#0.0", 8) & ValToStr(ps.Cs(i).Atsu(j), "#0.0", 8) & ValToStr(ps.Cs(i).ZaiFlg(j), "#0", 8) & "     " & "$(杭" & (j + 1).ToString & "列目)の杭径・肉厚・材質フラグ"
                        F_WriteLine(w, buf, cnt)
                    Next

                    buf = ValToStr(ps.Cs(i).Rst.CalFlg, "#0", 8) & "     " & "$0：正常終了　1：計算エラー"
                    F_WriteLine(w, buf, cnt)

                    buf = ValToStr(ps.Cs(i).Grid.ID, "#0", 8) & ValToStr(ps.Cs(i).Grid.RowNo, "#0", 8) & "     " & "$Grid出力情報　Grid出力番号・行番号"
                    F_WriteLine(w, buf, cnt)

                    buf = ValToStr(ps.Cs(i).Rst.NgFlg, "#0", 8) & "     " & "$照査フラグ 0：OK 1：NG "
                    F_WriteLine(w, buf, cnt)


                    ' A CalFlg of exactly 1 writes one line holding ErrMsg with no label and no
                    ' result rows. Any other value writes the full result rows.
                    If ps.Cs(i).Rst.CalFlg = 1 Then
                        '-- エラーメッセージ --
                        buf = ps.Cs(i).Rst.ErrMsg
                        F_WriteLine(w, buf, cnt)
                    Else
                        '-- 応力度・変位量・支持力 --
                        For j = 0 To ps.Kka_Ptn - 1
                            For k = 0 To ps.KuiNum - 1
                                buf = ValToStr(ps.Cs(i).Rst.Ptn(j).Oryk(k), "#0.000", 8) & ValToStr(ps.Cs(i).Rst.Ptn(j).Heni, "#0.000", 8) & ValToStr(ps.Cs(i).Rst.Ptn(j).Shiji(k), "#0.000", 8) & "     " & "$検討ケース" & (j + 1).ToString & "(杭" & (k + 1).ToString & "列目)の応力度・変位量・支持力"
                                F_WriteLine(w, buf, cnt)
                            Next
                        Next

                        '-- 根入れ長・負の周面摩擦 --
                        For j = 0 To ps.KuiNum - 1
                            ' One row per pile holds four values: Neire, F_sw, Frictn1 and
                            ' Frictn2.
                            buf = ValToStr(ps.Cs(i).Rst.Neire(j), "#0.000", 8) & ValToStr(ps.Cs(i).Rst.F_sw(j), "#0", 8) & ValToStr(ps.Cs(i).Rst.Frictn1(j), "#0.000", 8) & ValToStr(ps.Cs(i).Rst.Frictn2(j), "#0.000", 8) & "     " & "$(杭" & (j + 1).ToString & "列目)の根入れ長・負の周面摩擦"
                            F_WriteLine(w, buf, cnt)
                        Next

                        '-- 杭頭部結合計算 --
                        If ps.ski_sw = 0 Then
                            ' Each row pairs some flags from ksw(k, n) or j_sw with the stress or
                            ' force value that follows them.
                            For j = 0 To ps.Kt_Ptn - 1
                                For k = 0 To ps.KuiNum - 1
                                    buf = ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).ksw(k, 0), "#0", 8) & ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).j_sw(k), "#0", 8) _
                                        & ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).sigc(k), "#0.000", 8) & ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).tauv(k), "#0.000", 8) _
                                        & ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).tauvt(k), "#0.000", 8) & ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).ksw(k, 1), "#0", 8) _
                                        & ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).Jiku(k), "#0.000", 8) & ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).ksw(k, 2), "#0", 8) _
                                        & ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).Mom(k), "#0.000", 8) & ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).ksw(k, 3), "#0", 8) _
                                        & ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).sigch(k), "#0.000", 8) & ValToStr(ps.Cs(i).Rst.Kt_Gyo(j).tauh(k), "#0.000", 8) _
                                        & "     " & "$検討ケース" & (j + 1).ToString & "(杭" & (k + 1).ToString & "列目)の杭頭部結合計算"
                                    F_WriteLine(w, buf, cnt)
                                Next
                            Next
                        Else
                            ' Both layouts write Kt_Ptn times KuiNum rows. A reader must pick the
                            ' layout from the ski_sw header line.
                            For j = 0 To ps.Kt_Ptn - 1
                                For k = 0 To ps.KuiNum - 1
                                    buf = ValToStr(ps.Cs(i).Rst.Kt_Kwn(j).ksw(k, 0), "#0", 8) & ValToStr(ps.Cs(i).Rst.Kt_Kwn(j).gisdv(k), "#0.000", 8) _
                                        & ValToStr(ps.Cs(i).Rst.Kt_Kwn(j).ksw(k, 1), "#0", 8) & ValToStr(ps.Cs(i).Rst.Kt_Kwn(j).Jiku(k), "#0.000", 8) _
                                        & ValToStr(ps.Cs(i).Rst.Kt_Kwn(j).ksw(k, 2), "#0", 8) & ValToStr(ps.Cs(i).Rst.Kt_Kwn(j).Mom(k), "#0.000", 8) _
                                        & ValToStr(ps.Cs(i).Rst.Kt_Kwn(j).ksw(k, 3), "#0", 8) & ValToStr(ps.Cs(i).Rst.Kt_Kwn(j).gisdh(k), "#0.000", 8) _
                                        & ValToStr(ps.Cs(i).Rst.Kt_Kwn(j).ksw(k, 4), "#0", 8) & ValToStr(ps.Cs(i).Rst.Kt_Kwn(j).gisdvt(k), "#0.000", 8) _
                                        & "     " & "$検討ケース" & (j + 1).ToString & "(杭" & (k + 1).ToString & "列目)の杭頭部結合計算"
                                    F_WriteLine(w, buf, cnt)
                                Next
                            Next
                        End If
                    End If

                Next


            End Using
        Catch ex As Exception
            ' Exceptions from opening or writing are rethrown, so the caller is told of the failure.
            ' Lines written before the failure stay in the file.
            i = 1
            ' Throw with no argument keeps the original exception and its stack trace.
            Throw
        End Try


    End Sub

End Module
