' ファイルの保存・読込み（保存は評価版では使えないので、そのコードを直接呼ぶ）。
Public Class FileTests

    Private Shared Function TempDir() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "VELNONIA_FileTests_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    Private Shared Sub AssertSameFiles(ByVal a As String, ByVal b As String)
        For Each ext In {".ws4", ".prs", ".kyt4"}
            Assert.Equal(File.ReadAllBytes(Path.ChangeExtension(a, ext)), File.ReadAllBytes(Path.ChangeExtension(b, ext)))
        Next
    End Sub

    <Fact>
    Public Sub SaveThenOpen_GivesSameValues_AndSavingAgainTheSameFiles()
        StartMain()
        Dim d As String = TempDir()
        Dim f = Function(n As String) Path.Combine(d, n & ".ws4")
        Try
            FileNew()
            Eltenia.kjk.gmn = "往復テスト"
            Eltenia.kjk.lv(0) = 4.125
            FState.Dirty = -1
            SaveFileAs(f("a"), 0)
            Assert.Equal(0, FState.Dirty)      ' 途中で失敗すると Dirty は残る
            Assert.EndsWith(" - a", StartMain().Text)

            ' 初めての読込みでは、読込み側の既定値（0 の時は 1.0 など）が入る
            Eltenia.Init()
            OpenFile_ws4(f("a"))
            Assert.Equal("往復テスト", Eltenia.kjk.gmn)
            Assert.Equal(4.125, Eltenia.kjk.lv(0))
            SaveFileAs(f("b"), 0)
            Eltenia.Init()
            OpenFile_ws4(f("b"))
            SaveFileAs(f("c"), 0)
            AssertSameFiles(f("b"), f("c"))
        Finally
            Directory.Delete(d, True)
            FileNew()
        End Try
    End Sub

    <Fact>
    Public Sub SaveCheck_EachAnswer()
        StartMain()
        Dim d As String = TempDir()
        Try
            FileNew()
            SaveFileAs(Path.Combine(d, "a.ws4"), 0)
            Dim ask = Function(press As String) As Integer
                          FState.Dirty = -1
                          Using w As New DialogWatcher(press)
                              Return SaveCheck()
                          End Using
                      End Function
            Assert.Equal(1, ask("いいえ"))
            Assert.True(hozon.No AndAlso Not hozon.Yes AndAlso Not hozon.Cancel)
            Assert.Equal(2, ask("キャンセル"))
            Assert.True(hozon.Cancel AndAlso Not hozon.Yes AndAlso Not hozon.No)

            ' 評価版では「はい」は押せない（保存しない）
            File.Delete(Path.Combine(d, "a.ws4"))
            Assert.Equal(2, ask("はい"))
            Assert.False(File.Exists(Path.Combine(d, "a.ws4")))

            ' 評価版でなければ「はい」で上書き保存する
            SP_MODE = 1
            Try
                ask("はい")
            Finally
                SP_MODE = -1
            End Try
            Assert.True(hozon.Yes AndAlso Not hozon.No AndAlso Not hozon.Cancel)
            Assert.True(File.Exists(Path.Combine(d, "a.ws4")))
            Assert.Equal(0, FState.Dirty)
        Finally
            Directory.Delete(d, True)
            FileNew()
        End Try
    End Sub

    <Fact>
    Public Sub FileOpen_ReadsElteniaFile_AndListsItInRecentFiles()
        StartMain()
        Dim d As String = TempDir()
        Dim recent = Enumerable.Range(1, 4).Select(Function(i) GetSetting(ThisApp, ThisKey, "RecentFile" & i, "")).ToArray()
        Try
            FileNew()
            SaveFileAs(Path.Combine(d, "new.ws4"), 0)
            File.Copy(Path.Combine(OutDir, "NEWFILE.ELTENIA"), Path.Combine(d, "x.eltenia"))
            File_Open(1, Path.Combine(d, "x.eltenia"))      ' 「開く」と最近使ったファイルの読込み
            Assert.Equal(Path.Combine(d, "x.eltenia"), RecentFile(1).Text)
            SaveFileAs(Path.Combine(d, "x.ws4"), 0)
            AssertSameFiles(Path.Combine(d, "new.ws4"), Path.Combine(d, "x.ws4"))
        Finally
            Directory.Delete(d, True)
            For i = 1 To 4
                If recent(i - 1) <> "" Then
                    SaveSetting(ThisApp, ThisKey, "RecentFile" & i, recent(i - 1))
                ElseIf GetSetting(ThisApp, ThisKey, "RecentFile" & i, "") <> "" Then
                    DeleteSetting(ThisApp, ThisKey, "RecentFile" & i)
                End If
            Next
            FileNew()
        End Try
    End Sub
End Class
