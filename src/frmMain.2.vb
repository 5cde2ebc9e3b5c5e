' Builds and tears down the main input window. The constructor makes the start-up directory
' current, initialises the data modules and calls Set_Control, which moves tab controls in from
' the helper forms. Set_Control also fills shared index arrays (Tab_gm, ToolBt, ToolSt, ToolBL,
' Pic_gm/Pic_bm, RecentFile), and other code addresses controls by position in those arrays. Load
' then picks the licence mode from NetMode and logs in, starts a new empty file, fills all twelve
' tabs and checks that the required files exist. On shutdown, FormClosing can cancel the close
' through the result-file and save prompts, and FormClosed logs the licence out and removes
' NetKey.DAT where the mode calls for it.
Option Compare Text

Imports AECLicense2
Imports System.IO

Partial Public Class frmMain
    Private Property Acs As Integer

    ''' <summary>
    ''' Both arrays have bounds 0 to 2, so each holds three entries.
    ''' </summary>
    Dim Kui_nm(2) As String
    Dim W_jib(2) As jiban

    ''' <summary>
    ''' Builds the form layout and the shared control arrays. The per-tab Set_Control_* calls come
    ''' after the arrays, the picture bitmaps, the pile tables and W_Gk/W_Gs exist. n records the
    ''' last stage reached, so the "エラーControl" message shows how far setup got before an exception.
    ''' </summary>
    Private Sub Set_Control()
        Dim Wsize As New Size(960, 720)
        ' Tab controls are later placed 4 px from the left, directly under ToolStrip2.
        Dim Ploc As New System.Drawing.Point(4, ToolStrip2.Bottom)

        ' The form is 960x720 but is positioned with half of 800x600. On a 1920x1080 screen, Left
        ' = 960 - 400 = 560 and Top = 540 - 300 = 240, so the form spans 560 to 1520 horizontally.
        Me.Size = Wsize
        Me.Left = CInt(Screen.GetBounds(Me).Width / 2 - 400)
        Me.Top = CInt(Screen.GetBounds(Me).Height / 2 - 300)

        Dsp_GmnPic.ax = 2
        Dsp_GmnPic.ay = 5

        ' Each array gets bounds 0 to 11, one slot per input tab. Index i in Tab_gm, ToolBt,
        ' ToolSt and ToolBL always refers to the same tab.
        ReDim Tab_gm(11)
        ReDim ToolBt(11)
        ReDim ToolBL(11)
        ReDim ToolSt(11)

        ' Adding a TabControl that belongs to another form reparents it onto this form, so the
        ' tabs designed on the helper forms are displayed here.
        Controls.Add(frmTabNami.Tab_C001)
        Controls.Add(frmTabJbko.Tab_C002)
        Controls.Add(frmTabKaten.Tab_C003)
        Controls.Add(frmTabKui.Tab_C004)
        Controls.Add(frmTabDos.Tab_C005)
        Controls.Add(frmTabHoka.Tab_C006)
        Controls.Add(frmTabCal.Tab_C007)
        Controls.Add(frmTabGnk.Tab_C008)
        Controls.Add(frmTabHky.Tab_C009)
        Controls.Add(frmTabMsk.Tab_C010)
        Controls.Add(frmTabPara.Tab_C011)

        Dim i As Integer
        Dim n As Integer
        n = 0
        Try
            Tab_gm(0) = Tab_C000
            Tab_gm(1) = frmTabNami.Tab_C001
            Tab_gm(2) = frmTabJbko.Tab_C002
            Tab_gm(3) = frmTabKaten.Tab_C003
            Tab_gm(4) = frmTabKui.Tab_C004
            Tab_gm(5) = frmTabDos.Tab_C005
            Tab_gm(6) = frmTabHoka.Tab_C006
            Tab_gm(7) = frmTabCal.Tab_C007
            Tab_gm(8) = frmTabGnk.Tab_C008
            Tab_gm(9) = frmTabHky.Tab_C009
            Tab_gm(10) = frmTabMsk.Tab_C010
            Tab_gm(11) = frmTabPara.Tab_C011

            ToolBt(0) = Tool_Bt00
            ToolBt(1) = Tool_Bt01
            ToolBt(2) = Tool_Bt02
            ToolBt(3) = Tool_Bt03
            ToolBt(4) = Tool_Bt04
            ToolBt(5) = Tool_Bt05
            ToolBt(6) = Tool_Bt06
            ToolBt(7) = Tool_Bt07
            ToolBt(8) = Tool_Bt08
            ToolBt(9) = Tool_Bt09
            ToolBt(10) = Tool_Bt10
            ToolBt(11) = Tool_Bt11

            ToolSt(0) = MenuItem_Input000
            ToolSt(1) = MenuItem_Input001
            ToolSt(2) = MenuItem_Input002
            ToolSt(3) = MenuItem_Input003
            ToolSt(4) = MenuItem_Input004
            ToolSt(5) = MenuItem_Input005
            ToolSt(6) = MenuItem_Input006
            ToolSt(7) = MenuItem_Input007
            ToolSt(8) = MenuItem_Input008
            ToolSt(9) = MenuItem_Input009
            ToolSt(10) = MenuItem_Input010
            ToolSt(11) = MenuItem_Input011

            ToolSt(0).Text = "基本条件(&A)"
            ToolSt(1).Text = "波条件(&B)"
            ToolSt(2).Text = "上部工(&C)"
            ToolSt(3).Text = "ｶｰﾃﾝ版(&D)"
            ToolSt(4).Text = "杭寸法(&E)"
            ToolSt(5).Text = "土質条件(&G)"
            ToolSt(6).Text = "他外力(&H)"
            ToolSt(7).Text = "計算条件(&J)"
            ToolSt(8).Text = "限界状態(&K)"
            ToolSt(9).Text = "補強(&K)"
            ToolSt(10).Text = "模式図(&I)"
            ToolSt(11).Text = "総当たり(&L)"

            tssl1.Text = ""
            tssl2.Text = ""

            ' Pic_gm/Pic_bm have 13 slots and do not follow tab numbering; a tab such as
            ' frmTabNami supplies two pictures. Index 10 is the picture that Set_Control_Msk
            ' rebuilds.
            ReDim Pic_gm(12)
            ReDim Pic_bm(12)
            Pic_gm(0) = Pic_gm0000
            Pic_gm(1) = frmTabNami.Pic_gm0100
            Pic_gm(2) = frmTabNami.Pic_gm0101
            Pic_gm(3) = frmTabJbko.Pic_gm0200
            Pic_gm(4) = frmTabKaten.Pic_gm0300
            Pic_gm(5) = frmTabKaten.Pic_gm0301
            Pic_gm(6) = frmTabKui.Pic_gm0400
            Pic_gm(7) = frmTabCal.Pic_gm0900
            Pic_gm(8) = frmTabHoka.Pic_gm0700
            Pic_gm(9) = frmTabHoka.Pic_gm0701
            Pic_gm(10) = frmTabMsk.Pic_Msk
            Pic_gm(11) = frmTabPara.Pic_Para_Kozo
            Pic_gm(12) = frmTabPara.Pic_Para_Jbk

            ' Each picture gets a bitmap the size of its current client area, and Pic_bm(i) is a
            ' Graphics drawing into that bitmap. Drawing through Pic_bm(i) therefore changes what
            ' Pic_gm(i) shows. A picture with zero width or height makes New Bitmap throw, which
            ' ends setup with n = 0.
            For i = 0 To Pic_gm.Length - 1
                Pic_gm(i).Image = New Bitmap(Pic_gm(i).ClientRectangle.Width, Pic_gm(i).ClientRectangle.Height)
                Pic_bm(i) = Graphics.FromImage(Pic_gm(i).Image)
            Next i

            n = 1
            ' Five recent-file menu slots start hidden and empty. GetRecentFile, called from Load
            ' and FormClosed, works with these items.
            ReDim RecentFile(4) 'ﾌｧｲﾙの履歴用
            RecentFile(0) = MenuItem_RecentFile00
            RecentFile(1) = MenuItem_RecentFile01
            RecentFile(2) = MenuItem_RecentFile02
            RecentFile(3) = MenuItem_RecentFile03
            RecentFile(4) = MenuItem_RecentFile04

            '最近使用したﾌｧｲﾙのMenu
            For i = 0 To RecentFile.Length - 1
                RecentFile(i).Visible = False
                RecentFile(i).Text = ""
            Next i

            ' Both pile tables are read relative to ELTENIA_PATH, so the current directory set in New
            ' must already be in place.
            Read_KKui_Data(ELTENIA_PATH + "\Kt_s_jpn.kui")
            Read_H_ko_Data(ELTENIA_PATH + "\Hk_s_jpn.kui")

            '////////////////////////////////////////////////////////////////////////////////////////////
            n = 2
            W_Gk.Init()
            W_Gs.Init()
            '先に初期化してからSet_Controlに処理を進める
            '////////////////////////////////////////////////////////////////////////////////////////////
            n = 3
            ' Tab setups run in a fixed order and each sets n first. Code 8 is never assigned, so
            ' the failure message goes from 7 straight to 9.
            Call Set_Control_Khn()

            n = 4
            Call frmTabNami.Set_Control_Hko()

            n = 5
            Call frmTabJbko.Set_Control_Jbk()

            n = 6
            Call frmTabKaten.Set_Control_Cwl()

            n = 7
            Call frmTabKui.Set_Control_Kui()

            n = 9
            Call frmTabDos.Set_Control_Dos()

            n = 10
            Call frmTabHoka.Set_Control_Gyk()

            n = 11
            ' Runs after the loop above, so picture 10 receives a fresh bitmap and Graphics that
            ' replace the ones made there.
            Call Set_Control_Msk()

            n = 12
            Call frmTabCal.Set_Control_Cal()

            n = 13
            Call frmTabGnk.Set_Control_Gnk()

            n = 14
            Call frmTabHky.Set_Control_Hky()

            n = 15
            Call frmTabPara.Set_Control_Para()

            n = 16
            ' Every tab starts at Ploc, disabled and hidden, with its toolbar button toggling on
            ' click and its ToolBL flag False. Only tab 0 is switched on at the end.
            For i = 0 To Tab_gm.Length - 1
                Tab_gm(i).Location = Ploc
                Tab_gm(i).Enabled = False
                Tab_gm(i).Visible = False

                ToolBt(i).CheckOnClick = True
                ToolBL(i) = False
                Dim j As Integer
                For j = 0 To Tab_gm(i).TabCount - 1
                    ' With visual styles on, a TabPage ignores BackColor, so this setting is what
                    ' makes each page match the form colour.
                    Tab_gm(i).TabPages(j).UseVisualStyleBackColor = False
                    Tab_gm(i).TabPages(j).BackColor = Me.BackColor
                Next j
            Next i

            Set_HelpName()
            Set_HelpErrName()
            Set_HelpPrstErrName()
            ' The result of FindExecutableFile for index.html is stored in HlpEXE and also passed
            ' to FILE_IO.Save_HTML_EXEPATH_FILE.
            HlpEXE = FindExecutableFile("index.html")
            FILE_IO.Save_HTML_EXEPATH_FILE(HlpEXE)

            n = 17
            ' This runs only when every step succeeded; after a failure no tab is enabled or
            ' visible.
            Tab_gm(0).Enabled = True
            Tab_gm(0).Visible = True
            Exit Sub
        Catch ex As Exception
            MsgBox("エラーControl" & CStr(n))
        End Try
    End Sub

    ''' <summary>
    ''' Needs the Pic_gm and Pic_bm arrays from Set_Control and only touches slot 10.
    ''' </summary>
    Public Sub Set_Control_Msk()
        'ﾋﾟｸﾁｬｰを作成
        Pic_gm(10).Image = New Bitmap(Pic_gm(10).ClientRectangle.Width, Pic_gm(10).ClientRectangle.Height)
        Pic_bm(10) = Graphics.FromImage(Pic_gm(10).Image)
    End Sub

    ''' <summary>
    ''' The list is rebuilt from scratch and the first entry selected. SelectedIndex values 0 to 3
    ''' map to the four texts in this order.
    ''' </summary>
    Private Sub Set_Cmb_Hko_Kwn(ByVal Cmb As ComboBox)
        With Cmb
            .Items.Clear()
            .Items.Add("波圧時のみ")
            .Items.Add("波圧時+地震時")
            .Items.Add("検討しない")
            .Items.Add("検討しない(作図する)")
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Same first four entries as Set_Cmb_Hko_Kwn, plus two more at indices 4 and 5.
    ''' </summary>
    Private Sub Set_Cmb_Hko_Gyo(ByVal Cmb As ComboBox)
        With Cmb
            .Items.Clear()
            .Items.Add("波圧時のみ")
            .Items.Add("波圧時+地震時")
            .Items.Add("検討しない")
            .Items.Add("検討しない(作図する)")
            .Items.Add("波圧時(異常時)のみ")
            .Items.Add("波圧時(異常時)+地震時")
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Refills the combo with one "n列目" entry per pile row, 1 to Kui_n. sw = 0 writes flag
    ''' chk_Flg(1); any other sw writes chk_Flg(2). The flag is set to 1 when the old selection was
    ''' not the first item, or when the item count changes, and it is never cleared here. Example: 3
    ''' old items with index 0 selected and Kui_n = 4 gives 3 &lt;&gt; 4, so the flag is set. An
    ''' empty combo has SelectedIndex -1, which also sets the flag. With Kui_n = 0, no items are
    ''' added and setting SelectedIndex = 0 throws.
    ''' </summary>
    Private Sub Set_Cmb_KuiHon_Data(ByVal Cmb As ComboBox, ByVal sw As Integer)
        Dim n As Integer
        Dim i As Integer
        If sw = 0 Then
            n = 1
        Else
            n = 2
        End If

        Dim Focus_No As Integer
        With Cmb
            Focus_No = .Items.Count
            If .SelectedIndex <> 0 Then
                chk_Flg(n) = 1
            End If

            .Items.Clear()
            For i = 1 To Kui_n
                .Items.Add(CStr(i) & "列目")
            Next i

            If Focus_No <> .Items.Count Then
                chk_Flg(n) = 1
            End If
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Gathers the basic-condition controls into arrays so that other code can loop over them by
    ''' index.
    ''' </summary>
    Public Sub Set_Control_Khn()
        ReDim Cmb_gm00(3)
        Cmb_gm00(0) = Cmb_gm0000
        Cmb_gm00(1) = Cmb_gm0001
        Cmb_gm00(2) = Cmb_gm0002
        Cmb_gm00(3) = Cmb_gm0003

        ReDim Txt_gm00(18)
        Txt_gm00(0) = Txt_gm0000
        Txt_gm00(1) = Txt_gm0001
        Txt_gm00(2) = Txt_gm0002
        Txt_gm00(3) = Txt_gm0003
        Txt_gm00(4) = Txt_gm0004
        Txt_gm00(5) = Txt_gm0005
        Txt_gm00(6) = Txt_gm0006
        Txt_gm00(7) = Txt_gm0007
        Txt_gm00(8) = Txt_gm0008
        Txt_gm00(9) = Txt_gm0009
        Txt_gm00(10) = Txt_gm0010
        Txt_gm00(11) = Txt_gm0011
        Txt_gm00(12) = Txt_gm0012
        Txt_gm00(13) = Txt_gm0013
        Txt_gm00(14) = Txt_gm0014
        Txt_gm00(15) = Txt_gm0015
        Txt_gm00(16) = Txt_gm0016
        Txt_gm00(17) = Txt_gm0017
        Txt_gm00(18) = Txt_gm0018

        ReDim Opt_gm00(24)
        Opt_gm00(0) = Opt_gm0000
        Opt_gm00(1) = Opt_gm0001
        Opt_gm00(2) = Opt_gm0002
        Opt_gm00(3) = Opt_gm0003
        Opt_gm00(4) = Opt_gm0004
        Opt_gm00(5) = Opt_gm0005
        Opt_gm00(6) = Opt_gm0006
        Opt_gm00(7) = Opt_gm0007
        Opt_gm00(8) = Opt_gm0008
        Opt_gm00(9) = Opt_gm0009
        Opt_gm00(10) = Opt_gm0010
        Opt_gm00(11) = Opt_gm0011
        Opt_gm00(12) = Opt_gm0012
        Opt_gm00(13) = Opt_gm0013
        Opt_gm00(14) = Opt_gm0014

        ' Opt_gm00 mixes this form's option buttons with ones owned by frmTabCal. The array index,
        ' not the control's owner, decides what each entry means.
        Opt_gm00(15) = frmTabCal.Opt_gm0015
        Opt_gm00(16) = frmTabCal.Opt_gm0016
        Opt_gm00(17) = Opt_gm0017
        Opt_gm00(18) = Opt_gm0018
        Opt_gm00(19) = frmTabCal.Opt_gm0019
        Opt_gm00(20) = frmTabCal.Opt_gm0020
        Opt_gm00(21) = Opt_gm0021
        Opt_gm00(22) = Opt_gm0022
        Opt_gm00(23) = frmTabCal.Opt_gm0023
        Opt_gm00(24) = frmTabCal.Opt_gm0024

        ' A 3x12 grid whose first index is the column. Rows 9 to 11 fill only columns 0 and 1, so
        ' Txt_gmKS(2, 9) to Txt_gmKS(2, 11) stay Nothing.
        ReDim Txt_gmKS(2, 11)
        Txt_gmKS(0, 0) = Txt_gm0020
        Txt_gmKS(1, 0) = Txt_gm0021
        Txt_gmKS(2, 0) = Txt_gm0041
        Txt_gmKS(0, 1) = Txt_gm0022
        Txt_gmKS(1, 1) = Txt_gm0023
        Txt_gmKS(2, 1) = Txt_gm0042

        Txt_gmKS(0, 2) = Txt_gm0024
        Txt_gmKS(1, 2) = Txt_gm0025
        Txt_gmKS(2, 2) = Txt_gm0043

        Txt_gmKS(0, 3) = Txt_gm0026
        Txt_gmKS(1, 3) = Txt_gm0027
        Txt_gmKS(2, 3) = Txt_gm0044

        Txt_gmKS(0, 4) = Txt_gm0028
        Txt_gmKS(1, 4) = Txt_gm0029
        Txt_gmKS(2, 4) = Txt_gm0045

        Txt_gmKS(0, 5) = Txt_gm0030
        Txt_gmKS(1, 5) = Txt_gm0031
        Txt_gmKS(2, 5) = Txt_gm0046

        Txt_gmKS(0, 6) = Txt_gm0032
        Txt_gmKS(1, 6) = Txt_gm0033
        Txt_gmKS(2, 6) = Txt_gm0047

        Txt_gmKS(0, 7) = Txt_gm0034
        Txt_gmKS(1, 7) = Txt_gm0035
        Txt_gmKS(2, 7) = Txt_gm0048

        Txt_gmKS(0, 8) = Txt_gm0036
        Txt_gmKS(1, 8) = Txt_gm0037
        Txt_gmKS(2, 8) = Txt_gm0049

        Txt_gmKS(0, 9) = Txt_gm0051
        Txt_gmKS(1, 9) = Txt_gm0052

        Txt_gmKS(0, 10) = Txt_gm0053
        Txt_gmKS(1, 10) = Txt_gm0054

        Txt_gmKS(0, 11) = Txt_gm0055
        Txt_gmKS(1, 11) = Txt_gm0056

    End Sub

    ''' <summary>
    ''' Runs the start-up steps in order: designer controls, working directory, module Init calls,
    ''' combo state, layout, then the result form. n marks the stage for the "エラーnew" message.
    ''' </summary>
    Public Sub New()
        Dim i As Integer
        Dim n As Integer

        Try
            n = 0
            InitializeComponent()

            n = 1
            ' ELTENIA_PATH is the working directory at start-up, not the executable folder (Path_Exe).
            ' It is made current right away so relative file names resolve there.
            ELTENIA_PATH = IO.Directory.GetCurrentDirectory

            n = 2
            ' ChDir alone does not switch drives, so the drive is changed first to make
            ' ELTENIA_PATH current even when it is on another drive.
            ChDrive(ELTENIA_PATH)
            ChDir(ELTENIA_PATH)

            n = 3
            Eltenia.Init()
            CWs.Init()

            n = 4
            ' Three combo indices start at -1. Load sets them back to -1 again.
            ReDim Cmb_n(2)
            For i = 0 To Cmb_n.Length - 1
                Cmb_n(i) = -1
            Next i

            n = 5
            Set_Control()

            n = 6
            Call Set_Kei()

            n = 7
            Call frmRslt.Set_Control()
            SelPtnB = -1

            g_WebLicense = New AECLicense2.Class1

            oSuperPro = New Superpro         'StubÌÞ°À½¸­

        Catch ex As Exception
            ' On failure the constructor still returns normally, leaving the form enabled but only
            ' partly set up.
            MsgBox("エラーnew" & CStr(n))
            Me.Enabled = True
            Me.Focus()

            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Saves the version-check flag and the recent-file list, then ends the licence session
    ''' according to NetMode. Any exception is swallowed, so the form always closes.
    ''' </summary>
    Private Sub frmMain_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim bRtn As Boolean
        Dim remainDay As Long
        Try
            ' VB SaveSetting writes this under the per-user registry section for "ELTENIA_SI4".
            Call SaveSetting("ELTENIA_SI4", "Settings", "VerCheckFlag", CStr(g_VerCheckFlag))
            Call GetRecentFile()
            ' The licence branches below use the relative name NetKey.DAT, so the current
            ' directory is reset to ELTENIA_PATH first.
            ChDrive(ELTENIA_PATH)
            ChDir(ELTENIA_PATH)

            Dim str As String
            str = ""

            ' NetMode 1 logs out through funLogout. NetMode 2 or 99 acts only while SP_MODE > 0.
            If NetMode = 1 Then
                SP_MODE = funLogout()

            ElseIf NetMode = 2 Or NetMode = 99 Then

                If SP_MODE > 0 Then

                    If NetMode = 2 Then
                        ' SP_MODE now holds the logout result. The lock, hms and NetKey decisions
                        ' below use that value, not the value from login.
                        SP_MODE = g_WebLicense.logout(204, "WPTB4", Srial_No, g_UserID, g_UserPass, g_UserName)
                        If g_WebLicense.lock(204, "WPTB4", Srial_No, g_UserID, g_UserPass, g_UserName) Then
                            bRtn = g_WebLicense.hms(204, "WPTB4", Srial_No, g_UserID, g_UserPass, g_UserName, remainDay, str, g_ModeFlag)
                            ' NetKey_Create("0") runs only when hms succeeds and reports remainDay
                            ' below 600. Example: remainDay 599 writes the key; 600 does not.
                            If bRtn = True And remainDay < 600 Then
                                NetKey_Create("0")
                            End If
                        Else
                            ' When the lock fails, NetKey.DAT is deleted only if the logout
                            ' returned 1 and the file exists.
                            If SP_MODE = 1 And Dir("NetKey.DAT", FileAttribute.Normal) <> "" Then
                                Kill("NetKey.DAT")
                            End If
                        End If
                    Else
                        ' This is the NetMode 99 path; bRtn has not been assigned on it, so it is
                        ' passed while still False.
                        NetKey_Create(NetKey_Limit(bRtn))
                    End If

                End If

            End If

            If NetMode = 0 And Dir("NetKey.DAT", FileAttribute.Normal) <> "" Then Kill("NetKey.DAT")
            If NetMode = 1 And Dir("NetKey.DAT", FileAttribute.Normal) <> "" Then Kill("NetKey.DAT")

            ' Dispose runs inside the Try, so an error in any earlier licence step skips it
            ' silently.
            Me.Dispose()

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' The close can be cancelled at two points: declining the deletion of the CW_PRST_KEKKA.DAT
    ''' results, or the save prompt. frmMsgWarn reports the answer in QstFlg, and 0 means the user
    ''' declined.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If System.IO.File.Exists(ELTENIA_PATH & "\CW_PRST_KEKKA.DAT") = True Then
                QstMsgMoji = "システムを終了する場合、総当たり計算の結果は削除されます。"
                QstMsgMoji = QstMsgMoji & Chr(13) & "システムを終了してよろしいですか?"
                frmMsgWarn.ShowDialog()

                If QstFlg = 0 Then
                    e.Cancel = True
                    Exit Sub
                Else
                    Call frmTabPara.Del_Prst_File()
                End If
            End If

            ' In automatic mode the window closes without disposing frmRslt and without the save
            ' prompt.
            If AUTO_SW = True Then
                Exit Sub
            End If

            ' frmRslt is disposed before the save prompt, so it is already gone if the close is
            ' cancelled below.
            Call frmRslt.Dispose()

            ' With SP_MODE -1, the form closes without asking to save.
            If SP_MODE = -1 Then
                Exit Sub
            End If

            Call ChkElteniaData()

            ' Cancel, or Yes with the Save As dialog left unsaved, keeps the window open.
            If SaveCheck() = vbCancel Then
                e.Cancel = True
            Else
                e.Cancel = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    Public Function tab_control_chk() As Object
        Dim n_name As String

        ' The next control's name is read, but the function returns 0 whatever it finds.
        n_name = Me.GetNextControl(Me.ActiveControl, True).Name
        Return 0
    End Function

    ''' <summary>
    ''' Resolves the licence state before any data is loaded, then prepares a fresh untitled
    ''' document. n marks the stage inside the Try for the "エラーload" message; the licence steps come
    ''' before the Try.
    ''' </summary>
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load


        Dim newPath As String = ""
        Dim n As Integer

        Path_Exe = My.Application.Info.DirectoryPath

        g_WebLicense = New AECLicense2.Class1

        LoadSw = 1

        Call GetNetMode()
        ' The mode read by GetNetMode is remapped: 99 becomes 2, and 0 or 1 become -1. The value
        ' -1 then falls to Case Else, which sets SP_MODE to -1.
        If NetMode = 99 Then NetMode = 2
        If NetMode = 0 Or NetMode = 1 Then NetMode = -1
        g_UserName = basOpeReg.GetRegValue("Software\AEC Applications\AECLicense2", "NAME")
        g_UserID = basOpeReg.GetRegValue("Software\AEC Applications\AECLicense2\ELTENIA_SI", "UID")
        g_PDC = basOpeReg.GetRegWORD("Software\AEC Applications\AECLicense2\ELTENIA_SI", "PDC")
        g_UserPass = basOpeReg.GetRegValue("Software\AEC Applications\AECLicense2\ELTENIA_SI", "PKEY")
        g_UserPcno = basOpeReg.GetRegValue("Software\AEC Applications\AECLicense2", "PCNO")
        MenuItem_NewVer.Checked = g_VerCheckFlag

        Select Case NetMode

            Case 0
                Sp_Pro_Env()

            Case 1
                SP_MODE = funLogout()
                SP_MODE = funLogin()

            Case 2

                ' For the web licence, the date query and the lock run only after a positive
                ' login. A result of -99 falls back to NetKey_On for SP_MODE.
                SP_MODE = g_WebLicense.login1(204, "WPTB4", Srial_No, g_UserID, g_UserPass, g_UserName, g_UserPcno, 1)

                If SP_MODE > 0 Then
                    Call g_WebLicense.ymd(204, "WPTB4", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)
                    If g_WebLicense.lock(204, "WPTB4", Srial_No, g_UserID, g_UserPass, g_UserName) Then

                        ' Avoid is sent to the licence service only when the lock succeeded and
                        ' NetKey_Avoid returned True.
                        g_Avoid = NetKey_Avoid()
                        If g_Avoid = True Then g_WebLicense.Avoid(204, "WPTB4", Srial_No, g_UserID, g_UserPass, g_UserName)
                    End If
                End If

                If SP_MODE = -99 Then
                    SP_MODE = NetKey_On()
                End If

            Case Else
                SP_MODE = -1
        End Select

        Call Expiry_Msg(Me)

        Call Sp_Pro_Menu_Check()

        ChDir(ELTENIA_PATH)
        ChDrive(ELTENIA_PATH)
        ' The window title prefix is built from SYSTEM_VER. eltenia_newName is that prefix plus
        ' "無題", the name shown for an untitled document.
        frmMainName = "鋼管式防波堤4 Ver" & SYSTEM_VER & " - "
        eltenia_newName = frmMainName & "無題"

        Call Read_ELTENIA_SW()

        Call Dsp_Msk.Set_Color()

        Try

            n = 0
            ' A new session starts with the Cal and Dirty states both at 0.
            FState.Cal = 0
            FState.Dirty = 0
            n = 1
            Call GetRecentFile()
            Call Read_Hko_name()

            n = 2
            Read_KKui_Data(ELTENIA_PATH & "\" & "Kt_s_jpn.kui")

            n = 3
            Read_H_ko_Data(ELTENIA_PATH & "\" & "Hk_s_jpn.kui")
            n = 4
            ELTENIA_FTitle = ""
            '////////////////////////////////////////////////////////////////////////////////////////
            n = 5
            Call FILE_IO.FileNew()
            '////////////////////////////////////////////////////////////////////////////////////////
            n = 6
            ' Only the second recent-file entry is used. When it is not empty, GetFilePath derives
            ' ELTENIA_FPATH from it; newPath is a local and is not used after this call.
            If RecentFile(1).Text <> "" Then Call GetFilePath(RecentFile(1).Text, ELTENIA_FPATH, newPath)

            For i As Integer = 0 To 2
                Cmb_n(i) = -1
            Next i

            n = 7
            ' Fills all twelve tabs, matching the 0 to 11 bounds of Tab_gm.
            For j As Integer = 0 To 11
                SetTabData(j)
            Next j

            n = 8
            ' A nonzero result shows frmMsgError and returns before ToolBt(0) is checked, so no
            ' toolbar button starts checked.
            If Chk_Exist_File() <> 0 Then
                frmMsgError.StartPosition = FormStartPosition.CenterScreen
                frmMsgError.ShowDialog()

                Exit Sub
            End If

            ToolBt(0).Checked = True

        Catch ex As Exception
            MsgBox("エラーload  " & CStr(n))

        End Try

    End Sub

End Class
