' Sets up the main form's layout from the ELTENIA_SW switches, keeps the form and its drawing
' panel sized on resize, and checks for input changes whenever a toolbar tab button is pressed.
' frmMain_Shown shows or hides controls and adds or removes tab pages on the other tab forms. The
' toolbar handler reads the current tab into Eltenia, then has a ChkTabData_ function compare it
' with the working copy CWs. Each checker returns -1 on any difference and then copies Eltenia
' into CWs, so the next check compares against these values. A -1 result sets FState.Dirty and
' FState.Cal.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Text
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '=====> 2023/03/27 SI3 TH===============================
    '=======================================================

    Private d As Encoding

#Region "フォーム起動時処理"

    '---------------------------------------------------------------------------------------
    '   機能：フォームロード処理
    '   備考：
    '---------------------------------------------------------------------------------------
    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' The splash form is released once the main form is first shown.
        frmSplash.Dispose()

        ' Both layouts keep the group box's bottom edge at 229 (166 + 63 and 146 + 83). The zero
        ' case hides the label and text box and shrinks the box from the top.
        If ELTENIA_SW(2) = 0 Then
            'ガントチャート有無フラグ：押付
            frmTabGnk.Gpb_gm1040.Left = 590         '設定値グループボックス
            frmTabGnk.Gpb_gm1040.Top = 166
            frmTabGnk.Gpb_gm1040.Height = 63
            frmTabGnk.Label324.Visible = False      '偏心■
            frmTabGnk.Txt_gm1073.Visible = False
        Else
            frmTabGnk.Gpb_gm1040.Left = 590         '設定値グループボックス
            frmTabGnk.Gpb_gm1040.Top = 146
            frmTabGnk.Gpb_gm1040.Height = 83
            frmTabGnk.Label324.Visible = True       '偏心■
            frmTabGnk.Txt_gm1073.Visible = True
        End If


        If ELTENIA_SW(3) = 0 Then
            'ｶﾆｱﾝ検討有無フラグ：[なし]
            frmTabCal.Gpb_gm0913.Visible = False
        Else
            'ｶﾆｱﾝ検討有無フラグ：[あり]
            frmTabCal.Gpb_gm0913.Visible = True
        End If

        ' The two branches mirror each other: what one shows or enables, the other hides or
        ' disables. Tab pages are added only when absent and removed only when present, so this
        ' runs cleanly whatever pages the tab controls hold at the time.
        If ELTENIA_SW(5) = 0 Then
            '積付方法区分フラグ：機上帯
            Opt_gm0000.Enabled = True               '機上帯
            Opt_gm0003.Enabled = True               '機上ポール海流
            Opt_gm0004.Enabled = True               '機上自己海流

            Gpb_gm0005.Visible = True
            Gpb_gm0025.Visible = True
            Gpb_gm0026.Visible = True
            frmTabCal.Gpb_gm0021.Visible = True

            Pnl_Yitver.Visible = False
            'origin 組合せ強度
            With frmTabKui
                .Gpb_gm0032.Visible = False
                .Gpb_gm0401.Visible = True          '押付部材縦
                .Gpb_gm0402.Visible = True          '押付部材横
                .Gpb_gm0403.Visible = True          '押付部材束

                .Pnl_KouYit00.Visible = False       '車輌換算/回転往復
                .Pnl_KouYit01.Visible = False

                .Gpb_gm0032.Visible = False         '読込

                ' The search goes by page Name. Tab_P041 is still held by frmTabKui after removal,
                ' so it can be added back here without being created again.
                Dim Sw As Integer = 0
                For i As Integer = 0 To .Tab_C004.TabPages.Count - 1
                    If .Tab_C004.TabPages(i).Name = "Tab_P041" Then
                        Sw = 1
                    End If
                Next
                ' Adding only when Sw is still 0 keeps the page from appearing twice.
                If Sw = 0 Then .Tab_C004.TabPages.Add(.Tab_P041)

            End With

            With frmTabDos
                .Gpb_gm0602.Visible = True          '動ｽｴをタブで表示
                .Gpb_gm0605.Visible = False         '動ｽｴ換算を表示停

            End With

            With frmTabCal
                .Gpb_gm0504.Visible = True          '風荷重条件■
                .Gpb_gm0504.Visible = True          '波荷重条件■
                .Gpb_gm0901.Visible = True          '波の支持力考慮■
                .Chk_gm0904.Visible = True
                .Opt_gm0928.Enabled = True          '発生応力度せん断■

                ' This Sw is separate from the one in the frmTabKui block, because each With block
                ' has its own scope.
                Dim Sw As Integer = 0

                '強度
                For i As Integer = 0 To .Tab_C007.TabPages.Count - 1
                    If .Tab_C007.TabPages(i).Name = "Tab_P072" Then
                        Sw = 1
                    End If
                Next
                If Sw = 0 Then .Tab_C007.TabPages.Add(.Tab_P072)    '曲げモーメント図

                .Gpb_gm0011.Visible = True          '復原力モーメント

                .Gpb_gm0919.Visible = True          '動ｽｴ組み合ｾ▲

                ' Sw must go back to 0 here. Otherwise a Tab_P072 found above would stop Tab_P073
                ' from being added.
                Sw = 0
                For i As Integer = 0 To .Tab_C007.TabPages.Count - 1
                    If .Tab_C007.TabPages(i).Name = "Tab_P073" Then
                        Sw = 1
                    End If
                Next
                If Sw = 0 Then .Tab_C007.TabPages.Add(.Tab_P073)
            End With
            Tool_Bt08.Visible = True
            Tool_Bt09.Visible = True

        Else
            '積付方法区分フラグ：一点吊
            Opt_gm0000.Enabled = False              '機上帯
            Opt_gm0003.Enabled = False              '機上ポール海流
            Opt_gm0004.Enabled = False              '機上自己海流

            Gpb_gm0005.Visible = False
            Gpb_gm0025.Visible = False
            Gpb_gm0026.Visible = False
            frmTabCal.Gpb_gm0021.Visible = False

            ' The panel is shown only in this branch and is placed at a fixed point on the main
            ' form.
            Pnl_Yitver.Visible = True
            Pnl_Yitver.Location = New System.Drawing.Point(650, 50)


            With frmTabKui
                .Gpb_gm0032.Visible = True          '吊バンド受

                .Gpb_gm0401.Visible = False         '押付部材縦
                .Gpb_gm0402.Visible = False         '押付部材横
                .Gpb_gm0403.Visible = False         '押付部材束


                ' Both panels are placed and sized explicitly, then brought to the front so they
                ' sit above other controls in the same area.
                .Pnl_KouYit00.Visible = True        '車輌換算/回転往復
                .Pnl_KouYit00.Location = New System.Drawing.Point(280, 48)
                .Pnl_KouYit00.Size = New System.Drawing.Size(455, 25)
                .Pnl_KouYit00.BringToFront()

                .Pnl_KouYit01.Visible = True
                .Pnl_KouYit01.Location = New System.Drawing.Point(280, 135)
                .Pnl_KouYit01.Size = New System.Drawing.Size(455, 280)
                .Pnl_KouYit01.BringToFront()

                .Gpb_gm0032.Visible = True         '読込

                ' The group box is moved to a fixed spot and raised above the panels that were
                ' just brought forward.
                .Gpb_gm0032.Location = New System.Drawing.Point(18, 300)
                .Gpb_gm0032.BringToFront()


                Dim Sw As Integer = 0
                For i As Integer = 0 To .Tab_C004.TabPages.Count - 1
                    If .Tab_C004.TabPages(i).Name = "Tab_P041" Then
                        Sw = 1
                    End If
                Next
                ' The page is removed only when the search found it.
                If Sw = 1 Then .Tab_C004.TabPages.Remove(.Tab_P041)

            End With

            With frmTabDos
                .Gpb_gm0602.Visible = False          '動ｽｴをタブで表示
                .Gpb_gm0605.Visible = True          '動ｽｴ換算を表示

            End With

            With frmTabCal
                .Gpb_gm0504.Visible = False          '風荷重条件■
                .Gpb_gm0901.Visible = False          '波の支持力考慮■
                .Chk_gm0904.Visible = False
                .Opt_gm0928.Enabled = False          '発生応力度せん断■

                Dim Sw As Integer = 0
                '強度
                For i As Integer = 0 To .Tab_C007.TabPages.Count - 1
                    If .Tab_C007.TabPages(i).Name = "Tab_P072" Then
                        Sw = 1
                    End If
                Next
                If Sw = 1 Then .Tab_C007.TabPages.Remove(.Tab_P072)

                .Gpb_gm0011.Visible = False          '復原力モーメント

                .Gpb_gm0919.Visible = False          '動ｽｴ組み合ｾ▲

                ' Sw is reset so the removal below depends only on whether Tab_P073 is present.
                Sw = 0
                For i As Integer = 0 To .Tab_C007.TabPages.Count - 1
                    If .Tab_C007.TabPages(i).Name = "Tab_P073" Then
                        Sw = 1
                    End If
                Next
                If Sw = 1 Then .Tab_C007.TabPages.Remove(.Tab_P073)
            End With
            Tool_Bt08.Visible = False
            Tool_Bt09.Visible = False
        End If
        ' This switch is checked on its own, after and apart from the branch on ELTENIA_SW(5).
        If ELTENIA_SW(6) = 0 Then
            '波有無フラグ
            frmTabNami.Gpb_gm0106.Visible = False
        Else
            frmTabNami.Gpb_gm0106.Visible = True
        End If
        ' These two settings are applied whatever the switches hold.
        frmTabCal.Gpb_gm0920.Visible = False    '保存

        frmTabCal.Opt_gm0936.Checked = True
    End Sub

