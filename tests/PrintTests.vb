Imports System.Reflection
Imports System.Threading

' 帳票印刷（評価版では使えないので、計算と印刷のメニュー処理を直接呼ぶ）。
Public Class PrintTests

    Private Shared Sub Menu(ByVal f As frmMain, ByVal name As String)
        ' The handler is invoked by name with a null sender; a misspelled name makes GetMethod
        ' return Nothing, and Invoke then throws.
        f.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ''' <summary>ファイル→新規作成の設計（継手なし）を計算した後の画面（結果画面は閉じる）。</summary>
    Private Shared Function Calculated() As frmMain
        ' Every modal window opened while creating and calculating the design, including the
        ' result screen, is closed by this watcher; returning inside Using still disposes it.
        Using w As New DialogWatcher()
            Dim f = StartMain()
            f.MenuItem_New.PerformClick()
            Eltenia.kus.tl(0) = 0
            Menu(f, "MenuItem_CalRun_Click")
            Return f
        End Using
    End Function

    ''' <summary>帳票印刷。ビューアが開いたらその起動行を返して閉じる（開かなければ ""）。</summary>
    Private Shared Function Print(ByVal f As frmMain) As String
        Dim viewer As String = ""
        ' Polls /proc up to 300 times at 100 ms intervals, about 30 s, for a process whose command
        ' line contains the viewer name.
        Dim t As New Thread(Sub()
                                For i = 1 To 300
                                    For Each d In Directory.GetDirectories("/proc")
                                        Dim cmd As String = ""
                                        Try
                                            ' Arguments in /proc/<pid>/cmdline are separated by
                                            ' NUL characters, so they are replaced with spaces to
                                            ' form one matchable line.
                                            cmd = File.ReadAllText(d & "/cmdline").Replace(vbNullChar, " ")
                                        Catch
                                        End Try
                                        If cmd.Contains("VIEWAEC2007") Then
                                            viewer = cmd
                                            ' The /proc directory name is the process id, and the
                                            ' viewer is killed so no window is left open.
                                            Process.GetProcessById(CInt(Path.GetFileName(d))).Kill()
                                            Exit Sub
                                        End If
                                    Next
                                    Thread.Sleep(100)
                                Next
                            End Sub)
        t.Start()
        Menu(f, "MenuItem_Print_Click")
        ' When printing returns without the viewer being found, the poller is stopped instead of
        ' being left to wait out its 30 seconds.
        If viewer = "" Then t.Abort()
        t.Join()
        Return viewer
    End Function

    <Fact>
    Public Sub Print_AfterCalculation_ViewerShowsThisDesignAndItsResults()
        Dim f = Calculated()
        Using w As New DialogWatcher()
            Dim viewer = Print(f)
            Assert.Empty(w.Seen)
            Assert.Contains("VIEWAEC2007.EXE /NotEdit /PDTOPEN", viewer)
        End Using
        ' The report file is written in Shift-JIS, so it must be decoded that way for the Japanese
        ' text to match.
        Dim pdt = File.ReadAllText(Path.Combine(OutDir, "ELTENIA_WIN.pdt"), Text.Encoding.GetEncoding("Shift-JIS"))
        Assert.Contains("業務名称　" & Eltenia.kjk.gmn.Trim(), pdt)
        Assert.Contains("ケース 1　", pdt)
        Assert.DoesNotContain("※", pdt)   ' wkbchk: 計算のファイルが揃っている
    End Sub

    <Fact>
    Public Sub Print_AfterInputChangedOnScreen_AsksAndNoStopsBeforeReport()
        Dim f = Calculated()
        Try
            ' Changing a value on screen makes the current data differ from the calculated data,
            ' which triggers the confirmation.
            f.Txt_gm0001.Text = Format(Eltenia.kjk.lv(0) + 1, "0.000")   ' 基本条件の上部工天端高
            ' 「計算を行ったデータと現在のデータが異なります…表示しますか？」（題 確認）に No
            Using w As New DialogWatcher("No")
                Assert.Equal("", Print(f))
                Assert.Equal(New String() {"確認"}, w.Seen.ToArray())
            End Using
            Assert.False(File.Exists(Path.Combine(OutDir, "ELTENIA_WIN.pdt")))
        Finally
            ' A fresh design is restored so the edited value does not carry into other tests.
            f.MenuItem_New.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub Print_DesignNeverCalculated_RefusesAndRunsNothing()
        Dim f = StartMain()
        ' A GUID in "N" format (32 hex digits) gives a folder that no earlier calculation files
        ' can be in.
        Dim dir = Path.Combine(Path.GetTempPath(), "print_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Try
            Using w As New DialogWatcher()
                f.MenuItem_New.PerformClick()
                SaveFileAs(Path.Combine(dir, "未計算.ws4"), 0)   ' 新しいフォルダに保存しただけの設計
                Assert.Equal("", Print(f))
                Assert.Equal(New String() {"注意"}, w.Seen.ToArray())   ' 「計算が実行されておりません」
            End Using
            Assert.False(File.Exists(Path.Combine(OutDir, "ELTENIA_WIN.pdt")))
        Finally
            f.MenuItem_New.PerformClick()
            Directory.Delete(dir, True)
        End Try
    End Sub
End Class
