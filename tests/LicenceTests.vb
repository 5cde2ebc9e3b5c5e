Imports System.Reflection

' ライセンスの確認：ここにはライセンスが無いので、どの道も評価版（SP_MODE = -1）で終わる。
Public Class LicenceTests

    ''' <summary>
    ''' A single key file path in the output folder, shared by every test here. Each test deletes
    ''' what it writes.
    ''' </summary>
    Private Shared ReadOnly KeyFile As String = Path.Combine(OutDir, "AECPRO.KEY")

    <Fact>
    Public Sub Start_EndsInEvaluationMode_WithoutKeyFile_AndWithWebLicenceKeyFile()
        Dim f = StartMain()
        Try
            ' Two cases: no key file at all, and a key file whose second line is 2.
            For Each key In {Nothing, "000000000000" & vbCrLf & "2" & vbCrLf}
                If key Is Nothing Then File.Delete(KeyFile) Else File.WriteAllText(KeyFile, key)
                ' Starting from 0 lets the test see Load set SP_MODE back to -1.
                SP_MODE = 0
                Using w As New DialogWatcher()
                    ' 起動時の Load をもう一度行う
                    GetType(Form).GetMethod("OnLoad", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
                    ' NetMode is -1 without a key file and 2 with it. Both paths end in evaluation
                    ' mode.
                    Assert.Equal(If(key Is Nothing, -1, 2), NetMode)   ' 2 = インターネット認証の道
                    Assert.Equal(-1, SP_MODE)
                    Assert.Contains("評価版", w.Seen)
                End Using
            Next
        Finally
            File.Delete(KeyFile)
        End Try
    End Sub

    <Fact>
    Public Sub MenuCheck_DisablesSaveCalculationPrintAndRecentFiles_InEvaluationMode()
        Dim f = StartMain()
        Dim items As ToolStripItem() = {f.F_ToolStripMenuItem02, f.ToolStripButton3, f.ToolStripButton4, f.ToolStripButton5,
            f.MenuItem_Save, f.MenuItem_SaveAs, f.MenuItem_Print, f.MenuItem_RecentFile00, f.MenuItem_RecentFile01,
            f.MenuItem_RecentFile02, f.MenuItem_RecentFile03, f.MenuItem_RecentFile04}
        ' Assert.All reports the name of any item that is still enabled.
        Assert.All(items, Sub(i) Assert.False(i.Enabled, i.Name))
        Assert.True(f.MenuItem_Open.Enabled AndAlso f.MenuItem_New.Enabled AndAlso f.MenuItem_HelpV.Enabled)
        Try
            SP_MODE = 1
            ' Rerunning the menu check after SP_MODE = 1 enables every listed item.
            Sp_Pro_Menu_Check()
            Assert.All(items, Sub(i) Assert.True(i.Enabled, i.Name))
        Finally
            SP_MODE = -1
            Using w As New DialogWatcher()
                ' Runs the check again in evaluation mode so the items are disabled for later
                ' tests. The watcher handles any dialog it shows.
                Sp_Pro_Menu_Check()
            End Using
        End Try
    End Sub

    <Fact>
    Public Sub About_ShowsEvaluationMode_AndOpensRegistration()
        StartMain()
        Using w As New DialogWatcher()
            Dim a As frmAbout = Global.VELNONIA.My.MyProject.Forms.frmAbout
            a.Show()
            Try
                Assert.Equal("評価版", a.Lbl_License.Text)
                Assert.Contains(SYSTEM_VER, a.Lbl_Ver.Text)
                ' The registration button must open a window whose title starts with ユーザー登録.
                a.Btn_Srial.PerformClick()
                Assert.Contains(w.Seen, Function(s) s.StartsWith("ユーザー登録"))
            Finally
                a.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Registration_EachMode_EndsInEvaluationMode()
        StartMain()
        ' The registered values are saved and restored in Finally, together with removal of the
        ' key file.
        Dim user = {g_UserName, g_UserID, g_UserPass, Srial_No}
        Try
            For Each mode In {1, 2, 3, 4}
                Using w As New DialogWatcher()
                    Dim s As FrmSrial = Global.VELNONIA.My.MyProject.Forms.FrmSrial
                    s.Show()
                    s.TxtSrial.Text = "WPTB41234567"
                    ' The four radio buttons are found by name, RdoMode1 to RdoMode4, inside
                    ' GrpMode.
                    CType(s.GrpMode.Controls("RdoMode" & mode), RadioButton).Checked = True
                    s.txtName.Text = "利用者" : s.txtID.Text = "user" : s.txtPass.Text = "pass"
                    ' Whatever the mode, OK writes the key file with -1 on its second line and
                    ' leaves the program in evaluation mode.
                    s.OK_Button.PerformClick()
                    Assert.Equal(-1, SP_MODE)
                    Assert.Equal(-1, NetMode)
                    Assert.Equal("-1", File.ReadAllLines(KeyFile)(1))
                    Assert.Contains("評価版", w.Seen)
                    ' OK also closes and disposes the form, so the next pass of the loop gets a
                    ' new instance from My.Forms.
                    Assert.True(s.IsDisposed, "mode " & mode)
                End Using
            Next
        Finally
            File.Delete(KeyFile)
            g_UserName = user(0) : g_UserID = user(1) : g_UserPass = user(2) : Srial_No = user(3)
        End Try
    End Sub

    <Fact>
    Public Sub Registration_ShortSerial_IsRefusedWithItsMessage()
        StartMain()
        ' The test starts without a key file, so the assertion below shows that the refused entry
        ' wrote nothing.
        File.Delete(KeyFile)
        Using w As New DialogWatcher()
            Dim s As FrmSrial = Global.VELNONIA.My.MyProject.Forms.FrmSrial
            s.Show()
            s.TxtSrial.Text = "WPTB4"
            s.RdoMode4.Checked = True
            ' The serial number error is the only dialog shown.
            s.OK_Button.PerformClick()
            Assert.Equal({"ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ"}, w.Seen.ToArray())
            Assert.False(File.Exists(KeyFile))
            s.Close()
        End Using
    End Sub
End Class