#End Region

#Region "フォームリサイズイベント"
    '---------------------------------------------------------------------------------------
    '   機能：フォームリサイズイベント
    '   引数：なし
    '   戻値：なし
    '---------------------------------------------------------------------------------------
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize

        ' A minimized window has no useful client size, so no layout is done.
        If Me.WindowState = FormWindowState.Minimized Then
            Exit Sub
        End If
        ' While LoadSw is -1, resizing changes nothing.
        If LoadSw = -1 Then
            Exit Sub
        End If

        ' The form is held at least 960 by 720. Setting Height or Width here can raise Resize
        ' again; on that pass the clamp is already met and layout runs with the corrected size.
        If Me.Height < 720 Then
            Me.Height = 720
        End If

        If Me.Width < 960 Then
            Me.Width = 960
        End If
        Dim Wth As Double, Hgt As Double
        Dim PicWth As Double, PicHgt As Double
        Dim FrmHgt As Double
        Dim i As Integer

        Wth = Me.ClientSize.Width
        ' Hgt first holds the total height of the menu, both toolbars and the status strip. It
        ' then becomes the client height left for the tabs. Example: client 700 with strips 24 +
        ' 25 + 25 + 22 = 96 gives 604.
        Hgt = MenuStrip1.Height + ToolStrip1.Height + ToolStrip2.Height + StatusStrip1.Height
        FrmHgt = Me.ClientSize.Height
        Hgt = FrmHgt - Hgt

        ' Every control in Tab_gm gets the same size, 5 pixels narrower than the client width.
        For i = 0 To Tab_gm.Length - 1
            Tab_gm(i).Width = Wth - 5
            Tab_gm(i).Height = Hgt
        Next

        Dim t1 As Double, t2 As Double

        ' The picture height leaves room for the tab headers plus 8 pixels. Example: 604 - 22 - 8
        ' = 574.
        t1 = frmTabMsk.Tab_C010.ItemSize.Height
        t2 = Hgt - t1 - 8
        PicWth = Wth - 13
        PicHgt = t2

        With frmTabMsk
            .Pnl0800.Left = 13
            .Pnl0800.Top = 31
            ' The panel is Wth - 41 wide (PicWth - 28 with PicWth = Wth - 13).
            .Pnl0800.Width = PicWth - 28
            .Pnl0800.Height = PicHgt
            .Pnl0800_Tool.Left = 18
            ' The tool panel is kept 20 pixels above the bottom of the height given to Pnl0800, so
            ' it moves with the form height.
            .Pnl0800_Tool.Top = PicHgt - .Pnl0800_Tool.Height - 20
            .Pnl0800_Tool.BringToFront()
            .Bt_Help080.Left = Wth - 70

            .Pic_Msk.Width = .Pnl0800.Width
            ' The picture fills the panel width and leaves 55 pixels at the bottom.
            .Pic_Msk.Height = .Pnl0800.Height - 55

            ' These calls run after the picture has its new size, so the controls and drawing
            ' follow the new dimensions. Refresh then repaints.
            Set_Control_Msk()
            Draw_MSK(Pic_bm(10), Pic_gm(10))

            .Pic_Msk.Refresh()
        End With

    End Sub

