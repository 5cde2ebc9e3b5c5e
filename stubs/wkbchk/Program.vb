' Stand-in for wkbchk.exe, the maker's report pre-check, which is not available here. Started by
' 帳票印刷 (frmMain.MenuItem_Print_Click) in the working folder before wkbprn.exe: it checks that the
' calculation's files are there and that the calculation ended normally (WKB_FLG = 0), and writes
' what it finds wrong, one line each, to PRNCHK.DAT (empty when all is well), which wkbprn.exe puts at
' the head of the report. Exits 0.
Module Program
    Function Main() As Integer
        Dim ng As New List(Of String)
        For Each f As String In {"ELTENIA_WIN_SI.CAL", "CW_KEKKA.DAT", "CW_K_HNI.DAT", "CW_RST_KT.DAT"}
            If Not File.Exists(f) Then ng.Add(f & " がありません")
        Next
        If Not File.Exists("WKB_FLG") OrElse Val(File.ReadAllText("WKB_FLG")) <> 0 Then ng.Add("計算が正常に終了していません（WKB_FLG）")
        File.WriteAllLines("PRNCHK.DAT", ng, Text.Encoding.GetEncoding("Shift-JIS"))
        Return 0
    End Function
End Module
