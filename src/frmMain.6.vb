Option Compare Text

Imports System.ComponentModel
Imports System.IO
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Produces the printed report from the last calculation: it refreshes and regenerates the
    ''' working data, clears old report files, checks that the saved calculation still matches the
    ''' current data, then runs three external programs one after another. A check result of 1, 2 or
    ''' 3 lets the user choose whether to continue, 4 stops, and any other value passes without a
    ''' prompt.
    ''' </summary>
    Private Sub MenuItem_Print_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_Print.Click, ToolStripButton5.Click
        Dim Msg As String
        Dim Tlt As String
        Dim Style As MsgBoxStyle
        Dim Resp As Integer
        Dim Rc As Integer

        Call ChkElteniaData()
        Call Run_ELTENIAFileCreate(1)

        '''''''''''''''''''' PDTファイルの有無
        If Dir("*.pdt") <> "" Then
            ' Dir and Kill given no folder work in the current directory, which other handlers
            ' here set to ELTENIA_PATH. Kill takes the wildcard, so every matching file goes, and
            ' the Dir test avoids the error Kill raises when nothing matches.
            Kill("*.pdt")
        End If
        If Dir("*.pfm") <> "" Then
            Kill("*.pfm")
        End If
        If Dir("*.pzk") <> "" Then
            Kill("*.pzk")
        End If

        ''''''''''''''''''' 計算結果とデータが同一か
        Call SaveFileAs("ELTENIA_WIN.CAL", 1)

        ' The data just saved is compared with ELTENIA_WIN_SI.CAL, the copy MenuItem_CalRun_Click
        ' writes before each calculation. For example, if a value was edited after calculating, a
        ' result of 3 gives the data-mismatch prompt.
        Rc = OpenFileAs_CHK(ELTENIA_PATH & "\ELTENIA_WIN.CAL", ELTENIA_PATH & "\ELTENIA_WIN_SI.CAL")

        Select Case Rc
            Case 1, 2
                Msg = "計算を行ったバージョンと現在使用しているバージョンが異なります" + vbCr
                Msg = Msg & vbCr
                Msg = Msg & "計算結果を表示しますか？"
                ' No is the default button, so pressing Enter at the prompt abandons printing.
                Style = vbYesNo Or vbCritical Or vbQuestion Or vbDefaultButton2
                Tlt = "確認"
                Resp = MsgBox(Msg, Style, Tlt)
                If Resp = vbNo Then
                    Exit Sub
                End If
            Case 3
                Msg = "計算を行ったデータと現在のデータが異なります" + vbCr
                Msg = Msg & vbCr
                Msg = Msg & "計算結果を表示しますか？"
                Style = vbYesNo Or vbCritical Or vbQuestion Or vbDefaultButton2
                Tlt = "確認"
                Resp = MsgBox(Msg, Style, Tlt)
                If Resp = vbNo Then
                    Exit Sub
                End If
            Case 4
                Msg = "計算が実行されておりません" + vbCr
                Msg = Msg & "計算を行ってから帳票印刷を行って下さい"
                MsgBox(Msg, vbCritical, "注意")
                Exit Sub
        End Select

        ' A second comparison, against ELTENIA_WIN_JS.CAL for the natural period results, is made
        ' only when Eltenia.kjk.ssw is 2 and Eltenia.snd.sw_snd is non-zero. Its result codes lead
        ' to the same choices as above.
        If Eltenia.kjk.ssw = 2 AndAlso Eltenia.snd.sw_snd <> 0 Then
            Rc = OpenFileAs_CHK(ELTENIA_PATH & "\ELTENIA_WIN.CAL", ELTENIA_PATH & "\ELTENIA_WIN_JS.CAL")
            Select Case Rc
                Case 1, 2
                    Msg = "固有周期の計算を行ったバージョンと現在使用しているバージョンが異なります" + vbCr
                    Msg = Msg & vbCr
                    Msg = Msg & "計算結果を表示しますか？"
                    Style = vbYesNo Or vbCritical Or vbQuestion Or vbDefaultButton2
                    Tlt = "確認"
                    Resp = MsgBox(Msg, Style, Tlt)
                    If Resp = vbNo Then
                        Exit Sub
                    End If
                Case 3
                    Msg = "固有周期の計算を行ったデータと現在のデータが異なります" + vbCr
                    Msg = Msg & vbCr
                    Msg = Msg & "計算結果を表示しますか？"
                    Style = vbYesNo Or vbCritical Or vbQuestion Or vbDefaultButton2
                    Tlt = "確認"
                    Resp = MsgBox(Msg, Style, Tlt)

                    If Resp = vbNo Then
                        Exit Sub
                    End If
                Case 4
                    Msg = "固有周期の計算が実行されておりません" + vbCr
                    Msg = Msg & "計算を行ってから帳票印刷を行って下さい"
                    MsgBox(Msg, vbCritical, "注意")
                    Exit Sub
            End Select
        End If

        'wkbchk.exe起動
        Dim p As Process = System.Diagnostics.Process.Start("wkbchk.exe")
        ' WaitForExit blocks the UI thread, so wkbchk.exe must finish before wkbprn.exe starts,
        ' and that before the viewer. The programs are started by bare name, so they are found
        ' through the current directory or the search path.
        p.WaitForExit()
        p.Close()
        p.Dispose()

        'wkbprn.exe起動
        Dim p1 As Process = System.Diagnostics.Process.Start("wkbprn.exe")
        p1.WaitForExit()
        p1.Close()
        p1.Dispose()

        'VIEWAEC2007.EXE起動
        Application.DoEvents()  ' 先にメニューを閉じる（Mono では開いたメニューがマウスを握ったままで、ビューアを操作できない）
        Dim p2 As Process = System.Diagnostics.Process.Start("VIEWAEC2007.EXE", "/NotEdit /PDTOPEN")

        ' The loop polls HasExited every 10 ms without pumping messages, so this form does not
        ' respond until the user closes the viewer.
        While p2.HasExited = False '明示的にアプリケーションを終了するまで待機する
            Thread.Sleep(10)
        End While
        p2.Close()
        p2.Dispose()
    End Sub

    ''' <summary>
    ''' Reopens the file behind one of the five recent-file menu entries, or drops the entry from
    ''' the list when the file no longer exists.
    ''' </summary>
    Private Sub MenuItem_RecentFile_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_RecentFile00.Click, MenuItem_RecentFile01.Click, MenuItem_RecentFile02.Click, MenuItem_RecentFile03.Click, MenuItem_RecentFile04.Click
        Dim Nn As Integer
        Dim Ns As String
        Dim i As Integer
        ' "MenuItem_RecentFile" is 19 characters, so Mid from 20 leaves only the digits, e.g.
        ' MenuItem_RecentFile03 gives Val("03") = 3. sender is Object, so sender.name is resolved
        ' by late binding.
        Nn = Val(Mid(sender.name, 20))

        Call ChkElteniaData()

        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        ' When CW_PRST_KEKKA.DAT exists, opening another file discards those results. frmMsgWarn
        ' shows QstMsgMoji and leaves its answer in QstFlg, where 0 cancels and any other value
        ' lets frmTabPara.Del_Prst_File delete the results before opening.
        If IO.File.Exists(ELTENIA_PATH & "\CW_PRST_KEKKA.DAT") = True Then
            QstMsgMoji = "新しくファイルを開く場合、総当たり計算の結果は削除されます。"
            QstMsgMoji = QstMsgMoji & vbCr & "ファイルを開いてよろしいですか?"
            frmMsgWarn.ShowDialog()
            If QstFlg = 0 Then
                Exit Sub
            End If
            Call frmTabPara.Del_Prst_File()
        End If

        ' A missing file is removed from the list kept with SaveSetting under ELTENIA_SI4, Recent
        ' Files: its key is deleted and each later non-empty key moves down one slot. With Nn = 1,
        ' RecentFile2 becomes RecentFile1, RecentFile3 becomes RecentFile2, and so on up to slot
        ' 4; File_IO.GetRecentFile is then called on the rewritten settings.
        If IO.File.Exists(File_IO.RecentFile(Nn).Text) = False Then
            MsgBox(File_IO.RecentFile(Nn).Text & "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー")
            Call DeleteSetting("ELTENIA_SI4", "Recent Files", "RecentFile" & Nn)
            For i = Nn + 1 To 4
                Ns = GetSetting("ELTENIA_SI4", "Recent Files", "RecentFile" & i, "")
                If Ns <> "" Then
                    Call SaveSetting("ELTENIA_SI4", "Recent Files", "RecentFile" & i - 1, Ns)
                    Call DeleteSetting("ELTENIA_SI4", "Recent Files", "RecentFile" & i)
                End If
            Next i
            Call File_IO.GetRecentFile()
        Else
            ' Before loading, every ToolBL entry is cleared and the first three chk_Flg and Cmb_n
            ' slots are set to 0 and -1, so no state from the previous file carries into
            ' File_IO.File_Open.
            For i = 0 To ToolBL.Length - 1
                ToolBL(i) = False
            Next i
            For i = 0 To 2
                chk_Flg(i) = 0
                Cmb_n(i) = -1
            Next i
            Call File_IO.File_Open(1, File_IO.RecentFile(Nn).Text)

            SelPtnB = -1
            Call Run_ELTENIAFileCreate(1)
            ' Setting Checked to True on a button that is already checked changes nothing, so in
            ' that case Set_Tool_Bt_Click(0) is called directly; otherwise the button is only
            ' marked checked.
            If ToolBt(0).Checked Then
                Call Set_Tool_Bt_Click(0)
            Else
                ToolBt(0).Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three-digit suffix of the menu item picks the tool button. Mid from 16 skips
    ''' "MenuItem_Input" and the first digit, e.g. MenuItem_Input011 gives Val("11") = 11 and checks
    ''' ToolBt(11).
    ''' </summary>
    Private Sub MenuItem_Input_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_Input000.Click, MenuItem_Input001.Click, MenuItem_Input002.Click, MenuItem_Input003.Click, MenuItem_Input004.Click, MenuItem_Input005.Click, MenuItem_Input006.Click, MenuItem_Input007.Click, MenuItem_Input008.Click, MenuItem_Input009.Click, MenuItem_Input010.Click, MenuItem_Input011.Click
        Dim Nn As Integer
        Nn = Val(Mid(sender.name, 16))
        ToolBt(Nn).Checked = True
    End Sub

    ''' <summary>
    ''' Runs the calculation: it deletes intermediate files in ELTENIA_PATH, validates the input,
    ''' saves, then calls Cal_Main.Cal_Main_Exe with the form disabled. ELTENIA_SW(5) chooses the
    ''' checks: 0 runs Chk_Data(0) then ChkSpc_Data, and any other value runs ChkYit_Data. A
    ''' non-zero result shows frmMsgError and stops before anything is saved.
    ''' </summary>
    Private Sub MenuItem_CalRun_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_CalRun.Click, ToolStripButton4.Click

        Eltenia.blg.Cal_sw = 0

        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)
        ' The current directory must be ELTENIA_PATH before these Dir and Kill calls, because they
        ' name files without a folder. The kui_ files have no extension and are matched by exact
        ' name.
        If Dir$("*.sik") <> "" Then
            Kill("*.sik")
        End If
        If Dir$("*.qqq") <> "" Then
            Kill("*.qqq")
        End If

        If Dir$("kui_elm") <> "" Then
            Kill("kui_elm")
        End If
        If Dir$("kui_fsk") <> "" Then
            Kill("kui_fsk")
        End If
        If Dir$("kui_kjpw") <> "" Then
            Kill("kui_kjpw")
        End If
        Call ChkElteniaData()
        If ELTENIA_SW(5) = 0 Then
            If Chk_Data(0) <> 0 Then
                frmMsgError.ShowDialog()
                Exit Sub
            End If
            If ChkSpc_Data() <> 0 Then
                frmMsgError.ShowDialog()
                Exit Sub
            End If
        Else
            If ChkYit_Data() <> 0 Then
                ' ChkYit_Data is called a second time here. A result of 2 hides the error form's
                ' help button before the form is shown.
                If ChkYit_Data() = 2 Then frmMsgError.CB_Help.Visible = False
                frmMsgError.ShowDialog()
                Exit Sub
            End If
        End If

        ' A SaveCheck result of 2 cancels the run. The same data is then written both to
        ' ELTENIA_WIN.CAL and to ELTENIA_WIN_SI.CAL, the snapshot the print handler compares
        ' against later.
        If SaveCheck() = 2 Then Exit Sub
        Call SaveFileAs("ELTENIA_WIN.CAL", 1)
        Call SaveFileAs("ELTENIA_WIN_SI.CAL", 1)
        Call Save_TIME_AND_CAL_DATA()

        FState.Cal = 0

        ' Disabling the form while Cal_Main_Exe runs on this thread keeps input from reaching it.
        ' Focus afterwards gives the window the focus back.
        Me.Enabled = False
        Call Cal_Main.Cal_Main_Exe(0)
        Me.Enabled = True
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Opens frmTabPara modally, but only when Chk_Data(2) returns 0; any other value shows
    ''' frmMsgError instead.
    ''' </summary>
    Private Sub ToolStripButton7_Click(sender As System.Object, e As System.EventArgs)
        Call ChkElteniaData()

        If Chk_Data(2) <> 0 Then
            frmMsgError.ShowDialog()
            Exit Sub
        End If
        Call frmTabPara.ShowDialog()

    End Sub

    Private Sub MenuItem_RstDisp_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_RstDisp.Click
        '計算出力結果データ防止'' 2010/09/07
        Call Run_ELTENIAFileCreate(1) 'ver7.0.0

        ' The results form is shown modally, so this handler returns only after it closes.
        Call frmRslt.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the operation manual PDF with whatever program is associated with PDF files. With no
    ''' folder given, ShellExecute resolves the file name against the current directory, which is
    ''' why ChDir to ELTENIA_PATH comes first; the desktop window is passed as the owner handle.
    ''' </summary>
    Private Sub MenuItem_HelpM_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_HelpM.Click, ToolStripButton6.Click
        Dim r As Integer
        Dim File1 As String
        Dim p As Integer
        Dim s1 As String
        Dim s2 As String

        '2014/10/24
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        File1 = "操作説明.pdf"
        p = GetDesktopWindow
        s1 = "open"
        s2 = Nothing
        r = ShellExecute(p, s1, File1, s2, s2, 5)
        ' ShellExecute returns small values only on failure. Every return of 31 or less gets the
        ' same no-associated-application message, whatever the actual cause.
        If r <= 31 Then
            MsgBox("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Works like MenuItem_HelpM_Click, but opens the product overview PDF.
    ''' </summary>
    Private Sub MenuItem_HelpN_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_HelpN.Click
        Dim r As Integer
        Dim File1 As String
        Dim p As Integer
        Dim s1 As String
        Dim s2 As String
        '2014/10/24
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        File1 = "商品概説.pdf"
        p = GetDesktopWindow
        s1 = "open"
        s2 = Nothing
        r = ShellExecute(p, s1, File1, s2, s2, 5)
        If r <= 31 Then
            MsgBox("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Opens the FAQ web page with the default browser. The ShellExecute result is stored in r but
    ''' never checked, so a failure shows no message.
    ''' </summary>
    Private Sub MenuItem_QandA_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_QandA.Click
        Dim r As Long
        Dim File1 As String
        Dim p As Integer
        Dim s1 As String
        Dim s2 As String

        p = GetDesktopWindow
        s1 = "open"
        File1 = "https://www.vendor.example/products/k17/faq.htm"
        s2 = Nothing
        r = ShellExecute(p, s1, File1, s2, s2, 5)
    End Sub

    Private Sub MenuItem_HelpV_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_HelpV.Click
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Toggles Include.g_VerCheckFlag and copies it to the menu check mark, so after a click the
    ''' two always agree.
    ''' </summary>
    Private Sub MenuItem_NewVer_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_NewVer.Click
        If Include.g_VerCheckFlag Then
            Include.g_VerCheckFlag = False
        Else
            Include.g_VerCheckFlag = True
        End If

        MenuItem_NewVer.Checked = Include.g_VerCheckFlag

    End Sub

    ''' <summary>
    ''' Runs the external updater and waits for it. Unless SP_MODE is -1, the data is checked first,
    ''' and a SaveCheck result of 2 cancels the update. When the updater ends, exit code 3 sets
    ''' AUTO_SW and shuts the application down, while the other codes leave the program running.
    ''' </summary>
    Private Sub MenuItem_Update_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_Update.Click

        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        'プロテクトモードをチェック 2019/03/ 9
        If SP_MODE <> -1 Then
            Call ChkElteniaData()
            If SaveCheck() = 2 Then
                Exit Sub
            End If
        End If

        ' AutoVerUp.exe起動
        Application.DoEvents()  ' 先にメニューを閉じる（Mono では開いたメニューがマウスを握ったままで、更新プログラムの画面を操作できない）
        ' Started by bare name, so AutoVerUp.exe is found through the current directory set above
        ' or through the search path.
        Dim p As Process = System.Diagnostics.Process.Start("AutoVerUp.exe")
        p.WaitForExit()

        '2016/02/18
        If p.ExitCode = 0 Then
            p.Close()
            p.Dispose()
        ElseIf p.ExitCode <> 259 Then
            If p.ExitCode = 3 Then
                p.Close()
                p.Dispose()
                ' Application.Exit asks every form to close, and End then stops the process at
                ' once, without running the rest of this handler.
                AUTO_SW = True

                Application.Exit()
                End
            End If
            p.Close()
            p.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Opens the user login page in the browser. When g_UserID and g_UserPass are both non-empty,
    ''' they are appended as query parameters with the auto flag, e.g. "a" and "b" give
    ''' "?imp_Login_ID=a&amp;imp_PassWord=b&amp;auto". If either one is empty, the bare page address
    ''' is used.
    ''' </summary>
    Private Sub MenuItem_UsePage_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_UserPage.Click
        Dim fn, Nm, Ps, La As String

        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)
        Nm = g_UserID
        Ps = g_UserPass

        La = "?imp_Login_ID=" & Nm & "&imp_PassWord=" & Ps & "&auto"
        If Nm = "" Or Ps = "" Then
            La = ""
        End If
        fn = "https://license.vendor.example/user/login.jsp" & La

        Dim hWnd As Integer = GetDesktopWindow
        Dim Filex As String = fn
        Dim s1 As String = "open"
        Dim Prm1 As String = Nothing
        Dim Prm2 As String = Nothing
        Dim Retx As Long
        Retx = ShellExecute(hWnd, s1, Filex, Prm1, Prm2, 5)
    End Sub

    ''' <summary>
    ''' Opens a web address read from AutoVerUp.inf in the current directory. The first six lines
    ''' are read and discarded, and the seventh is passed to ShellExecute. File number 1 must not
    ''' already be open elsewhere, and a file with fewer than seven lines makes LineInput raise an
    ''' error.
    ''' </summary>
    Private Sub MenuItem_RevRec_Click(sender As System.Object, e As System.EventArgs) Handles MenuItem_RevRec.Click
        Dim s As String
        Dim Hp As String

        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        FileOpen(1, "AutoVerUp.inf", OpenMode.Input)
        s = LineInput(1)
        s = LineInput(1)
        s = LineInput(1)
        s = LineInput(1)
        s = LineInput(1)
        s = LineInput(1)
        Hp = LineInput(1)
        FileClose(1)

        Dim hWnd As Integer = GetDesktopWindow
        Dim Filex As String = Hp
        Dim s1 As String = "open"
        Dim Prm1 As String = Nothing
        Dim Prm2 As String = Nothing
        Call ShellExecute(hWnd, s1, Filex, Prm1, Prm2, 5)

    End Sub


    ''' <summary>
    ''' Runs when focus enters an input box. It resets the click-selection flag, redraws the sketch
    ''' that matches the field, checks the selected tab and puts the field's message from Disp_Msg
    ''' in the status bar.
    ''' </summary>
    Private Sub Txt_gm_Enter(sender As System.Object, e As System.EventArgs) Handles Txt_gm0000.Enter, Txt_gm0001.Enter, Txt_gm0002.Enter, Txt_gm0003.Enter, Txt_gm0004.Enter, Txt_gm0005.Enter, Txt_gm0006.Enter, Txt_gm0007.Enter, Txt_gm0008.Enter, Txt_gm0009.Enter, Txt_gm0010.Enter, Txt_gm0011.Enter, Txt_gm0012.Enter, Txt_gm0013.Enter, Txt_gm0014.Enter, Txt_gm0015.Enter, Txt_gm0016.Enter, Txt_gm0017.Enter, Txt_gm0018.Enter, Txt_gm0020.Enter, Txt_gm0021.Enter, Txt_gm0022.Enter, Txt_gm0023.Enter, Txt_gm0024.Enter, Txt_gm0025.Enter, Txt_gm0026.Enter, Txt_gm0027.Enter, Txt_gm0028.Enter, Txt_gm0029.Enter, Txt_gm0030.Enter, Txt_gm0031.Enter, Txt_gm0032.Enter, Txt_gm0033.Enter, Txt_gm0034.Enter, Txt_gm0035.Enter, Txt_gm0036.Enter, Txt_gm0037.Enter, Txt_gm0041.Enter, Txt_gm0042.Enter, Txt_gm0043.Enter, Txt_gm0044.Enter, Txt_gm0045.Enter, Txt_gm0046.Enter, Txt_gm0047.Enter, Txt_gm0048.Enter, Txt_gm0049.Enter, Txt_gm0051.Enter, Txt_gm0052.Enter, Txt_gm0053.Enter, Txt_gm0054.Enter, Txt_gm0055.Enter, Txt_gm0056.Enter
        Dim Txt_Obj As TextBox
        Dim Rn_No As Integer
        Dim Rw_Width As Integer
        Dim Rn As Integer

        Txt_Obj = CType(sender, TextBox)
        ' After the six characters "Txt_gm", characters 7–8 give the group and 9–10 the index,
        ' e.g. "Txt_gm0517" gives group 5, index 17.
        Rn_No = Val(Mid(Txt_Obj.Name, 7, 2))
        Rw_Width = Val(Mid(Txt_Obj.Name, 9, 2))
        ' Clearing MD_TXT_SEL_FLG here means the first MouseDown after focus arrives selects all
        ' the text (see Txt_gm_MouseDown).
        MD_TXT_SEL_FLG = False

        ' Group 5 indexes repeat in three blocks of 13 (0–12, 13–25, 26–38) with the same layout,
        ' so each Case lists the same offset in all three blocks. Indexes 9, 22 and 35 draw
        ' nothing.
        If Rn_No = 5 Then
            Select Case Rw_Width
                Case 0 To 3, 13 To 16, 26 To 29
                    Call Draw_Kui_Hokyo(Pic_bm(11), Pic_gm(11))
                Case 4 To 6, 17 To 19, 30 To 32
                    ' Rn is the first index of the block's 4–6 range, e.g. Rw_Width 19 gives Rn
                    ' 18, so Txt_gm041(18) supplies the value passed to Draw_Kokan_Keijo.
                    If Rw_Width < 10 Then
                        Rn = 5
                    ElseIf Rw_Width < 22 Then
                        Rn = 18
                    Else
                        Rn = 31
                    End If
                    Call Draw_Kokan_Keijo(Pic_bm(11), Pic_gm(11), 0, Val(Txt_gm041(Rn).Text))
                Case 7 To 8, 20 To 21, 33 To 34
                    Call Draw_Kui_Hokyo_Stad(Pic_bm(11), Pic_gm(11))
                Case 10 To 12, 23 To 25, 36 To 38
                    Call Draw_Kokan_Keijo(Pic_bm(11), Pic_gm(11), 1, 0)
            End Select
        End If


        ' Only index 0 of group 4 redraws the Pic_gm(6) picture, using Eltenia.kjk.k_n.
        If Rn_No = 4 Then
            If Rw_Width = 0 Then
                Call Draw_Kui_Judan(Pic_bm(6), Pic_gm(6), Eltenia.kjk.k_n)
            End If
        End If

        '選択しているタブのチェック'' 2009/06/01
        Call tab_control_chk()

        tssl1.Text = Disp_Msg(sender, Rn_No, Rw_Width)

    End Sub

    ''' <summary>
    ''' When focus leaves an input box, its text is normalized by the group and index taken from its
    ''' name. Text fields go through Set_Moji with a length of 60 or 8. Numeric fields become Val of
    ''' the text in a fixed format, so "12.3456m" with "##0.000" becomes "12.346" and "abc" becomes
    ''' "0.000"; indexes not listed keep their text.
    ''' </summary>
    Private Sub Txt_gm_Leave(sender As System.Object, e As System.EventArgs) Handles Txt_gm0000.Leave, Txt_gm0001.Leave, Txt_gm0002.Leave, Txt_gm0003.Leave, Txt_gm0004.Leave, Txt_gm0005.Leave, Txt_gm0006.Leave, Txt_gm0007.Leave, Txt_gm0008.Leave, Txt_gm0009.Leave, Txt_gm0010.Leave, Txt_gm0011.Leave, Txt_gm0012.Leave, Txt_gm0013.Leave, Txt_gm0014.Leave, Txt_gm0015.Leave, Txt_gm0016.Leave, Txt_gm0017.Leave, Txt_gm0018.Leave, Txt_gm0020.Leave, Txt_gm0021.Leave, Txt_gm0022.Leave, Txt_gm0023.Leave, Txt_gm0024.Leave, Txt_gm0025.Leave, Txt_gm0026.Leave, Txt_gm0027.Leave, Txt_gm0028.Leave, Txt_gm0029.Leave, Txt_gm0030.Leave, Txt_gm0031.Leave, Txt_gm0032.Leave, Txt_gm0033.Leave, Txt_gm0034.Leave, Txt_gm0035.Leave, Txt_gm0036.Leave, Txt_gm0037.Leave, Txt_gm0041.Leave, Txt_gm0042.Leave, Txt_gm0043.Leave, Txt_gm0044.Leave, Txt_gm0045.Leave, Txt_gm0046.Leave, Txt_gm0047.Leave, Txt_gm0048.Leave, Txt_gm0049.Leave, Txt_gm0051.Leave, Txt_gm0052.Leave, Txt_gm0053.Leave, Txt_gm0054.Leave, Txt_gm0055.Leave, Txt_gm0056.Leave
        Dim Txt_Obj As TextBox
        Dim Rn_No As Integer
        Dim Rw_Width As Integer

        Txt_Obj = CType(sender, TextBox)
        Rn_No = Val(Mid(Txt_Obj.Name, 7, 2))
        Rw_Width = Val(Mid(Txt_Obj.Name, 9, 2))

        Select Case Rn_No
            Case 0
                Select Case Rw_Width
                    Case 0
                        Txt_Obj.Text = Set_Moji(Txt_Obj.Text, 60)
                    Case 10
                        Txt_Obj.Text = Set_Moji(Txt_Obj.Text, 8)
                    Case 1 To 9, 15
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.000")
                    Case 11 To 18
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "#0.0")
                    Case 20 To 81
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "0.00")
                End Select
            Case 1
                Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.000")
            Case 2
                Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.000")
            Case 3
                Select Case Rw_Width
                    Case 0 To 9, 16, 22, 23
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.000")
                    Case 10, 11
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.0")
                    Case 12 To 15, 17 To 21
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0")
                End Select
            Case 4
                Select Case Rw_Width
                    Case 0, 1 To 4, 16 To 19, 31 To 34, 12, 27, 42, 85, 86
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.000")
                    Case 5 To 11, 20 To 26, 35 To 41, 13 To 15, 28 To 30, 43 To 45
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "###0.0")
                    Case 82
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.00")
                    Case 80, 81
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0")
                End Select
                ' Group 4 index 0 also redraws Pic_gm(6) with Draw_KuiSun after its text has been
                ' formatted.
                If Rw_Width = 0 Then
                    Call Draw_KuiSun(Pic_bm(6), Pic_gm(6), Eltenia.kjk.k_n, Eltenia.kus.CutSw, 0)
                End If
            Case 5
                Select Case Rw_Width
                    Case 0 To 3, 13 To 16, 26 To 29
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.000")
                    Case 4 To 8, 17 To 21, 30 To 34, 10, 23, 36, 11, 24, 37
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0")
                    Case 9, 22, 35
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0")
                    Case 12, 25, 38, 55
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.0")
                End Select
            Case 6
                Select Case Rw_Width
                    Case 0 To 2, 4, 5, 7
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.0")
                    Case 3, 8
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.00")
                    Case 6
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.000")
                End Select
            Case 9
                Select Case Rw_Width
                    Case 0 To 5
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.00")
                    Case 6
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.0")
                    Case 7
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "#0.000")
                End Select
            Case 10
                Select Case Rw_Width
                    Case 50
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "0.0000000")
                    Case 51
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.0000")
                    Case 60, 61, 63, 72
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.000")
                    Case 0 To 40, 53, 55 To 57, 64 To 66
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.00")
                    Case 52, 62, 70, 71
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0.0")
                    Case 54, 58, 59
                        Txt_Obj.Text = Format(Val(Txt_Obj.Text), "##0")
                End Select
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Alternates text selection on clicks. Txt_gm_Enter clears MD_TXT_SEL_FLG, the next MouseDown
    ''' sets it and selects all the text, and the one after clears it so the click just places the
    ''' caret. For example, clicking into a box selects everything, a second click places the caret,
    ''' and a third selects all again; one flag is shared by all these boxes.
    ''' </summary>
    Private Sub Txt_gm_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0000.MouseDown, Txt_gm0001.MouseDown, Txt_gm0002.MouseDown, Txt_gm0003.MouseDown, Txt_gm0004.MouseDown, Txt_gm0005.MouseDown, Txt_gm0006.MouseDown, Txt_gm0007.MouseDown, Txt_gm0008.MouseDown, Txt_gm0009.MouseDown, Txt_gm0010.MouseDown, Txt_gm0011.MouseDown, Txt_gm0012.MouseDown, Txt_gm0013.MouseDown, Txt_gm0014.MouseDown, Txt_gm0015.MouseDown, Txt_gm0016.MouseDown, Txt_gm0017.MouseDown, Txt_gm0018.MouseDown, Txt_gm0020.MouseDown, Txt_gm0021.MouseDown, Txt_gm0022.MouseDown, Txt_gm0023.MouseDown, Txt_gm0024.MouseDown, Txt_gm0025.MouseDown, Txt_gm0026.MouseDown, Txt_gm0027.MouseDown, Txt_gm0028.MouseDown, Txt_gm0029.MouseDown, Txt_gm0030.MouseDown, Txt_gm0031.MouseDown, Txt_gm0032.MouseDown, Txt_gm0033.MouseDown, Txt_gm0034.MouseDown, Txt_gm0035.MouseDown, Txt_gm0036.MouseDown, Txt_gm0037.MouseDown, Txt_gm0041.MouseDown, Txt_gm0042.MouseDown, Txt_gm0043.MouseDown, Txt_gm0044.MouseDown, Txt_gm0045.MouseDown, Txt_gm0046.MouseDown, Txt_gm0047.MouseDown, Txt_gm0048.MouseDown, Txt_gm0049.MouseDown, Txt_gm0051.MouseDown, Txt_gm0052.MouseDown, Txt_gm0053.MouseDown, Txt_gm0054.MouseDown, Txt_gm0055.MouseDown, Txt_gm0056.MouseDown

        Dim Txt_Obj As TextBox
        Txt_Obj = CType(sender, TextBox)

        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then
            Txt_Obj.SelectAll()
        End If
    End Sub

End Class
