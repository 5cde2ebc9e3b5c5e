' 起動時に最新バージョンをチェック：終了時に保存した設定を次の起動が読む。
Public Class UpdateTests
    <Fact>
    Public Sub VerCheckFlag_ToggledSavedAtCloseAndReadAtStart()
        Dim before As Boolean
        Try
            Dim f = StartMain()
            before = g_VerCheckFlag
            f.MenuItem_NewVer.PerformClick()
            Assert.Equal(Not before, f.MenuItem_NewVer.Checked)
            Using w As New DialogWatcher()
                f.Close()
            End Using
            Assert.Equal(Not before, Global.VELNONIA.My.MyApplication.Read_VerCheckFlag())
        Finally
            g_VerCheckFlag = before
            SaveSetting("ELTENIA_SI4", "Settings", "VerCheckFlag", CStr(before))
            Using w As New DialogWatcher()   ' 次のテストのためにメイン画面を開き直す
                Global.VELNONIA.My.MyProject.Forms.frmMain.Show()
                Application.DoEvents()
            End Using
        End Try
    End Sub
End Class
