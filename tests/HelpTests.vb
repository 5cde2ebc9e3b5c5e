Imports System.Reflection
Imports System.Text.RegularExpressions

' ヘルプは文書・ページ・URL をこの環境の「開くプログラム」（xdg-open）に渡す。
' ここでは渡された物を記録するだけの偽物に替えて確かめる。
Public Class HelpTests
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own GUID-named log, so tests never read each other's lines.
    ''' </summary>
    Private ReadOnly Log As String = Path.Combine(Path.GetTempPath(), "VELNONIA_HelpTests_" & Guid.NewGuid().ToString("N") & ".log")
    ''' <summary>
    ''' The script sits next to the log, with the .sh extension.
    ''' </summary>
    Private ReadOnly Fake As String = Path.ChangeExtension(Log, ".sh")
    Private ReadOnly Index As String = Path.Combine(OutDir, "index.html")
    ''' <summary>
    ''' True only when index.html was absent, so Dispose deletes only a file this test created.
    ''' </summary>
    Private ReadOnly MadeIndex As Boolean = Not File.Exists(Index)

    Public Sub New()
        StartMain()
        If MadeIndex Then File.WriteAllText(Index, "")     ' index.html は 3D 表示の頁（まだ無い時だけ）
        ' Each call appends its first argument to the log as one line.
        File.WriteAllText(Fake, "#!/bin/sh" & vbLf & "printf '%s\n' ""$1"" >> '" & Log & "'" & vbLf)
        ' WaitForExit makes sure the script is executable before any menu uses it.
        Process.Start("chmod", "+x " & Fake).WaitForExit()
        WinApi.Opener = Fake
        ' HlpEXE is looked up again so that it follows the new opener.
        HlpEXE = FindExecutableFile("index.html")     ' 起動時（Set_Control）と同じ
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Restores the system opener and the help program before removing the files.
        WinApi.Opener = "xdg-open"
        HlpEXE = FindExecutableFile("index.html")
        File.Delete(Fake)
        File.Delete(Log)
        If MadeIndex Then File.Delete(Index)
    End Sub

    ''' <summary>action の間に偽物が受け取った物。</summary>
    Private Function Opened(ByVal action As Action) As String
        ' Lines already in the log are counted first, so only lines written during action are
        ' considered.
        Dim n As Integer = If(File.Exists(Log), File.ReadAllLines(Log).Length, 0)
        action()
        Dim sw = Stopwatch.StartNew()
        ' The opener runs as its own process, so the log is polled every 50 ms for up to 10 s. The
        ' first new line is returned.
        Do While sw.ElapsedMilliseconds < 10000
            If File.Exists(Log) AndAlso File.ReadAllLines(Log).Length > n Then Return File.ReadAllLines(Log)(n)
            Threading.Thread.Sleep(50)
        Loop
        ' Returns a readable value that fails the caller's assertion, instead of throwing.
        Return "(nothing)"
    End Function

    <Fact>
    Public Sub HelpMenus_HandTheirDocumentOrUrl()
        Dim f = StartMain()
        Assert.Equal(Path.Combine(OutDir, "操作説明.pdf"), Opened(Sub() f.MenuItem_HelpM.PerformClick()))
        Assert.Equal(Path.Combine(OutDir, "商品概説.pdf"), Opened(Sub() f.MenuItem_HelpN.PerformClick()))
        Assert.Equal("https://www.vendor.example/products/k17/faq.htm", Opened(Sub() f.MenuItem_QandA.PerformClick()))
        ' The registered credentials are saved here and put back in Finally.
        Dim user = {g_UserID, g_UserPass}
        Try
            ' Without credentials, the user page opens as the plain login address. With
            ' credentials, the ID and password are added as query parameters.
            g_UserID = "" : g_UserPass = ""
            Assert.Equal("https://license.vendor.example/user/login.jsp", Opened(Sub() f.MenuItem_UserPage.PerformClick()))
            g_UserID = "u1" : g_UserPass = "p1"     ' 登録で入力した ID とパスワード（レジストリ）
            Assert.Equal("https://license.vendor.example/user/login.jsp?imp_Login_ID=u1&imp_PassWord=p1&auto",
                         Opened(Sub() f.MenuItem_UserPage.PerformClick()))
        Finally
            g_UserID = user(0) : g_UserPass = user(1)
        End Try
    End Sub

    ''' <summary>
    ''' Walks the whole control tree and yields every control whose name starts with Bt_Help. CType
    ''' throws if one of them is not a Button.
    ''' </summary>
    Private Shared Iterator Function HelpButtons(ByVal p As Control) As IEnumerable(Of Button)
        For Each c As Control In p.Controls
            If c.Name.StartsWith("Bt_Help") Then Yield CType(c, Button)
            For Each b In HelpButtons(c)
                Yield b
            Next
        Next
    End Function

    <Fact>
    Public Sub ScreenHelpButtons_HandTheirManualPage()
        ' Each "code:page" pair becomes a key of Bt_Help plus the three digits, mapped to its
        ' page. For example, "011:32" gives Bt_Help011 → 32.
        Dim pages = ("000:20 001:22 002:24 010:26 011:32 020:33 030:34 031:36 040:37 041:42 060:43 070:46 071:46 080:66 " &
                     "090:47 091:50 092:52 093:55 100:57 101:59 102:60 110:61 111:65 120:68 130:73 131:74").Split(" "c).
                     ToDictionary(Function(p) "Bt_Help" & p.Substring(0, 3), Function(p) CInt(p.Substring(4)))
        Dim f = StartMain()
        f.Opt_gm0009.Checked = True    ' 港湾基準(H30): 部分係数 page with its help button
        ' Buttons are collected from the main form and from frmShindo.
        Dim buttons = HelpButtons(f).Concat(HelpButtons(Global.VELNONIA.My.MyProject.Forms.frmShindo)).ToList()
        ' The sorted name lists must match exactly, so an added or removed help button fails here.
        Assert.Equal(pages.Keys.OrderBy(Function(k) k), buttons.Select(Function(b) b.Name).OrderBy(Function(k) k))

        Dim manual = Path.Combine(OutDir, "操作説明.pdf")
        ' Reading the PDF as Latin-1 maps each byte to one character, so the text can be searched
        ' with a regex. The first /Count number is taken as the page count.
        Dim pageCount = CInt(Regex.Match(File.ReadAllText(manual, Text.Encoding.GetEncoding(28591)), "/Count (\d+)").Groups(1).Value)
        Dim onClick = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each b In buttons
            ' The click goes through the protected OnClick. The handed string parses as a file URI
            ' whose local path is the manual and whose fragment is the page.
            Dim u As New Uri(Opened(Sub() onClick.Invoke(b, {EventArgs.Empty})))
            Assert.Equal(manual, u.LocalPath)
            Assert.Equal("#page=" & pages(b.Name), u.Fragment)
            Assert.True(pages(b.Name) <= pageCount, b.Name)
        Next
    End Sub

    <Fact>
    Public Sub InputErrorDialog_HelpButton_HandsThePageOfThatError()
        StartMain()
        ' np is saved here and restored in Finally.
        Dim np = Eltenia.jbk.np
        Try
            Eltenia.jbk.np = 0      ' 上部工の構成点が無い
            Assert.Equal(1, Chk_Data(0))
            Dim page = Opened(Sub()
                                  ' The watcher presses the help button on the error dialog.
                                  Using w As New DialogWatcher("ヘルプ")
                                      Global.VELNONIA.My.MyProject.Forms.frmMsgError.ShowDialog()
                                  End Using
                              End Sub)
            Assert.Equal(Path.Combine(OutDir, "help", ErMsgMoji & ".htm"), page)
        Finally
            Eltenia.jbk.np = np
        End Try
    End Sub

    <Fact>
    Public Sub DongleDriver_Refuses()
        StartMain()
        Dim key = Path.Combine(OutDir, "AECPRO.KEY")
        Dim serial = Srial_No
        Try
            ' Writes a two-line key file, so funLogin gets past reading it.
            File.WriteAllText(key, "000000000000" & vbCrLf & "1" & vbCrLf)
            NetMode = 1
            Using w As New DialogWatcher()
                ' Login returns -1 and no dialog is shown on the way; logout also returns -1.
                Assert.Equal(-1, funLogin())
                Assert.Empty(w.Seen)        ' シリアル番号の確認を通り、ドライバーまで届いている
            End Using
            Assert.Equal(-1, funLogout())
        Finally
            ' Deleting the key file and restoring the serial and NetMode keeps other tests in
            ' evaluation mode.
            File.Delete(key)
            Srial_No = serial
            NetMode = -1
        End Try
    End Sub
End Class
