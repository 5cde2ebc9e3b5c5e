Namespace My

    Partial Friend Class MyApplication

        ''' <summary>起動時：「起動時に最新バージョンをチェック」の設定を読む。</summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' The flag is read once here, and MainForm_Shown then uses it to decide whether to run
            ' the update check.
            g_VerCheckFlag = Read_VerCheckFlag()
        End Sub

        Friend Shared Function Read_VerCheckFlag() As Boolean
            ' A setting that has never been stored gives "False", and CBool throws if the stored
            ' text cannot be read as a Boolean.
            Return CBool(GetSetting("ELTENIA_SI4", "Settings", "VerCheckFlag", "False"))
        End Function

        ''' <summary>メイン画面の表示後、設定されていれば最新バージョンの確認を行う。</summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.VELNONIA.frmMain
            ' The check waits for Shown rather than running here, so it starts only after the main
            ' window is on screen.
            AddHandler Me.MainForm.Shown, AddressOf MainForm_Shown
        End Sub

        Private Sub MainForm_Shown(sender As Object, e As EventArgs)
            If g_VerCheckFlag Then Global.VELNONIA.frmMain.MenuItem_Update.PerformClick()
        End Sub

    End Class

End Namespace
