' 起動時に最新バージョンをチェック：終了時に保存した設定を次の起動が読む。
Public Class UpdateTests
    ''' <summary>別のアプリケーションドメインで起動し、メニューで切り替えて終了する（このテストのメイン画面は閉じない）。</summary>
    Public Shared Sub ToggleAndClose()
        ' Static state is separate per application domain, so StartMain starts a new main form
        ' here.
        Dim f = StartMain()
        f.MenuItem_NewVer.PerformClick()
        Using w As New DialogWatcher()
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub VerCheckFlag_ToggledSavedAtCloseAndReadAtStart()
        Dim before As Boolean = Global.VELNONIA.My.MyApplication.Read_VerCheckFlag()
        Dim d = AppDomain.CreateDomain("close", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            ' DoCallBack needs a Shared method; the flag saved when the other domain closes its
            ' form is then read in this domain.
            d.DoCallBack(AddressOf ToggleAndClose)
            Assert.Equal(Not before, Global.VELNONIA.My.MyApplication.Read_VerCheckFlag())
        Finally
            ' ドメインは解放しない：その画面部品が X のエラー処理を差し替えており、解放後に X のエラーが起きるとテストのプロセスが落ちる。
            SaveSetting("ELTENIA_SI4", "Settings", "VerCheckFlag", CStr(before))
        End Try
    End Sub
End Class
