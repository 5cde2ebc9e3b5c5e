' Stand-in for AutoVerUp.exe, the maker's updater, which is not available here. Started and waited for
' by ヘルプ→最新バージョンの確認 (frmMain.MenuItem_Update_Click, also at start when 起動時に最新バージョンを
' チェック is set). The real one asks the maker's server and returns 3 when it installs an update; here
' there is no server to ask, so it says that this version is the latest and returns 0 (the program goes
' on). AutoVerUp.inf in the working folder: line 2 = product name, line 5 = the server's version file,
' line 7 = the update-history URL (read by 更新履歴の確認).
Module Program
    Function Main() As Integer
        Dim name As String = "鋼管式防波堤4"
        If File.Exists("AutoVerUp.inf") Then name = File.ReadAllLines("AutoVerUp.inf", Text.Encoding.GetEncoding("Shift-JIS"))(1)
        MsgBox(name & " は最新のバージョンです。" & vbCr & "（更新サーバーはありません）", MsgBoxStyle.Information, "最新バージョンの確認")
        Return 0
    End Function
End Module
