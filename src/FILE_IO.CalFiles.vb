' Loads and saves the fixed-layout coefficient file behind Eltenia.BKS, builds the list of
' horizontal-load cases from the Eltenia.kjk/njk/snd switches, and exchanges small Shift-JIS
' control files with the external program wkbrlt.exe. Every helper that names a bare file first
' changes the process-wide current drive and directory to ELTENIA_PATH, so those names all resolve
' there. Run_ELTENIAFileCreate writes CAL_FILE and waits for wkbrlt.exe to finish. Read_WKB_FLG,
' Read_ERR_MSG and the Chk_Read_KUI_* functions then read result files from that directory. The
' checks report problems through the shared ErrIndex/ErType/ErNumber/ErMsgMoji/ErMsgTitl globals
' and a return value of 1.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports System.Text
Imports System.Math

Partial Module FILE_IO

    '-------------------------------------------------------------------------------
    '　支保工及び切梁ファイル読み込み
    '-------------------------------------------------------------------------------

    Public Sub Read_B_KS_Data(ByVal StrFileName As String, ByVal sw As Integer)

        Dim I As Integer
        Dim aryStrList As String

        ' The layout must match Write_B_KS_Data line for line: a heading line, three GR, three GS
        ' and three mG values for each of KOK, KSO and KSH, then a heading and two of each for
        ' KFS, 37 lines in all.
        Try
            Using reader As New StreamReader(StrFileName, Encoding.GetEncoding("Shift-JIS"))

                ' Skips the "$..." heading line that Write_B_KS_Data puts before each group; the
                ' headings at the next three skips are discarded the same way.
                aryStrList = reader.ReadLine
                For I = 0 To 2
                    aryStrList = reader.ReadLine
                    ' Only the first 10 characters are parsed, matching the width of 10 used when
                    ' writing, and Val reads the leading number, so a blank field becomes 0.
                    Eltenia.BKS.KOK.GR(I) = Val(Mid(aryStrList, 1, 10))
                Next I
                For I = 0 To 2
                    aryStrList = reader.ReadLine
                    Eltenia.BKS.KOK.GS(I) = Val(Mid(aryStrList, 1, 10))
                Next I
                For I = 0 To 2
                    aryStrList = reader.ReadLine
                    Eltenia.BKS.KOK.mG(I) = Val(Mid(aryStrList, 1, 10))
                Next I
                aryStrList = reader.ReadLine
                For I = 0 To 2
                    aryStrList = reader.ReadLine
                    Eltenia.BKS.KSO.GR(I) = Val(Mid(aryStrList, 1, 10))
                Next I
                For I = 0 To 2
                    aryStrList = reader.ReadLine
                    Eltenia.BKS.KSO.GS(I) = Val(Mid(aryStrList, 1, 10))
                Next I
                For I = 0 To 2
                    aryStrList = reader.ReadLine
                    Eltenia.BKS.KSO.mG(I) = Val(Mid(aryStrList, 1, 10))
                Next I
                aryStrList = reader.ReadLine
                For I = 0 To 2
                    aryStrList = reader.ReadLine
                    Eltenia.BKS.KSH.GR(I) = Val(Mid(aryStrList, 1, 10))
                Next I
                For I = 0 To 2
                    aryStrList = reader.ReadLine
                    Eltenia.BKS.KSH.GS(I) = Val(Mid(aryStrList, 1, 10))
                Next I
                For I = 0 To 2
                    aryStrList = reader.ReadLine
                    Eltenia.BKS.KSH.mG(I) = Val(Mid(aryStrList, 1, 10))
                Next I
                aryStrList = reader.ReadLine
                For I = 0 To 1
                    aryStrList = reader.ReadLine
                    Eltenia.BKS.KFS.GR(I) = Val(Mid(aryStrList, 1, 10))
                Next I
                For I = 0 To 1
                    aryStrList = reader.ReadLine
                    Eltenia.BKS.KFS.GS(I) = Val(Mid(aryStrList, 1, 10))
                Next I
                For I = 0 To 1
                    aryStrList = reader.ReadLine
                    Eltenia.BKS.KFS.mG(I) = Val(Mid(aryStrList, 1, 10))
                Next I

            End Using

        Catch ex As Exception
            ' Any failure is swallowed without notice. Fields assigned before the failure keep
            ' their new values, and the remaining ones keep whatever they held before.
            I = 1
        End Try

        Exit Sub

    End Sub

    '-------------------------------------------------------------------------------
    '　支保工及び切梁ファイル書き込み
    '-------------------------------------------------------------------------------

    Public Sub Write_B_KS_Data(ByVal StrFileName As String)

        Dim i As Integer
        Dim aryStrList As String
        Dim NewLine As Integer = 0

        Try
            Using Writer As New StreamWriter(StrFileName, False, Encoding.GetEncoding("Shift-JIS"))

                ' Each heading line is only a marker; the reader skips it without checking its
                ' text, so renaming it does not break loading, but adding or removing value lines
                ' does.
                aryStrList = "$応力"
                F_WriteLine(Writer, aryStrList, NewLine)
                For i = 0 To 2
                    ' Every value goes through StrTool.ValToStr with "#0.00" and width 10; the
                    ' reader takes only the first 10 characters of each line, so the width here
                    ' and there must stay in step.
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KOK.GR(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i
                For i = 0 To 2
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KOK.GS(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i
                For i = 0 To 2
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KOK.mG(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i
                aryStrList = "$支持力(押込)"
                F_WriteLine(Writer, aryStrList, NewLine)
                For i = 0 To 2
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KSO.GR(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i
                For i = 0 To 2
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KSO.GS(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i
                For i = 0 To 2
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KSO.mG(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i
                aryStrList = "$支持力(引抜)"
                F_WriteLine(Writer, aryStrList, NewLine)
                For i = 0 To 2
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KSH.GR(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i
                For i = 0 To 2
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KSH.GS(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i
                For i = 0 To 2
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KSH.mG(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i
                aryStrList = "$負の周面摩擦"
                F_WriteLine(Writer, aryStrList, NewLine)
                For i = 0 To 1
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KFS.GR(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i
                For i = 0 To 1
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KFS.GS(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i
                For i = 0 To 1
                    aryStrList = StrTool.ValToStr(Eltenia.BKS.KFS.mG(i), "#0.00", 10)
                    F_WriteLine(Writer, aryStrList, NewLine)
                Next i

                Writer.Close()
            End Using

        Catch ex As Exception
            i = 1
            ' Unlike the reader, write failures are rethrown to the caller. The file was opened
            ' for overwrite, so it may be left truncated or partly written.
            Throw
        End Try

        Exit Sub

    End Sub

    '-------------------------------------------------------------------------------
    '　水平力の設定
    '-------------------------------------------------------------------------------
    Public Sub Set_Hko_WPow(ByVal sw As Integer)

        Dim ST, n, m As Integer

        ' Clears both flag tables (gai(0) for ordinary cases, gai(1) for the extra cases) for load
        ' types 0-3 and both sub-cases before they are rebuilt below.
        For ST = 0 To 1
            For n = 0 To 3
                For m = 0 To 1
                    Eltenia.gai(ST).sw(n, m) = 0
                Next m
            Next n
        Next ST

        n = 0

        ' Each type ST whose Ksw is 1, 2, 5 or 6 appends a case with sub-code 0 and combination
        ' number ST*2, then one with sub-code 1 and ST*2+1 unless njk.sw2(ST) is 2. The arrays
        ' grow by one element per appended case, so n is always their count.
        For ST = 0 To 3
            If (Eltenia.kjk.Ksw(ST) = 1 Or Eltenia.kjk.Ksw(ST) = 2 Or Eltenia.kjk.Ksw(ST) = 5 Or Eltenia.kjk.Ksw(ST) = 6) = True Then
                ReDim Preserve nami_no(n)
                ReDim Preserve n_yt_sw(n)
                ReDim Preserve Cmb_wv(n)
                nami_no(n) = ST
                n_yt_sw(n) = 0
                Cmb_wv(n) = ST * 2
                Eltenia.gai(0).sw(ST, 0) = 1
                n = n + 1
                If (Eltenia.njk.sw2(ST) <> 2) Then
                    ReDim Preserve nami_no(n)
                    ReDim Preserve n_yt_sw(n)
                    ReDim Preserve Cmb_wv(n)
                    nami_no(n) = ST
                    n_yt_sw(n) = 1
                    Cmb_wv(n) = ST * 2 + 1
                    Eltenia.gai(0).sw(ST, 1) = 1
                    n = n + 1
                End If
            End If
        Next ST

        For ST = 0 To 3
            ' And binds tighter than Or, so for these ST the test reads: Ksw is 2 or 6, and either
            ' (ssw<>2, sw_snd=1 and all three ksu nonzero), or (sw_snd=0 and khData<>0), or (ssw=2
            ' and khData<>0).
            If (Eltenia.kjk.Ksw(ST) = 2 Or Eltenia.kjk.Ksw(ST) = 6) AndAlso ((ST <> -1) And ((Eltenia.kjk.ssw <> 2) And ((Eltenia.snd.sw_snd = 1) And (Eltenia.snd.ksu(0) <> 0) And (Eltenia.snd.ksu(1) <> 0) And (Eltenia.snd.ksu(2) <> 0)) Or (Eltenia.snd.sw_snd = 0) And (Eltenia.snd.khData <> 0)) Or (Eltenia.kjk.ssw = 2) And Eltenia.snd.khData <> 0) Then
                ReDim Preserve nami_no(n)
                ReDim Preserve n_yt_sw(n)
                ReDim Preserve Cmb_wv(n)
                nami_no(n) = ST
                ' Extra cases use sub-codes 10 and 11 with combination numbers ST*2+8 and ST*2+9,
                ' which keeps them at 8-15, clear of the ordinary 0-7. Example: Ksw={1,0,6,0},
                ' sw2(0)=2, sw2(2)=0, with the test true for ST=2, gives combination numbers 0, 4,
                ' 5, 12 and 13 and n=5.
                n_yt_sw(n) = 10
                Cmb_wv(n) = ST * 2 + 8
                n = n + 1

                Eltenia.gai(1).sw(ST, 0) = 1
                ReDim Preserve nami_no(n)
                ReDim Preserve n_yt_sw(n)
                ReDim Preserve Cmb_wv(n)
                nami_no(n) = ST
                n_yt_sw(n) = 11
                Cmb_wv(n) = ST * 2 + 9
                n = n + 1

                Eltenia.gai(1).sw(ST, 1) = 1
            End If
        Next ST

        ' With sw nonzero the new count becomes n_wv. With sw zero, n_wv is kept; if it exceeds n,
        ' the three arrays are widened to upper bound n_wv so indices up to n_wv stay in range.
        If sw <> 0 Then
            n_wv = n
        Else
            If n_wv <> n Then
                If n_wv > n Then
                    ReDim Preserve nami_no(n_wv)
                    ReDim Preserve n_yt_sw(n_wv)
                    ReDim Preserve Cmb_wv(n_wv)
                End If
            End If
        End If

        Exit Sub

    End Sub

    '-------------------------------------------------------------------------------
    '　計算実行時間ファイル書き込み
    '-------------------------------------------------------------------------------

    Public Sub Save_TIME_AND_CAL_DATA()
        ' CAL_DATA is written before TIMEDATE; each is attempted regardless of whether the other
        ' succeeded, since both swallow their own errors.
        Save_CAL_DATA()
        Save_TIME()
        Exit Sub
    End Sub

    Public Sub Save_TIME()
        Dim aryStrList As String

        ChDrive(ELTENIA_PATH)               '計算ディレクトリへ移動
        ChDir(ELTENIA_PATH)

        Try
            Using Writer As New StreamWriter("TIMEDATE", False, Encoding.GetEncoding("Shift-JIS"))
                ' Now is read twice, so a call that crosses midnight can write a date and a time
                ' from different days. In Format, "/" and ":" follow the current culture's
                ' separators.
                aryStrList = Format(Now, "yy/MM/dd")
                Writer.WriteLine(aryStrList)
                '計算実行時間の書き込み
                aryStrList = Format(Now, "HH:mm:ss")
                Writer.WriteLine(aryStrList)

                Writer.Close()
            End Using

        Catch ex As Exception
            ' A failure to create or write TIMEDATE is silently ignored.
            Exit Sub
        End Try
    End Sub
    Public Sub Save_CAL_DATA()
        ChDrive(ELTENIA_PATH)               '計算ディレクトリへ移動
        ChDir(ELTENIA_PATH)

        Try
            Using Writer As New StreamWriter("CAL_DATA", False, Encoding.GetEncoding("Shift-JIS"))
                'ファイル名の書込み
                Writer.WriteLine(Left(ELTENIA_FTitle, Len(ELTENIA_FTitle) - 4))
                'パス名の書込み
                Writer.WriteLine(ELTENIA_FPATH)

                Writer.Close()
            End Using

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Public Sub Save_Tgh_FLG(ByVal no As Integer)
        ChDrive(ELTENIA_PATH)               '計算ディレクトリへ移動
        ChDir(ELTENIA_PATH)
        Try
            Using Writer As New StreamWriter("TGH_FLG", False, Encoding.GetEncoding("Shift-JIS"))
                ' One line: the flag as text from StrTool.ValToStr with format "0" and width 11;
                ' errors are ignored.
                Writer.WriteLine(StrTool.ValToStr(no, "0", 11))
                Writer.Close()
            End Using

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Public Sub Save_Tgh_CAL_FLG(ByVal no As Integer)
        ChDrive(ELTENIA_PATH)               '計算ディレクトリへ移動
        ChDir(ELTENIA_PATH)
        Try
            Using Writer As New StreamWriter("TGH_CAL_FLG", False, Encoding.GetEncoding("Shift-JIS"))
                ' Same single-line layout as TGH_FLG, written to TGH_CAL_FLG.
                Writer.WriteLine(StrTool.ValToStr(no, "0", 11))
                Writer.Close()
            End Using

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Public Sub Save_CAL_FILE(ByVal n As Integer)
        ChDrive(ELTENIA_PATH)               '計算ディレクトリへ移動
        ChDir(ELTENIA_PATH)

        Try
            ' Same first two lines as CAL_DATA, plus the run mode n as a third line;
            ' Run_ELTENIAFileCreate passes its own n here.
            Using Writer As New StreamWriter("CAL_FILE", False, Encoding.GetEncoding("Shift-JIS"))
                'ファイル名の書込み
                Writer.WriteLine(Left(ELTENIA_FTitle, Len(ELTENIA_FTitle) - 4))
                'パス名の書込み
                Writer.WriteLine(ELTENIA_FPATH)
                Writer.WriteLine(n)

                Writer.Close()
            End Using

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    '------------------------------------------------------------------------------------------	 
    '　ＷＳＴＦＩＬＥの作成
    '------------------------------------------------------------------------------------------	 
    Public Sub Run_ELTENIAFileCreate(ByVal n As Integer)
        Dim sol As Process

        ChDrive(ELTENIA_PATH)               '計算ディレクトリへ移動
        ChDir(ELTENIA_PATH)
        ' A nonzero n first deletes results from a previous run. Each Dir check runs Kill only
        ' when a match exists, and Kill with a wildcard removes every matching file.
        If n <> 0 Then
            If Dir("*.sik") <> "" Then Kill("*.sik")
            If Dir("*.sjk") <> "" Then Kill("*.sjk")
            If Dir("*.csv") <> "" Then Kill("*.csv")
            If Dir("*.qqq") <> "" Then Kill("*.qqq")
            If Dir("KJ_MAX.DAT") <> "" Then Kill("KJ_MAX.DAT")
            If Dir("KJ_MAXA.DAT") <> "" Then Kill("KJ_MAXA.DAT")
            If Dir("KJ_MAXB.DAT") <> "" Then Kill("KJ_MAXB.DAT")
            If Dir("KUINKR.DAT") <> "" Then Kill("KUINKR.DAT")
        End If
        Save_CAL_FILE(n)

        'wkbrlt.exeの表示及び終了同期
        sol = Process.Start("wkbrlt.exe")
        sol.WaitForExit()
        sol.Close()
        sol.Dispose()

    End Sub

    '------------------------------------------------------------------------------
    '   ＷＫＢ計算終了確認データの読み込み（ＷＫＢＬＴ）
    '------------------------------------------------------------------------------
    Public Function Read_WKB_FLG() As Integer
        Dim strwo As String
        Dim n As Integer

        ChDrive(ELTENIA_PATH)               '計算ディレクトリへ移動
        ChDir(ELTENIA_PATH)
        Try

            Using reader As New StreamReader("WKB_FLG", Encoding.GetEncoding("Shift-JIS"))

                ' Only the first line is used, parsed with Val; any read failure returns 1, the
                ' same value the file itself may contain.
                strwo = reader.ReadLine
                n = Val(strwo)

                reader.Close()
            End Using

        Catch ex As Exception
            Return 1
        End Try

        Return n

    End Function
    '------------------------------------------------------------------------------
    '   ＷＫＢ計算エラーメッセージの表示命令（WKBLT）
    '------------------------------------------------------------------------------

    Public Function Read_ERR_MSG() As String
        Dim strwo As String

        ChDrive(ELTENIA_PATH)               '計算ディレクトリへ移動
        ChDir(ELTENIA_PATH)
        Try
            Using reader As New StreamReader("ERR_MSG", Encoding.GetEncoding("Shift-JIS"))
                ' Returns the first line as is; an empty file gives Nothing rather than the
                ' fallback text, which is used only when opening or reading fails.
                strwo = reader.ReadLine

                reader.Close()
            End Using

        Catch ex As Exception
            Return "エラーメッセージは取得できませんでした"
        End Try

        Return strwo

    End Function

    Public Function Chk_Read_KUI_ELM() As Integer
        Dim wk_rec As String
        Dim Kui_nen As Integer = Nothing
        Dim sw(2) As Integer

        ChDrive(ELTENIA_PATH)               '計算ディレクトリへ移動
        ChDir(ELTENIA_PATH)
        Try
            ' Expected lines: the zero-based pile row index, then three flags for section length,
            ' steel thickness/corrosion and reinforcement thickness/corrosion. Read errors are
            ' ignored, so a missing file leaves every flag 0 and the check passes.
            Using Reader As New StreamReader("kui_elm", Encoding.GetEncoding("Shift-JIS"))
                wk_rec = Reader.ReadLine
                Kui_nen = Val(wk_rec)
                wk_rec = Reader.ReadLine
                sw(0) = Val(wk_rec)
                wk_rec = Reader.ReadLine
                sw(1) = Val(wk_rec)
                wk_rec = Reader.ReadLine
                sw(2) = Val(wk_rec)
                Reader.Close()
            End Using

        Catch ex As Exception
        End Try

        ' Only the first nonzero flag, in this order, is reported. The row label is "鋼管矢板" when
        ' bsw is 1 and the index is 0, otherwise the one-based row, e.g. index 1 gives "杭2列目".
        If sw(0) <> 0 Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "部材の区間長に0.0以下の箇所があります"
            If Eltenia.kjk.bsw = 1 And Kui_nen = 0 Then
                ErMsgMoji += vbCr & "鋼管矢板"
            Else
                ErMsgMoji += vbCr & "杭" + CStr(Kui_nen + 1) + "列目"
            End If
            ErMsgTitl = "入力エラー"
            Return 1
        ElseIf sw(1) <> 0 Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "鋼材の肉厚及び腐食に問題があります"
            If Eltenia.kjk.bsw = 1 And Kui_nen = 0 Then
                ErMsgMoji += vbCr & "鋼管矢板"
            Else
                ErMsgMoji += vbCr & "杭" + CStr(Kui_nen + 1) + "列目"
            End If
            ErMsgTitl = "入力エラー"
            Return 1
        ElseIf sw(2) <> 0 Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "補強材の肉厚及び腐食に問題があります"
            If Eltenia.kjk.bsw = 1 And Kui_nen = 0 Then
                ErMsgMoji += vbCr & "鋼管矢板"
            Else
                ErMsgMoji += vbCr & "杭" + CStr(Kui_nen + 1) + "列目"
            End If
            ErMsgTitl = "入力エラー"
            Return 1
        End If

        Return 0
    End Function

    Public Function Chk_Read_KUI_FSK() As Integer
        Dim wk_rec As String
        Dim i As Integer
        Dim kuin As Integer
        Dim sw(2) As Integer
        Dim sw_tot As Integer = 0

        ChDrive(ELTENIA_PATH)               '計算ディレクトリへ移動
        ChDir(ELTENIA_PATH)
        Try
            Using Reader As New StreamReader("kui_fsk", Encoding.GetEncoding("Shift-JIS"))
                ' Reads one flag per pile row, k_n lines, into sw, which has indices 0-2. Any
                ' exception inside the block is swallowed and the function returns 0.
                For kuin = 0 To Eltenia.kjk.k_n - 1
                    wk_rec = Reader.ReadLine
                    sw(kuin) = Val(wk_rec)
                    sw_tot += sw(kuin)
                Next kuin
                Reader.Close()

                ' A nonzero sum of the row flags raises a caution rather than an input error
                ' (ErrIndex 1, title "注意"). Every flagged row is appended on its own line with the
                ' same row labelling as Chk_Read_KUI_ELM.
                If sw_tot <> 0 Then
                    ErrIndex = 1
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "鋼材で残存肉厚が5mm以下の箇所があります"
                    For i = 0 To Eltenia.kjk.k_n - 1
                        If sw(i) <> 0 Then
                            If Eltenia.kjk.bsw = 1 And i = 0 Then
                                ErMsgMoji += vbCr & "鋼管矢板"
                            Else
                                ErMsgMoji += vbCr & "杭" + CStr(i + 1) + "列目"
                            End If
                        End If
                    Next i
                    ErMsgTitl = "注意"
                    Return 1
                End If
            End Using

        Catch ex As Exception
        End Try

        Return 0
    End Function

    Public Function Chk_Read_KUI_KJ() As Integer
        Dim wk_rec As String
        Dim sws As Integer

        ChDrive(ELTENIA_PATH)               '計算ディレクトリへ移動
        ChDir(ELTENIA_PATH)
        Try
            Using Reader As New StreamReader("kui_kjpw", Encoding.GetEncoding("Shift-JIS"))
                wk_rec = Reader.ReadLine
                sws = Val(wk_rec)
                Reader.Close()
                ' A nonzero first line of kui_kjpw reports the horizontal-force input error and
                ' returns 1; a missing or unreadable file returns 0.
                If sws <> 0 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "杭に作用する水平力の諸元が正しくありません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
            End Using

        Catch ex As Exception
        End Try

        Return 0
    End Function

    '==========================================================================================
    '   計算書ＨＴＭＬファイル出力用　実行パスファイル書込
    '==========================================================================================
    ' 　戻り値　　   なし
    '------------------------------------------------------------------------------------------
    Public Sub Save_HTML_EXEPATH_FILE(ByVal EXE_Path As String)

        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        Try
            ' Writes the given path as the only line of HTML_EXE_PATH; the Using block flushes and
            ' closes the file, and errors are ignored.
            Using Writer As New StreamWriter("HTML_EXE_PATH", False, Encoding.GetEncoding("Shift-JIS"))
                Writer.WriteLine(EXE_Path)
            End Using

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
End Module
