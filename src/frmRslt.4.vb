' Shows pile and wall calculation results in a form, loading them from three Shift-JIS text files
' of space-separated values into the shared Kek, KTk, KTg and Kka data. The load handler stops
' with an error box if any reader returns nonzero. The readers must run in order because
' Read_Cw_Kekka sets the N_Ptn and N_Kui counts that the other two use as loop bounds.
' Read_Rslt_KTo sets the Kka.GK_SW that picks the visible Pnl_Tob panel. The handler then stacks
' panel groups against anchor panels, adds or removes tab pages depending on whether cwall_kg.sik
' and HKY_KG.SIK load, and fills the combos and the grid. Option Compare Text makes string
' comparisons, such as the tab page name checks, ignore case.
Option Compare Text

Imports VELNONIA.FILE_IO
Imports VELNONIA.FILE_IO_CW
Imports VELNONIA.FILE_IO_Hk
Imports VELNONIA.Cal_Hky

Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    Private Sub frmRslt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim fg_gyk, j, k As Integer

        ' Each reader returns 0 on success and 1 on any exception, so a missing file and a
        ' malformed file both give the same message and close the form.
        If Read_Cw_Kekka() <> 0 Then '-- 計算結果取り込み
            MsgBox("杭計算結果ファイルが見つかりません", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラー")
            Me.Close()
            Exit Sub
        End If
        If Read_Cw_K_Hni() <> 0 Then
            MsgBox("杭頭変位計算結果ファイルが見つかりません", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラー")
            Me.Close()
            Exit Sub
        End If
        If Read_Rslt_KTo() <> 0 Then
            MsgBox("杭頭部計算結果ファイルが見つかりません", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラー")
            Me.Close()
            Exit Sub
        End If
        ' These selectors are reset before the panels and combos below are built from them.
        P_sw = 1
        Kka.D_ptn = 0
        Kka.D_ptk = 0
        Kka.D_ptg = 0


        ' Each panel's top is placed one pixel above the anchor's bottom edge and its left one
        ' pixel left of the anchor, so their borders overlap. Only the panel whose index equals
        ' Kka.GK_SW is shown, so a GK_SW outside the array's range leaves every panel hidden.
        For i = 0 To Pnl_Tob.Length - 1
            Pnl_Tob(i).Top = Pnl_gm100.Top + Pnl_gm100.Height - 1
            Pnl_Tob(i).Left = Pnl_gm100.Left - 1
            If Kka.GK_SW = i Then
                Pnl_Tob(i).Visible = True
            Else
                Pnl_Tob(i).Visible = False
            End If
        Next

        For i = 0 To Pnl_Chf.Length - 1
            Pnl_Chf(i).Top = Pnl_gm400.Top + Pnl_gm400.Height - 1
            Pnl_Chf(i).Left = Pnl_gm400.Left - 1
            Pnl_Chf(i).Visible = False
        Next
        ' Pnl_gm403 sits under Pnl_gm401 but takes its left edge from Pnl_gm400.
        Pnl_gm403.Top = Pnl_gm401.Top + Pnl_gm401.Height - 1
        Pnl_gm403.Left = Pnl_gm400.Left - 1

        If Eltenia.kjk.ssw = 0 Then
            Pnl_Chf(0).Visible = True
        Else
            Pnl_Chf(1).Visible = True
        End If

        '-- 鋼管杭--------------------
        fg_gyk = 0
        ' Records whether Tab_P200 is already in the tab control, so the steps below neither add
        ' it twice nor remove a page that is not there.
        For i = 0 To Tab_Crslt.TabPages.Count - 1
            If Tab_Crslt.TabPages(i).Name = "Tab_P200" Then
                fg_gyk = 1
            End If
        Next

        If Read_Cwall_Kg("cwall_kg.sik") = 0 Then
            If fg_gyk = 0 Then
                ' With GK_SW = 0 the tab is always added. Otherwise it is added only when at least
                ' one of the eight switches (two sw_Eg, three sw_Sg, three sw_Hg) equals 2. For
                ' example, sw_Eg = {0,2} with all others 0 gives j = 1, so the tab appears.
                If Cal_CWL.CWL.GK_SW = 0 Then
                    Tab_Crslt.TabPages.Add(Tab_P200)
                Else
                    j = 0
                    For i = 0 To 1
                        If Cal_CWL.CWL.sw_Eg(i) = 2 Then
                            j = j + 1
                        End If
                    Next
                    For i = 0 To 2
                        If Cal_CWL.CWL.sw_Sg(i) = 2 Then
                            j = j + 1
                        End If
                        If Cal_CWL.CWL.sw_Hg(i) = 2 Then
                            j = j + 1
                        End If
                    Next
                    If j <> 0 Then
                        Tab_Crslt.TabPages.Add(Tab_P200)
                    End If
                End If
            Else
                ' When the tab is already present, the same eight-switch count decides whether it
                ' stays. With GK_SW = 0 it is kept without counting.
                If Cal_CWL.CWL.GK_SW <> 0 Then
                    j = 0
                    For i = 0 To 1
                        If Cal_CWL.CWL.sw_Eg(i) = 2 Then
                            j = j + 1
                        End If
                    Next
                    For i = 0 To 2
                        If Cal_CWL.CWL.sw_Sg(i) = 2 Then
                            j = j + 1
                        End If
                        If Cal_CWL.CWL.sw_Hg(i) = 2 Then
                            j = j + 1
                        End If
                    Next
                    If j = 0 Then
                        Tab_Crslt.TabPages.Remove(Tab_P200)
                    End If
                End If
            End If
            ' The return value of this load is not checked, so the panels and results below use
            ' whatever CWL holds afterwards.
            OpenFile_CWL("cwall_cw.sik")


            ' The edit panels are placed against the right edge of Pnl_gm500, one pixel inside it.
            ' Only the one whose index equals CWL.cw_ccl is shown.
            For i = 0 To Pnl_Edt.Length - 1
                Pnl_Edt(i).Top = Pnl_gm500.Top
                Pnl_Edt(i).Left = Pnl_gm500.Left + Pnl_gm500.Width - 1
                If Cal_CWL.CWL.cw_ccl = i Then
                    Pnl_Edt(i).Visible = True
                Else
                    Pnl_Edt(i).Visible = False
                End If
            Next

            ' All Pnl_CWb panels start hidden beneath Pnl_gm500. The branch below then shows
            ' exactly one of them.
            For i = 0 To Pnl_CWb.Length - 1
                Pnl_CWb(i).Top = Pnl_gm500.Top + Pnl_gm500.Height - 1
                Pnl_CWb(i).Left = Pnl_gm500.Left - 1
                Pnl_CWb(i).Visible = False
            Next


            ' GK_SW = 0 shows Pnl_CWb(3) or Pnl_CWb(2) depending on Eltenia.cwl.ccl. Any other value
            ' shows Pnl_CWb(1) or Pnl_CWb(0) and titles its three labels, with GK_SW = 1 getting
            ' the limit-state wording. Set_Cmb_CWg runs only in that second branch.
            If Cal_CWL.CWL.GK_SW = 0 Then
                If Eltenia.cwl.ccl = 0 Then
                    Pnl_CWb(3).Visible = True
                Else
                    Pnl_CWb(2).Visible = True
                End If
            Else
                If Eltenia.cwl.ccl = 0 Then
                    Pnl_CWb(1).Visible = True
                    If Cal_CWL.CWL.GK_SW = 1 Then
                        Lbl_Tit(3).Text = "終局限界"
                        Lbl_Tit(4).Text = "使用限界"
                        Lbl_Tit(5).Text = "疲労限界"
                    Else
                        Lbl_Tit(3).Text = "断面破壊"
                        Lbl_Tit(4).Text = "使用性"
                        Lbl_Tit(5).Text = "疲労破壊"
                    End If
                Else
                    Pnl_CWb(0).Visible = True
                    If Cal_CWL.CWL.GK_SW = 1 Then
                        Lbl_Tit(0).Text = "終局限界"
                        Lbl_Tit(1).Text = "使用限界"
                        Lbl_Tit(2).Text = "疲労限界"
                    Else
                        Lbl_Tit(0).Text = "断面破壊"
                        Lbl_Tit(1).Text = "使用性"
                        Lbl_Tit(2).Text = "疲労破壊"
                    End If
                End If
                Set_Cmb_CWg(Cmb_Lst(5))
            End If

            Call Dsp_Result_CWL()
        ElseIf fg_gyk = 1 Then
            Tab_Crslt.TabPages.Remove(Tab_P200)
        End If

        fg_gyk = 0
        ' This flag is reused for Tab_P004 in the second tab control.
        For i = 0 To Tab_CrstK.TabPages.Count - 1
            If Tab_CrstK.TabPages(i).Name = "Tab_P004" Then
                fg_gyk = 1
            End If
        Next

        '------------------------------
        If OpenFile_Hky_kg("HKY_KG.SIK") = 0 Then
            If fg_gyk = 0 Then
                Tab_CrstK.TabPages.Add(Tab_P004)
            End If

            ' Builds Kka.KNum, the list of pile indices whose sw_Hky is 1, growing it by one slot
            ' per match. For example, kui_n = 4 with sw_Hky {1,0,1,1} gives KNum = {0,2,3}.
            OpenFile_Hky("HKY_CW.SIK")
            k = 0
            For i = 0 To Cal_Hky.HkyKhn.kui_n - 1
                If KuiHky(i).sw_Hky = 1 Then
                    ReDim Preserve Kka.KNum(0 To k)
                    Kka.KNum(k) = i
                    k = k + 1
                End If
            Next
            ' This overrides the panel choice made from Eltenia.kjk.ssw above whenever HKY_KG.SIK is
            ' read.
            If Cal_Hky.HkyKhn.GK_SW = 0 Then
                Pnl_Chf(0).Visible = True
                Pnl_Chf(1).Visible = False
            Else
                Pnl_Chf(0).Visible = False
                Pnl_Chf(1).Visible = True
            End If

            Call Set_Cmb_Kui_Hky(Cmb_Lst(4))
            ' The combo's selected position is used as an index into KNum to reach a KuiHky entry,
            ' so the combo entries are taken to follow KNum's order.
            Call Set_Cmb_TKK(Cmb_Edt40, KuiHky(Kka.KNum(Cmb_Lst(4).SelectedIndex)).TKK)

        ElseIf fg_gyk = 1 Then
            Tab_CrstK.TabPages.Remove(Tab_P004)
        End If
        '-----------------------------

        Kka.D_ptn = 0

        ' Cmb_Lst(4) and Cmb_Lst(5) were filled in the branches above. The remaining combos 0 to 3
        ' and 6 are filled here.
        For i = 0 To 3
            Call Set_Cmb_Kui(Cmb_Lst(i))
        Next
        Call Set_Cmb_Kui(Cmb_Lst(6))


        ' Grid columns are set up before the data is written into them.
        Set_Grid_Kui_Rslt(GridofRslt)
        Set_Grid_Kui_Rslt_Data(GridofRslt)




    End Sub



    Private Sub Bt_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Cancel.Click

        Call Run_ELTENIAFileCreate(0)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The wall input is saved before Run_ELTENIAFileCreate rebuilds the data files. Cancel runs the
    ''' rebuild without saving it.
    ''' </summary>
    Private Sub Btn_OK_Click(sender As System.Object, e As System.EventArgs) Handles Btn_OK.Click
        Call SaveFile_CWL("cwall_cw.sik")
        Call Run_ELTENIAFileCreate(0)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Reads CW_KEKKA.DAT in fixed order: a header, one block per pattern, then per-pile sections
    ''' for reinforcement, concrete, a second concrete pass and one value each, and finally a
    ''' closing line. There are no markers, so each line count must match the switches read earlier.
    ''' </summary>
    Shared Function Read_Cw_Kekka()
        '   計算結果をセットする
        Dim i, j, m As Integer
        Dim FName As String = "CW_KEKKA.DAT"
        Dim buf As String

        Dim sarray As String()
        Dim N_Baikai As Integer

        '-------------------------
        ' データ初期化
        '-------------------------
        For i = 0 To Kek.Length - 1
            Kek(i).Init()
        Next

        Try
            Using Strftp As New System.IO.StreamReader(FName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                '--------------------------------CW_KEKKA.DAT------------------------------------

                buf = Strftp.ReadLine
                ' Fields must be exactly one space apart: a doubled space yields an empty field,
                ' Val turns it into 0, and later indices shift. Header fields 2 to 5 are not used.
                sarray = buf.Split(" "c)

                Kka.N_Ptn = CInt(Val(sarray(0)))
                Kka.N_Kui = CInt(Val(sarray(1)))
                '-- 軸方向強制変位 = 0:考慮せず =1:考慮する    'H16-3-11
                N_Baikai = Val(sarray(6))
                Kka.Nre_sw = CInt(Val(sarray(7)))   '継手位置の杭Ｎ値
                Kka.jrt_sw = CInt(Val(sarray(8)))

                For i = 0 To Kka.N_Ptn - 1

                    ' The first line of each pattern block is skipped, and the second is stored
                    ' whole as the name.
                    buf = Strftp.ReadLine
                    buf = Strftp.ReadLine
                    Kek(i).WlName = buf

                    '      壁体幅,偏平率,軸偏心
                    buf = Strftp.ReadLine
                    sarray = buf.Split(" "c)
                    Kek(i).Wl = Val(sarray(0))
                    Kek(i).HGsw = CInt(Val(sarray(1)))
                    Kek(i).YTsw = CInt(Val(sarray(2)))

                    ' There is one line per pile, and Kek is indexed by pattern here.
                    For j = 0 To Kka.N_Kui - 1
                        '       最大反力時
                        buf = Strftp.ReadLine
                        sarray = buf.Split(" "c)
                        Kek(i).Osw(j) = CInt(Val(sarray(0)))
                        Kek(i).Ofj(j) = Val(sarray(1))
                        Kek(i).Off(j) = Val(sarray(2))
                        Kek(i).Osgt(j) = Val(sarray(3))
                        Kek(i).Osgba(j) = Val(sarray(4))
                    Next

                    ' The section exists only when header field 6 is nonzero. Each pile has a flag
                    ' line, and flag 2 adds two more lines. For example, N_Kui = 2 with flags
                    ' {2,0} uses four lines.
                    If N_Baikai <> 0 Then
                        For j = 0 To Kka.N_Kui - 1
                            '       フーチングの応力算定結果 (終局)
                            buf = Strftp.ReadLine
                            sarray = buf.Split(" "c)
                            Kek(i).psw(j) = CInt(Val(sarray(0)))
                            If Kek(i).psw(j) = 2 Then
                                For m = 0 To 1
                                    buf = Strftp.ReadLine
                                    sarray = buf.Split(" "c)
                                    Kek(i).sltL(j, m) = Val(sarray(0))
                                    Kek(i).sltLs(j, m) = Val(sarray(1))
                                Next
                            End If
                        Next
                    End If
                    '      壁体作用支点間隔 「非線形解析のはり係数 需要率曲線 x=0.414」
                    buf = Strftp.ReadLine
                    sarray = buf.Split(" "c)
                    Kek(i).khi = Val(sarray(0))

                    '      単位水平変位による水平・模型・杭の外力  「非線形解析のはり係数 変位法見直し No.1003」
                    For j = 0 To Kka.N_Kui - 1
                        buf = Strftp.ReadLine
                        sarray = buf.Split(" "c)
                        Kek(i).heni(j) = Val(sarray(0))
                    Next

                    '      ブロック解析結果
                    For j = 0 To Kka.N_Kui - 1
                        buf = Strftp.ReadLine
                        sarray = buf.Split(" "c)
                        Kek(i).Sijsw(j) = CInt(Val(sarray(0)))
                        Kek(i).Sra(j) = Val(sarray(1))
                        Kek(i).Snn(j) = Val(sarray(2))
                    Next

                Next
                ' The total is reset before it is summed over the piles below.
                Kka.sw_f_smn = 0
                '-----------------------------------------------------
                '      鉄筋"CW_TEKKIN.DAT" 
                '----------------------------------------------------- 
                buf = Strftp.ReadLine
                For i = 0 To Kka.N_Kui - 1

                    ' With Eltenia.kjk.ssw = 2 each pile has two lines. Otherwise it has four, and
                    ' only that layout adds to sw_f_smn.
                    If Eltenia.kjk.ssw = 2 Then
                        '       組立鉄筋  S56.9 
                        buf = Strftp.ReadLine
                        sarray = buf.Split(" "c)
                        '       主筋記号
                        Kek(i).f_nm = sarray(0)
                        '       主筋径
                        Kek(i).f_tk = Val(sarray(1))
                        '       隅筋の有無
                        Kek(i).fYsw = CInt(Val(sarray(2)))
                        '       隅筋以外の計
                        Kek(i).f_sw = CInt(Val(sarray(3)))
                        '       丸鋼使用時
                        buf = Strftp.ReadLine
                        sarray = buf.Split(" "c)
                        Kek(i).m_SdRd1 = Val(sarray(0))
                        Kek(i).m_SdRd2 = Val(sarray(1))
                    Else
                        '       主鉄筋  
                        buf = Strftp.ReadLine
                        sarray = buf.Split(" "c)
                        '       主筋記号
                        Kek(i).f_nm = sarray(0)
                        '       主筋径
                        Kek(i).f_tk = Val(sarray(1))
                        '       隅筋の有無
                        Kek(i).fYsw = CInt(Val(sarray(2)))
                        '       隅筋以外の計
                        Kek(i).f_sw = CInt(Val(sarray(3)))
                        Kka.sw_f_smn = Kka.sw_f_smn + Kek(i).f_sw

                        '       終局時鉄筋強度
                        buf = Strftp.ReadLine
                        sarray = buf.Split(" "c)
                        Kek(i).rnfmax = Val(sarray(0))
                        Kek(i).rp = Val(sarray(1))
                        Kek(i).ra = Val(sarray(2))

                        '       使用限界状態に於ける鉄筋応力度
                        buf = Strftp.ReadLine
                        sarray = buf.Split(" "c)
                        Kek(i).sg0 = Val(sarray(0))
                        Kek(i).sg1 = Val(sarray(1))
                        Kek(i).sg2 = Val(sarray(2))
                        Kek(i).ae = Val(sarray(3))
                        Kek(i).bb = Val(sarray(4))

                        '       疲労限界状態に於ける鉄筋応力度
                        buf = Strftp.ReadLine
                        sarray = buf.Split(" "c)
                        Kek(i).uhn0 = Val(sarray(0))
                        Kek(i).uhn1 = Val(sarray(1))
                    End If
                Next

                '-----------------------------------------------------
                '      コンクリート強度"CW_BINOU_COVC.DAT" 
                '----------------------------------------------------- 
                buf = Strftp.ReadLine
                ' The first pass reads five values per pile. The hnk value read here decides
                ' whether the second pass has a line for that pile.
                For i = 0 To Kka.N_Kui - 1
                    buf = Strftp.ReadLine
                    sarray = buf.Split(" "c)

                    Kek(i).lln = Val(sarray(0))
                    Kek(i).ksu = Val(sarray(1))
                    Kek(i).len = Val(sarray(2))
                    Kek(i).hnk = CInt(Val(sarray(3)))
                    Kek(i).bln = Val(sarray(4))

                Next
                ' Only piles with hnk > 0 have a line, in pile order. For example, hnk {0,3,1}
                ' uses two lines, for piles 1 and 2.
                For i = 0 To Kka.N_Kui - 1
                    If Kek(i).hnk > 0 Then
                        buf = Strftp.ReadLine
                        sarray = buf.Split(" "c)

                        Kek(i).llg = Val(sarray(0))
                        Kek(i).ksg = Val(sarray(1))
                        Kek(i).lng = Val(sarray(2))
                        Kek(i).blg = Val(sarray(3))
                    End If
                Next
                '-----------------------------------------------------
                '      偏心モーメントによる水平反応値 使用限界  疲労 
                '      「非線形解析のはり係数 需要率曲線 x=0.750」 
                '----------------------------------------------------- 
                For i = 0 To Kka.N_Kui - 1
                    buf = Strftp.ReadLine
                    sarray = buf.Split(" "c)
                    Kek(i).tgh = Val(sarray(0))
                Next
                ' The closing line is kept whole and not split.
                buf = Strftp.ReadLine
                Kka.yit_sw = buf
                Strftp.Close()
            End Using


        Catch ex As Exception
            Read_Cw_Kekka = 1

            Exit Function
        End Try
        Read_Cw_Kekka = 0
    End Function

    ''' <summary>
    ''' Reads CW_K_HNI.DAT, which has a header line and then, per pattern, one khi line followed by
    ''' one line per pile. For example, N_Ptn = 2 and N_Kui = 3 take 1 + 2 × 4 = 9 lines. No Init
    ''' runs here, so the values from Read_Cw_Kekka stay in place for any pattern the file does not
    ''' reach.
    ''' </summary>
    Shared Function Read_Cw_K_Hni()
        '    フーチング 杭頭変位(引用)  S57.2.25   '
        '---------------------------------------------------
        '
        '  変数説明
        '    FName     ファイル名
        '    sarray    文字列を分解し配列に格納
        '------------------------------------------------------

        Dim i, j As Integer
        Dim FName As String = "CW_K_HNI.DAT"


        Try
            Using Strftp As New System.IO.StreamReader(FName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                '--------------------------------cw_k_hni.DAT----------   
                '      杭頭変位 
                '----------------------------------------------------- 
                Dim sarray As String() = Strftp.ReadLine.Split(" "c)

                For i = 0 To Kka.N_Ptn - 1
                    sarray = Strftp.ReadLine.Split(" "c)
                    Kek(i).khi = Val(sarray(0))
                    For j = 0 To Kka.N_Kui - 1
                        sarray = Strftp.ReadLine.Split(" "c)
                        Kek(i).heni(j) = Val(sarray(0))
                    Next
                Next
                Strftp.Close()
            End Using

        Catch ex As Exception
            Read_Cw_K_Hni = 1

            Exit Function
        End Try
        Read_Cw_K_Hni = 0
    End Function

    ''' <summary>
    ''' Reads CW_RST_KT.DAT. The header's GK_SW decides whether the file holds the KTk layout (GK_SW
    ''' = 0) or the KTg layout. The pile counts come from Kka.N_Kui, so Read_Cw_Kekka must have run
    ''' first.
    ''' </summary>
    Shared Function Read_Rslt_KTo()
        '    "CW_RST_KT.DAT" を開き、計算結果をｾｯﾄする
        Dim i, j, k As Integer
        Dim FName As String = "CW_RST_KT.DAT"
        Dim buf As String
        Dim sarray As String()


        '-------------------------
        ' データ初期化
        '-------------------------
        For i = 0 To KTk.Length - 1
            KTk(i).Init()
        Next
        For i = 0 To KTg.Length - 1
            KTg(i).Init()
        Next

        Try
            Using Strftp As New System.IO.StreamReader(FName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                '------------------------------CW_RST_KT.DAT-------------------------------------
                '      キーワード "PTN" 

                sarray = Strftp.ReadLine.Split(" "c)
                ' Header field 1 is not used. These values go through Val, so a non-numeric field
                ' becomes 0.
                Kka.NkPTN = Val(sarray(0))
                Kka.GK_SW = Val(sarray(2))
                Kka.Jr_sw = Val(sarray(3))
                If Kka.GK_SW = 0 Then '■RC杭
                    For i = 0 To Kka.NkPTN - 1

                        ' Each pattern starts with one line holding the name followed by three
                        ' values. Each pile then takes exactly five lines.
                        buf = Strftp.ReadLine
                        '      杭頭部の記号
                        sarray = buf.Split(" "c)
                        KTk(i).WlName = sarray(0)

                        '      壁体幅,偏平率,軸偏心
                        KTk(i).WL = Val(sarray(1))
                        KTk(i).HGsw = CInt(Val(sarray(2)))
                        KTk(i).YTsw = CInt(Val(sarray(3)))
                        For j = 0 To Kka.N_Kui - 1

                            '       鉄筋種類コード
                            buf = Strftp.ReadLine
                            sarray = buf.Split(" "c)
                            For k = 0 To 3
                                KTk(i).ksw(j, k) = CInt(Val(sarray(k)))
                            Next

                            buf = Strftp.ReadLine
                            sarray = buf.Split(" "c)
                            '       継手部の鉄筋本数  機能の変更    S60.10.22
                            KTk(i).j_sw(j) = CInt(Val(sarray(0)))
                            KTk(i).h_sw(j) = CInt(Val(sarray(1)))

                            '       鉄筋に作用する応力度
                            buf = Strftp.ReadLine
                            sarray = buf.Split(" "c)
                            KTk(i).sigcv(j) = Val(sarray(0))
                            KTk(i).sigch(j) = Val(sarray(1))
                            KTk(i).sigca(j) = Val(sarray(2))

                            buf = Strftp.ReadLine
                            sarray = buf.Split(" "c)
                            '       直行軸力
                            KTk(i).tauv(j) = Val(sarray(0))
                            KTk(i).tauvt(j) = Val(sarray(1))
                            '       斜交軸力
                            KTk(i).tauh(j) = Val(sarray(2))
                            KTk(i).taua(j) = Val(sarray(3))
                            KTk(i).tauat(j) = Val(sarray(4))

                            buf = Strftp.ReadLine
                            sarray = buf.Split(" "c)
                            '    ひびわれ幅の照査(アイソメ面)
                            KTk(i).la(j) = Val(sarray(0))
                            KTk(i).lb(j) = Val(sarray(1))
                            KTk(i).lz(j) = Val(sarray(2))

                            ' Columns 2 and 3 are cleared after they are read, so every caller
                            ' sees those checks as off when Jr_sw is 2 or more.
                            If Kka.Jr_sw >= 2 Then
                                KTk(i).ksw(j, 2) = 0
                                KTk(i).ksw(j, 3) = 0
                            End If
                        Next
                    Next
                Else '■鋼管杭
                    For i = 0 To Kka.NkPTN - 1
                        For j = 0 To Kka.N_Kui - 1
                            buf = Strftp.ReadLine
                            sarray = buf.Split(" "c)
                            ' Five flags per pile decide which value lines follow. Each nonzero
                            ' flag adds one line, in k order. For example, flags {1,0,1,0,0} use
                            ' two lines, for k = 0 and k = 2.
                            For k = 0 To 4
                                KTg(i).ksw(j, k) = CInt(Val(sarray(k)))
                            Next
                            For k = 0 To 4
                                If KTg(i).ksw(j, k) <> 0 Then
                                    buf = Strftp.ReadLine
                                    sarray = buf.Split(" "c)
                                    ' GK_SW = 1 fills one set of fields, with two values per line
                                    ' for k = 1 to 3. Any other nonzero GK_SW stores one value per
                                    ' line into a second set.
                                    If Kka.GK_SW = 1 Then
                                        Select Case k
                                            Case 0
                                                KTg(i).gisdv0(j) = Val(sarray(0))
                                            Case 1
                                                KTg(i).la(j) = Val(sarray(0))
                                                KTg(i).lz0(j) = Val(sarray(1))
                                            Case 2
                                                KTg(i).lb(j) = Val(sarray(0))
                                                KTg(i).lz1(j) = Val(sarray(1))
                                            Case 3
                                                KTg(i).tuh(j) = Val(sarray(0))
                                                KTg(i).fpgb(j) = Val(sarray(1))
                                            Case 4
                                                KTg(i).gisdv1(j) = Val(sarray(0))
                                        End Select
                                    Else
                                        Select Case k
                                            Case 0
                                                KTg(i).giVdVpd0(j) = Val(sarray(0))
                                            Case 1
                                                KTg(i).giPdPud(j) = Val(sarray(0))
                                            Case 2
                                                KTg(i).giMdMud(j) = Val(sarray(0))
                                            Case 3
                                                KTg(i).giVdVud(j) = Val(sarray(0))
                                            Case 4
                                                KTg(i).giVdVpd1(j) = Val(sarray(0))
                                        End Select
                                    End If
                                End If
                            Next


                            ' This clearing happens after the loop above, so the lines for k = 2
                            ' and 3 are still consumed and the file position stays correct.
                            If Kka.Jr_sw >= 2 Then
                                KTg(i).ksw(j, 2) = 0
                                KTg(i).ksw(j, 3) = 0
                            End If
                        Next
                    Next
                End If
                Strftp.Close()
            End Using
        Catch ex As Exception
            Read_Rslt_KTo = 1

            Exit Function
        End Try
        Read_Rslt_KTo = 0
    End Function

End Class