#End Region

#Region "ツールバー処理"
    '---------------------------------------------------------------------------------------
    '   機能：ツールバーボタン切替処理
    '   備考：
    '---------------------------------------------------------------------------------------
    Private Sub Tool_Bt_CheckedChanged(sender As Object, e As EventArgs) _
                    Handles Tool_Bt00.CheckedChanged, Tool_Bt01.CheckedChanged, Tool_Bt02.CheckedChanged, Tool_Bt03.CheckedChanged, Tool_Bt04.CheckedChanged, Tool_Bt05.CheckedChanged, Tool_Bt06.CheckedChanged, Tool_Bt08.CheckedChanged, Tool_Bt10.CheckedChanged, Tool_Bt07.CheckedChanged, Tool_Bt09.CheckedChanged, Tool_Bt11.CheckedChanged

        ' The buttons share this handler. The index comes from the name after its seventh
        ' character: "Tool_Bt05" gives "05", which is 5, and "Tool_Bt11" gives 11.
        Dim Obj As ToolStripButton = sender
        Dim idx As Integer = Val(Mid(sender.name, 8))

        ' The status labels are cleared on every change, including when a button becomes
        ' unchecked.
        tssl1.Text = ""
        tssl2.Text = ""

        ' The button being released also raises CheckedChanged. Only the newly checked one goes
        ' on.
        If Obj.Checked = True Then
            ' For button 1, a zero from Chk_Hko ends the handler before the current tab is read or
            ' compared.
            If Chk_Hko() = 0 AndAlso idx = 1 Then Exit Sub

            ' The tab being left is checked before the switch, so its changes are recorded in
            ' FState.
            ChkElteniaData()
            ' rmdMsgSw becomes 1 only when the switch goes to button 1, and -1 for any other
            ' button.
            If ToolBt(idx).Checked = True OrElse ToolBL(idx) = True Then
                Set_Tool_Bt_Click(idx)
                If idx = 1 Then
                    rmdMsgSw = 1
                Else
                    rmdMsgSw = -1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The tab's controls are read into Eltenia first, so the comparison against CWs sees the latest
    ''' input.
    ''' </summary>
    Public Sub ChkElteniaData()

        ' SelPtnB picks both the tab that is read and the checker that runs.
        GetTabData(SelPtnB)
        ChkTabData(SelPtnB)
    End Sub

    ''' <summary>
    ''' A negative index means no tab to check, and FState is left as it is.
    ''' </summary>
    Private Sub ChkTabData(ByVal Index As Integer)
        Dim RtnCode1 As Integer = 0
        Dim RtnCode2 As Integer = 0

        If Index < 0 Then Exit Sub

        ' The loop makes exactly one pass, because RtnCode1 is set to 1 at the end of the first
        ' pass. Indexes with no Case, such as 10, leave RtnCode2 at 0.
        Do While RtnCode1 = 0 And RtnCode2 = 0
            Select Case Index
                Case 0
                    RtnCode2 = ChkTabData_Khn()
                Case 1
                    RtnCode2 = ChkTabData_Hko()
                Case 2
                    RtnCode2 = ChkTabData_Jbk()
                Case 3
                    RtnCode2 = ChkTabData_Cwl()
                Case 4
                    RtnCode2 = ChkTabData_Kui()
                Case 5
                    RtnCode2 = ChkTabData_Dos()
                Case 6
                    RtnCode2 = ChkTabData_Gyk()
                Case 7
                    RtnCode2 = ChkTabData_Dst()
                    ' Both checks run for tab 7, and a change found by either one reaches RtnCode2.
                    If ChkTabData_Cal() = -1 Then RtnCode2 = -1
                Case 8      '20221026
                    RtnCode2 = ChkTabData_Gnk()
                Case 9      '20221026
                    RtnCode2 = ChkTabData_Hky()
                Case 11     '2023/6/20 印刷設定
                    RtnCode2 = ChkTabData_Prst()
            End Select
            RtnCode1 = 1
        Loop
        ' Only -1 is written. An unchanged tab leaves Dirty and Cal as earlier checks set them, so
        ' it never clears a change found on another tab.
        If RtnCode2 = -1 Then
            FState.Dirty = RtnCode2
            FState.Cal = RtnCode2
        End If
    End Sub

    ''' <summary>
    ''' Returns -1 if any compared field differs and 0 otherwise. Every comparison runs, because
    ''' there is no early exit. The arrays use fixed bounds: 5 lv entries, 4 wtl and Ksw, 2 kyh and
    ''' kkd, 3 of each BKS array for KOK, KSO and KSH, and 2 for KFS.
    ''' </summary>
    Private Function ChkTabData_Khn() As Integer
        Dim i As Integer

        Dim vx As Integer
        vx = 0

        If Eltenia.kjk.gmn <> CWs.kjk.gmn Then vx = -1
        For i = 0 To 4
            If Eltenia.kjk.lv(i) <> CWs.kjk.lv(i) Then vx = -1
        Next
        If Eltenia.kjk.bsw <> CWs.kjk.bsw Then vx = -1          '20130217 作業台総幅
        If Eltenia.kjk.k_n <> CWs.kjk.k_n Then vx = -1          '20130216 
        If Eltenia.kjk.ssw <> CWs.kjk.ssw Then vx = -1          '20130216 
        If Eltenia.kjk.sw_Cwl <> CWs.kjk.sw_Cwl Then vx = -1    '20130217 作業台総幅
        If Eltenia.kjk.Kei_sw <> CWs.kjk.Kei_sw Then vx = -1    '20130517

        For i = 0 To 3
            If Eltenia.kjk.wtl(i) <> CWs.kjk.wtl(i) Then vx = -1
            If Eltenia.kjk.Ksw(i) <> CWs.kjk.Ksw(i) Then vx = -1        '20201130番線
        Next
        If Eltenia.kjk.wnm <> CWs.kjk.wnm Then vx = -1
        If Eltenia.kjk.jkt <> CWs.kjk.jkt Then vx = -1
        If Eltenia.kjk.khat_sw <> CWs.kjk.khat_sw Then vx = -1
        If Eltenia.kjk.jrt_chang <> CWs.kjk.jrt_chang Then vx = -1
        ''2017/12/13ここから
        For i = 0 To 1
            If Eltenia.kjk.kyh(i) <> CWs.kjk.kyh(i) Then vx = -1        '11/04追加

            If Eltenia.ckd.kkd(i) <> CWs.ckd.kkd(i) Then vx = -1
        Next
        If Eltenia.kjk.Chinka <> CWs.kjk.Chinka Then vx = -1
        If Eltenia.kjk.ork <> CWs.kjk.ork Then vx = -1
        If Eltenia.kjk.fyk <> CWs.kjk.fyk Then vx = -1
        If Eltenia.kjk.fuk <> CWs.kjk.fuk Then vx = -1
        If Eltenia.kjk.sw_kst_kyy <> CWs.kjk.sw_kst_kyy Then vx = -1
        ''2017/12/13ここまで
        For i = 0 To 2
            If Eltenia.BKS.KOK.GR(i) <> CWs.BKS.KOK.GR(i) Then vx = -1
        Next
        For i = 0 To 2
            If Eltenia.BKS.KOK.GS(i) <> CWs.BKS.KOK.GS(i) Then vx = -1
        Next
        For i = 0 To 2
            If Eltenia.BKS.KOK.mG(i) <> CWs.BKS.KOK.mG(i) Then vx = -1
        Next

        For i = 0 To 2
            If Eltenia.BKS.KSO.GR(i) <> CWs.BKS.KSO.GR(i) Then vx = -1
        Next
        For i = 0 To 2
            If Eltenia.BKS.KSO.GS(i) <> CWs.BKS.KSO.GS(i) Then vx = -1
        Next
        For i = 0 To 2
            If Eltenia.BKS.KSO.mG(i) <> CWs.BKS.KSO.mG(i) Then vx = -1
        Next

        For i = 0 To 2
            If Eltenia.BKS.KSH.GR(i) <> CWs.BKS.KSH.GR(i) Then vx = -1
        Next
        For i = 0 To 2
            If Eltenia.BKS.KSH.GS(i) <> CWs.BKS.KSH.GS(i) Then vx = -1
        Next
        For i = 0 To 2
            If Eltenia.BKS.KSH.mG(i) <> CWs.BKS.KSH.mG(i) Then vx = -1
        Next

        For i = 0 To 1
            If Eltenia.BKS.KFS.GR(i) <> CWs.BKS.KFS.GR(i) Then vx = -1
        Next
        For i = 0 To 1
            If Eltenia.BKS.KFS.GS(i) <> CWs.BKS.KFS.GS(i) Then vx = -1
        Next
        For i = 0 To 1
            If Eltenia.BKS.KFS.mG(i) <> CWs.BKS.KFS.mG(i) Then vx = -1
        Next

        'ここから20221026
        '---------------------------------------------
        'ワークデータ更新
        '---------------------------------------------
        CWs.kjk.Copy(Eltenia.kjk)
        ' These sub-records are copied whatever the result, so a second call with no edits in
        ' between returns 0.
        CWs.ckd.Copy(Eltenia.ckd)
        CWs.BKS.KOK.Copy(Eltenia.BKS.KOK)
        CWs.BKS.KSO.Copy(Eltenia.BKS.KSO)
        CWs.BKS.KSH.Copy(Eltenia.BKS.KSH)
        CWs.BKS.KFS.Copy(Eltenia.BKS.KFS)
        'ここまで20221026

        ChkTabData_Khn = vx
    End Function

    ''' <summary>
    ''' Compares the njk settings, using fixed bounds of 4 entries per array, and then the gpw grid.
    ''' The grid has 20 rows and Eltenia.kjk.k_n columns, so k_n = 3 checks columns 0 to 2 of each
    ''' row.
    ''' </summary>
    Private Function ChkTabData_Hko() As Integer
        Dim i, k, j As Integer

        Dim vx As Integer
        vx = 0
        If Eltenia.njk.swa <> CWs.njk.swa Then vx = -1              '20190218
        If Eltenia.njk.swb <> CWs.njk.swb Then vx = -1              '20190218
        If Eltenia.njk.kij <> CWs.njk.kij Then vx = -1              '20190218               
        If Eltenia.njk.sw_dosuiH <> CWs.njk.sw_dosuiH Then vx = -1              'b=0.53に関しての设定 20211112
        If Eltenia.njk.yat <> CWs.njk.yat Then vx = -1              '20190218

        For i = 0 To 3
            If Eltenia.njk.sw1(i) <> CWs.njk.sw1(i) Then vx = -1
            If Eltenia.njk.sw2(i) <> CWs.njk.sw2(i) Then vx = -1
            If Eltenia.njk.sw3(i) <> CWs.njk.sw3(i) Then vx = -1
            If Eltenia.njk.sw4(i) <> CWs.njk.sw4(i) Then vx = -1

            If Eltenia.njk.hy(i) <> CWs.njk.hy(i) Then vx = -1
            If Eltenia.njk.hd(i) <> CWs.njk.hd(i) Then vx = -1 '32
            If Eltenia.njk.ll(i) <> CWs.njk.ll(i) Then vx = -1
            If Eltenia.njk.bt(i) <> CWs.njk.bt(i) Then vx = -1 '32
            If Eltenia.njk.hb(i) <> CWs.njk.hb(i) Then vx = -1 '32
            If Eltenia.njk.ram0(i) <> CWs.njk.ram0(i) Then vx = -1 '32
            If Eltenia.njk.ram12_sw(i) <> CWs.njk.ram12_sw(i) Then vx = -1 '32
            If Eltenia.njk.ram1(i) <> CWs.njk.ram1(i) Then vx = -1 '32

            If Eltenia.njk.ram2(i) <> CWs.njk.ram2(i) Then vx = -1 '32

            If Eltenia.njk.Ho(i) <> CWs.njk.Ho(i) Then vx = -1 '32
        Next

        For k = 0 To 19

            ' Only columns below Eltenia.kjk.k_n are compared and copied. Cells beyond that count keep
            ' their old working copy.
            For j = 0 To Eltenia.kjk.k_n - 1
                ' A different count alone counts as a change. The per-item arrays are compared
                ' only when both counts match, and only up to Eltenia's count.
                If Eltenia.gpw(k, j).Kju.ns <> CWs.gpw(k, j).Kju.ns Then    '20180106
                    '20170813による修正！  グレーチングの寸法が変わると、数量も変わり、計算結果も変わり、調べる必要がある
                    vx = -1
                Else
                    ' Example: ns = 3 compares items 0 to 2 of the four arrays.
                    For i = 0 To Eltenia.gpw(k, j).Kju.ns - 1
                        If Eltenia.gpw(k, j).Kju.ci(i) <> CWs.gpw(k, j).Kju.ci(i) Then vx = -1 '20170627
                        If Eltenia.gpw(k, j).Kju.Qi(i) <> CWs.gpw(k, j).Kju.Qi(i) Then vx = -1 '20170627
                        If Eltenia.gpw(k, j).Kju.cj(i) <> CWs.gpw(k, j).Kju.cj(i) Then vx = -1 '20170627
                        If Eltenia.gpw(k, j).Kju.Qj(i) <> CWs.gpw(k, j).Kju.Qj(i) Then vx = -1 '20170627
                    Next i
                End If
                ' The cell is copied whether or not it differed, so the working copy matches for
                ' the next check.
                CWs.gpw(k, j).Copy(Eltenia.gpw(k, j))
            Next j
        Next k
        ' njk is copied after the grid loop and after its own fields were compared above.
        CWs.njk.Copy(Eltenia.njk)
        '---------------------------------------------
        ChkTabData_Hko = vx
    End Function

    ''' <summary>
    ''' Returns -1 if the two gm values, the point count or any point differs.
    ''' </summary>
    Private Function ChkTabData_Jbk() As Integer
        Dim i As Integer

        Dim vx As Integer
        vx = 0

        For i = 0 To 1
            If Eltenia.jbk.gm(i) <> CWs.jbk.gm(i) Then vx = -1
        Next

        ' A different point count alone is a change. Coordinates are compared only when both
        ' counts match.
        If Eltenia.jbk.np <> CWs.jbk.np Then
            vx = -1
        Else
            For i = 0 To Eltenia.jbk.np - 1
                ' Coordinates match within 0.0001. For example, 1.00005 against 1.0 counts as the
                ' same, while 1.0002 counts as a change.
                If Math.Abs(Eltenia.jbk.xx(i) - CWs.jbk.xx(i)) > 0.0001 Then vx = -1
                If Math.Abs(Eltenia.jbk.yy(i) - CWs.jbk.yy(i)) > 0.0001 Then vx = -1
            Next     '20180111
        End If


        ' The whole record is copied after the comparison, whatever the result.
        CWs.jbk.Copy(Eltenia.jbk)
        '---------------------------------------------
        ChkTabData_Jbk = vx
    End Function

    ''' <summary>
    ''' Compares the cwl record exactly, with 7 sp entries and 2 entries in each of the paired
    ''' arrays. Returns -1 on any difference, then copies the record into CWs.
    ''' </summary>
    Private Function ChkTabData_Cwl() As Integer
        Dim i As Integer

        Dim vx As Integer
        vx = 0

        For i = 0 To 6
            If Eltenia.cwl.sp(i) <> CWs.cwl.sp(i) Then vx = -1 '20150109 ご要望Ｐ066
        Next
        If Eltenia.cwl.kGx <> CWs.cwl.kGx Then vx = -1 '20150110

        If Eltenia.cwl.tp <> CWs.cwl.tp Then vx = -1
        If Eltenia.cwl.ccl <> CWs.cwl.ccl Then vx = -1
        If Eltenia.cwl.l_cw <> CWs.cwl.l_cw Then vx = -1
        If Eltenia.cwl.Tr_sw <> CWs.cwl.Tr_sw Then vx = -1
        If Eltenia.cwl.ly_cw <> CWs.cwl.ly_cw Then vx = -1
        If Eltenia.cwl.sw_kbr <> CWs.cwl.sw_kbr Then vx = -1
        If Eltenia.cwl.cl_kbr <> CWs.cwl.cl_kbr Then vx = -1 '20150111
        If Eltenia.cwl.sw_TK_cwl <> CWs.cwl.sw_TK_cwl Then vx = -1 '20160802
        If Eltenia.cwl.sw_TKh_keta <> CWs.cwl.sw_TKh_keta Then vx = -1 '20190223

        For i = 0 To 1
            If Eltenia.cwl.gm(i) <> CWs.cwl.gm(i) Then vx = -1
            If Eltenia.cwl.pit(i) <> CWs.cwl.pit(i) Then vx = -1
            If Eltenia.cwl.kab(i) <> CWs.cwl.kab(i) Then vx = -1
            If Eltenia.cwl.yPit(i) <> CWs.cwl.yPit(i) Then vx = -1
            If Eltenia.cwl.yKab(i) <> CWs.cwl.yKab(i) Then vx = -1
            If Eltenia.cwl.st_kbr(i) <> CWs.cwl.st_kbr(i) Then vx = -1 '20150302
            If Eltenia.cwl.TK_cwl(i) <> CWs.cwl.TK_cwl(i) Then vx = -1 '20160802
        Next
        If Eltenia.cwl.Lhds <> CWs.cwl.Lhds Then vx = -1 '20160407
        If Eltenia.cwl.Lyds <> CWs.cwl.Lyds Then vx = -1 '20160407
        If Eltenia.cwl.B_Ritsu <> CWs.cwl.B_Ritsu Then vx = -1 '20171012
        If Eltenia.cwl.Mr_Atsu <> CWs.cwl.Mr_Atsu Then vx = -1 '20190215

        CWs.cwl.Copy(Eltenia.cwl)
        '---------------------------------------------
        ChkTabData_Cwl = vx
    End Function


#End Region

End Class
