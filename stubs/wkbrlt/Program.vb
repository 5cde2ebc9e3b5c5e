' 結果管理プログラム wkbrlt.exe の代わり（スタンドイン）。
' プログラム（Run_ELTENIAFileCreate, FILE_IO.CalFiles.vb）が作業フォルダに書く CAL_FILE（1 行目 設計名、2 行目 フォルダ、
' 3 行目 モード）を読み、計算結果ファイルを設計ファイルの横のフォルダ「<設計名>.rslt」に保存・復元する。
'   モード 0（計算の後、結果画面を閉じた時）：作業フォルダの結果ファイルをその設計の保存先に写す。
'   モード 1（開く・計算結果・印刷の前）：作業フォルダの結果ファイルを消し、その設計の保存分を戻す。
Imports System.Text

Module Program
    ' 結果ファイル：エンジンの出力、プログラムの後処理（cwall_cw.sik, HKY_CW.SIK）、計算した時の入力（_SI, _JS）
    ReadOnly Patterns As String() = {"CW_*.DAT", "*.sik", "*.SIK", "*.sjk", "KJ_MAX*.DAT", "KUINKR.DAT", "kui_fsk", "ELTENIA_WIN_SI.*", "ELTENIA_WIN_JS.*", "TIMEDATE"}

    Function Main() As Integer
        Dim work As String = Directory.GetCurrentDirectory()
        Dim l() As String = File.ReadAllLines(Path.Combine(work, "CAL_FILE"), Encoding.GetEncoding("Shift-JIS"))
        Dim sep As Char = Path.DirectorySeparatorChar
        Dim store As String = Path.Combine(l(1).Replace("\"c, sep), l(0).Replace("\"c, sep)) & ".rslt"
        If Val(l(2)) = 0 Then
            If Not File.Exists(Path.Combine(work, "CW_KEKKA.DAT")) Then Return 0
            If Directory.Exists(store) Then Directory.Delete(store, True)
            Directory.CreateDirectory(store)
            CopyAll(work, store)
        Else
            For Each f In Results(work)
                File.Delete(f)
            Next
            If Directory.Exists(store) Then CopyAll(store, work)
        End If
        Return 0
    End Function

    Function Results(dir As String) As IEnumerable(Of String)
        Return Patterns.SelectMany(Function(p) Directory.GetFiles(dir, p)).Distinct()
    End Function

    Sub CopyAll(from As String, dest As String)
        For Each f In Results(from)
            File.Copy(f, Path.Combine(dest, Path.GetFileName(f)), True)
        Next
    End Sub
End Module
