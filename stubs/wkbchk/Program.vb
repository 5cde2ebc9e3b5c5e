' Stand-in for wkbchk.exe, the maker's report pre-check, which is not available here. Started by
' 帳票印刷 (frmMain.MenuItem_Print_Click) in the working folder before wkbprn.exe: it checks that the
' calculation's files are there and that the calculation ended normally (WKB_FLG = 0), tells the
' user which are missing, and exits 0 either way.
Module Program
    Function Main() As Integer
        Dim miss As New List(Of String)
        For Each f As String In {"ELTENIA_WIN.CAL", "ELTENIA_WIN_SI.CAL", "CW_KEKKA.DAT", "CW_K_HNI.DAT", "CW_RST_KT.DAT"}
            If Not File.Exists(f) Then miss.Add(f)
        Next
        If Not File.Exists("WKB_FLG") OrElse Val(File.ReadAllText("WKB_FLG")) <> 0 Then miss.Add("WKB_FLG（計算が正常に終了していません）")
        If miss.Count > 0 Then
            MsgBox("計算結果が揃っていません" & vbCr & vbCr & String.Join(vbCr, miss), MsgBoxStyle.Exclamation, "帳票チェック")
        End If
        Return 0
    End Function
End Module
