' ファイルの保存・読込み（保存は評価版では使えないので、そのコードを直接呼ぶ）。
Public Class FileTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own folder, named with a GUID so runs never share files. Dispose
    ''' removes the folder with everything saved into it.
    ''' </summary>
    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "VELNONIA_FileTests_" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test starts with the main form running,
    ''' its own empty folder and a new document.
    ''' </summary>
    Public Sub New()
        StartMain()
        Directory.CreateDirectory(Dir)
        FileNew()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Deleting recursively removes every saved file. FileNew afterwards keeps loaded values
        ' from reaching the next test.
        Directory.Delete(Dir, True)
        FileNew()
    End Sub

    Private Function F(ByVal name As String) As String
        Return Path.Combine(Dir, name)
    End Function

    Private Sub AssertSameFiles(ByVal a As String, ByVal b As String)
        ' Each save is expected to write these three files for a base name. If one is missing,
        ' ReadAllBytes throws and the test fails.
        For Each ext In {".ws4", ".prs", ".kyt4"}
            Assert.Equal(File.ReadAllBytes(F(a & ext)), File.ReadAllBytes(F(b & ext)))
        Next
    End Sub

    <Fact>
    Public Sub SaveThenOpen_GivesSameValues_AndSavingAgainTheSameFiles()
        Eltenia.kjk.gmn = "往復テスト"
        Eltenia.kjk.lv(0) = 4.125
        ' Marking the document as changed lets the next assertion show that a successful save
        ' clears the flag to 0.
        FState.Dirty = -1
        SaveFileAs(F("a.ws4"), 0)
        Assert.Equal(0, FState.Dirty)      ' 途中で失敗すると Dirty は残る
        ' The window title ends with the saved file's base name, without folder or extension.
        Assert.EndsWith(" - a", StartMain().Text)

        ' 初めての読込みでは、読込み側の既定値（0 の時は 1.0 など）が入る
        Eltenia.Init()
        OpenFile_ws4(F("a.ws4"))
        Assert.Equal("往復テスト", Eltenia.kjk.gmn)
        Assert.Equal(4.125, Eltenia.kjk.lv(0))
        ' Files a and b may differ because the first load fills in reader defaults. The stable
        ' pair is b and c, saved after one load and after two loads.
        SaveFileAs(F("b.ws4"), 0)
        Eltenia.Init()
        OpenFile_ws4(F("b.ws4"))
        SaveFileAs(F("c.ws4"), 0)
        AssertSameFiles("b", "c")
    End Sub

    <Fact>
    Public Sub SaveCheck_EachAnswer()
        SaveFileAs(F("a.ws4"), 0)
        ' Dirty is set to -1 on every call so that SaveCheck always asks. The watcher then presses
        ' the named button.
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
        File.Delete(F("a.ws4"))
        ' In evaluation mode, "yes" returns 2, the same as cancel, and writes no file.
        Assert.Equal(2, ask("はい"))
        Assert.False(File.Exists(F("a.ws4")))

        ' 評価版でなければ「はい」で上書き保存する
        SP_MODE = 1
        ' SP_MODE is put back to -1 in Finally, so a failure here cannot leave later tests outside
        ' evaluation mode.
        Try
            ask("はい")
        Finally
            SP_MODE = -1
        End Try
        Assert.True(hozon.Yes AndAlso Not hozon.No AndAlso Not hozon.Cancel)
        Assert.True(File.Exists(F("a.ws4")))
        Assert.Equal(0, FState.Dirty)

        ' 無題で「はい」を押し、名前を付けて保存の画面を閉じた：保存していないので取り消し
        FileNew()
        SP_MODE = 1
        Try
            ' With an untitled document, "yes" opens the save-as dialog and the watcher closes it.
            ' Nothing is saved, so the result is 2 and Dirty stays -1.
            Assert.Equal(2, ask("はい"))
        Finally
            SP_MODE = -1
        End Try
        Assert.Equal(-1, FState.Dirty)
    End Sub

    <Fact>
    Public Sub FileOpen_ReadsElteniaFile_AndListsItInRecentFiles()
        ' The four recent-file entries live in the user's settings store, so they are kept here
        ' and restored in Finally.
        Dim recent = Enumerable.Range(1, 4).Select(Function(i) GetSetting(ThisApp, ThisKey, "RecentFile" & i, "")).ToArray()
        Try
            SaveFileAs(F("new.ws4"), 0)
            File.Copy(Path.Combine(OutDir, "NEWFILE.ELTENIA"), F("x.eltenia"))
            File_Open(1, F("x.eltenia"))        ' 「開く」と最近使ったファイルの読込み
            Assert.Equal(F("x.eltenia"), RecentFile(1).Text)
            SaveFileAs(F("x.ws4"), 0)
            ' Opening the template and saving it must give the same three files as saving a fresh
            ' document.
            AssertSameFiles("new", "x")
        Finally
            For i = 1 To 4
                ' Entries that existed are written back. Keys that were empty before but were
                ' written by this test are deleted.
                If recent(i - 1) <> "" Then
                    SaveSetting(ThisApp, ThisKey, "RecentFile" & i, recent(i - 1))
                ElseIf GetSetting(ThisApp, ThisKey, "RecentFile" & i, "") <> "" Then
                    DeleteSetting(ThisApp, ThisKey, "RecentFile" & i)
                End If
            Next
        End Try
    End Sub
End Class
