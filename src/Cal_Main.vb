' Runs the external calculation program wkbcal.exe, waits for it to finish, and then turns the raw
' results into ratio values together with an over-limit flag. Cal_Main_Exe works through shared
' Eltenia state. When kjk.ssw and GNs.sw_hg(2) are both 2, it saves flag 1 and runs one pass per
' group of four np entries, each preceded by Save_Tgh_CAL_FLG. It then saves flag 0 and runs a
' final pass, and a non-zero Read_WKB_FLG after any pass aborts the whole run. If kus.kyit is 0,
' wall and Hky results are computed from their input files, and the output is created last.
' Set_Prst_Rlst resets a Result_Data and routes every ratio it stores through Get_Prst_SyosaFlg,
' so NgFlg ends as 1 if any ratio exceeds 1.0.
Option Compare Text

Imports VELNONIA.FILE_IO

Module Cal_Main
    ''' <summary>
    ''' Calsw 0 shows the result and check dialogs. Other values run without any dialog. Returns 1
    ''' when the run fails (ErMsgMoji then holds an input error found by the engine, if any), else 0.
    ''' </summary>
    Public Function Cal_Main_Exe(ByVal Calsw As Integer) As Integer

        Try
            ' One Process variable serves every launch, and each loop closes and disposes it
            ' before the next Process.Start reassigns it.
            Dim newProcess As Process

            ' The multi-pass mode runs only when both switches equal 2, and flag 1 is saved before
            ' any pass starts.
            If ((Eltenia.kjk.ssw = 2) And (Eltenia.GNs.sw_hg(2) = 2)) Then
                Call Save_Tgh_FLG(1)

                ' Caln is the number of passes, with each pass covering up to four np entries. For
                ' example, np = 6 gives 2 passes and np = 16 gives 4. Any np below 1 or above 16
                ' gives 0, and the loop below is then skipped.
                If ((Eltenia.GNm.np >= 1) And (Eltenia.GNm.np <= 4)) Then
                    Eltenia.GNm.Caln = 1
                ElseIf ((Eltenia.GNm.np >= 5) And (Eltenia.GNm.np <= 8)) Then
                    Eltenia.GNm.Caln = 2
                ElseIf ((Eltenia.GNm.np >= 9) And (Eltenia.GNm.np <= 12)) Then
                    Eltenia.GNm.Caln = 3
                ElseIf ((Eltenia.GNm.np >= 13) And (Eltenia.GNm.np <= 16)) Then
                    Eltenia.GNm.Caln = 4
                Else
                    Eltenia.GNm.Caln = 0
                End If

                ' CInt(i) passes the pass number from 1 to Caln to the per-pass flag writer before
                ' each launch.
                For i As Double = 1 To Eltenia.GNm.Caln
                    Call Save_Tgh_CAL_FLG(CInt(i))
                    ' The process is started by a bare file name, and the loop polls HasExited
                    ' every 10 ms. The calling thread stays blocked until wkbcal.exe ends.
                    newProcess = Process.Start("wkbcal.exe")
                    Do
                        If newProcess.HasExited Then
                            newProcess.Close()
                            newProcess.Dispose()
                            Exit Do
                        End If
                        Threading.Thread.Sleep(10)
                    Loop

                    ' A non-zero status after any pass throws, which skips the remaining passes,
                    ' the final run and the result dialog, and the Catch block then returns 1.
                    If Read_WKB_FLG() <> 0 Then
                        Throw (New Exception)
                    End If
                Next i
            End If

            ' Flag 0 is written and the final pass runs in both modes, whether or not the
            ' multi-pass branch ran.
            Call Save_Tgh_FLG(0)
            newProcess = Process.Start("wkbcal.exe")
            Do
                If newProcess.HasExited Then
                    newProcess.Close()
                    newProcess.Dispose()
                    Exit Do
                End If
                Threading.Thread.Sleep(10)
            Loop

            If Read_WKB_FLG() <> 0 Then
                Throw (New Exception)
            End If

            ' A non-zero Chk_Read_KUI_FSK only shows the error dialog. The wall and Hky steps
            ' still run afterwards.
            If Eltenia.kus.kyit = 0 Then
                If Chk_Read_KUI_FSK() <> 0 Then
                    If Calsw = 0 Then
                        frmMsgError.ShowDialog()
                    End If
                End If
                ' Each post-processing step runs only when its reader returns 0, and it then
                ' writes its own result file.
                If (Read_Cwall_Kg("cwall_kg.sik") = 0) Then
                    Cal_CWL.Cal_CWL_()
                    SaveFile_CWL("cwall_cw.sik")
                End If

                If (OpenFile_Hky_kg("HKY_KG.SIK") = 0) Then
                    Cal_Hky.Cal_KuiHky()
                    SaveFile_Hky("HKY_CW.SIK")
                End If
            End If

            ' The return value of Run_ELTENIAFileCreate is not checked, so the run still counts as
            ' successful whatever it returns.
            Call Run_ELTENIAFileCreate(0)

            ' The final pass left flag 0 saved, so in multi-pass mode flag 1 is written again
            ' before returning.
            If ((Eltenia.kjk.ssw = 2) And (Eltenia.GNs.sw_hg(2) = 2)) Then
                Call Save_Tgh_FLG(1)
            End If
            If Calsw = 0 Then
                frmRslt.ShowDialog()
            End If
        Catch ex As Exception
            ' Any exception ends here, including a failed process start, and it is not rethrown. A
            ' dialog is shown (Calsw 0 only) for each check that reports a non-zero result.
            Cal_Main_Exe = 1
            ' And does not short-circuit, so both Chk_Read functions run even when Calsw is not 0.
            ' Only the dialog depends on Calsw.
            If Chk_Read_KUI_ELM() <> 0 And Calsw = 0 Then
                frmMsgError.ShowDialog()
            End If
            If Chk_Read_KUI_KJ() <> 0 And Calsw = 0 Then
                frmMsgError.ShowDialog()
            End If
        End Try
    End Function

    ''' <summary>
    ''' rst is ByRef and is fully reset before filling. Ptn and Kt_Gyo are reset for N_Ptn entries,
    ''' while Kt_Kwn is reset only at indices 0 and 1.
    ''' </summary>
    Public Sub Set_Prst_Rlst(ByRef rst As Prst_data.Case_data.Result_Data, ByVal kka As KT_khn_Data, _
                             ByVal kek() As Kekka_Data, ByVal kTk() As KT_Kyy_Data, ByVal kTg() As KT_Gnk_Data)
        Dim ptn, k As Integer

        rst.Init()
        rst.Mx_KtGyo.Init()
        rst.Mx_KtKwn.Init()
        For ptn = 0 To kka.N_Ptn - 1
            rst.Ptn(ptn).Init()
            rst.Kt_Gyo(ptn).Init()
        Next ptn
        For k = 0 To 1
            rst.Kt_Kwn(k).Init()
        Next k

        ' Each stored value is a computed value divided by its limit, with 0.000001 added to the
        ' numerator. For example, Ofj = 0 and Off = 2 give 0.0000005. When GK_SW is 2, Oryk always
        ' uses Ofj/Off. Otherwise a non-zero Osw selects Osgt/Osgba instead.
        For ptn = 0 To kka.N_Ptn - 1
            For k = 0 To kka.N_Kui - 1
                If (kka.GK_SW = 2) Then
                    rst.Ptn(ptn).Oryk(k) = (kek(ptn).Ofj(k) + 0.000001) / kek(ptn).Off(k)
                    ' Heni holds one value per pattern and is rewritten for each k. Each k's value
                    ' still passes through the flag check below before the next overwrite.
                    rst.Ptn(ptn).Heni = Math.Abs((kek(ptn).heni(k) + 0.000001) / kek(ptn).khi)
                    rst.Ptn(ptn).Shiji(k) = (kek(ptn).Snn(k) + 0.000001) / kek(ptn).Sra(k)
                Else
                    If (kek(ptn).Osw(k) = 0) Then
                        rst.Ptn(ptn).Oryk(k) = (kek(ptn).Ofj(k) + 0.000001) / kek(ptn).Off(k)
                    Else
                        rst.Ptn(ptn).Oryk(k) = (kek(ptn).Osgt(k) + 0.000001) / kek(ptn).Osgba(k)
                    End If
                    rst.Ptn(ptn).Heni = Math.Abs((kek(ptn).heni(k) + 0.000001) / kek(ptn).khi)
                    rst.Ptn(ptn).Shiji(k) = (kek(ptn).Snn(k) + 0.000001) / kek(ptn).Sra(k)
                End If

                Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Ptn(ptn).Oryk(k))
                Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Ptn(ptn).Heni)
                Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Ptn(ptn).Shiji(k))
            Next k
        Next ptn

        ' This loop reads kek at the pile index k. Friction values are set only where f_sw is 1.
        ' With ski_sw = 2 the stored m_SdRd values are copied as they are; otherwise they are
        ' computed as ra divided by uhn0 or uhn1.
        For k = 0 To kka.N_Kui - 1
            If (kek(k).f_sw = 1) Then
                rst.F_sw(k) = 1
                If (Eltenia.Prst.ski_sw = 2) Then
                    rst.Frictn1(k) = kek(k).m_SdRd1
                    rst.Frictn2(k) = kek(k).m_SdRd2
                Else
                    rst.Frictn1(k) = kek(k).ra / kek(k).uhn0
                    rst.Frictn2(k) = kek(k).ra / kek(k).uhn1
                End If
                Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Frictn1(k))
                Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Frictn2(k))
            End If
            ' Neire is computed and checked for every pile, regardless of f_sw.
            rst.Neire(k) = kek(k).len / kek(k).lln
            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Neire(k))
        Next k
        ' GK_SW = 0 fills Kt_Gyo from kTk, and any other value fills Kt_Kwn from kTg. In this
        ' branch, any non-zero ksw(k, n) enables check n, and its switch value is copied into the
        ' result.
        If (kka.GK_SW = 0) Then
            For ptn = 0 To kka.NkPTN - 1
                For k = 0 To kka.N_Kui - 1
                    If (kTk(ptn).ksw(k, 0) <> 0) Then
                        rst.Kt_Gyo(ptn).ksw(k, 0) = kTk(ptn).ksw(k, 0)
                        ' j_sw = 1 selects the sigc and tauv pair. Any other value stores only
                        ' tauvt and records j_sw as 0.
                        If (kTk(ptn).j_sw(k) = 1) Then
                            rst.Kt_Gyo(ptn).j_sw(k) = 1
                            rst.Kt_Gyo(ptn).sigc(k) = kTk(ptn).sigcv(k) / kTk(ptn).sigca(k)
                            rst.Kt_Gyo(ptn).tauv(k) = kTk(ptn).tauv(k) / kTk(ptn).taua(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Gyo(ptn).sigc(k))
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Gyo(ptn).tauv(k))
                        Else
                            rst.Kt_Gyo(ptn).j_sw(k) = 0
                            rst.Kt_Gyo(ptn).tauvt(k) = kTk(ptn).tauvt(k) / kTk(ptn).tauat(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Gyo(ptn).tauvt(k))
                        End If
                    End If
                    If (kTk(ptn).ksw(k, 1) <> 0) Then
                        rst.Kt_Gyo(ptn).ksw(k, 1) = kTk(ptn).ksw(k, 1)
                        rst.Kt_Gyo(ptn).Jiku(k) = kTk(ptn).la(k) / kTk(ptn).lz(k)
                        Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Gyo(ptn).Jiku(k))
                    End If
                    If (kTk(ptn).ksw(k, 2) <> 0) Then
                        rst.Kt_Gyo(ptn).ksw(k, 2) = kTk(ptn).ksw(k, 2)
                        rst.Kt_Gyo(ptn).Mom(k) = kTk(ptn).lb(k) / kTk(ptn).lz(k)
                        Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Gyo(ptn).Mom(k))
                    End If
                    If (kTk(ptn).ksw(k, 3) <> 0) Then
                        rst.Kt_Gyo(ptn).ksw(k, 3) = kTk(ptn).ksw(k, 3)
                        rst.Kt_Gyo(ptn).sigch(k) = kTk(ptn).sigch(k) / kTk(ptn).sigca(k)
                        rst.Kt_Gyo(ptn).tauh(k) = kTk(ptn).tauh(k) / kTk(ptn).taua(k)
                        Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Gyo(ptn).sigch(k))
                        Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Gyo(ptn).tauh(k))
                    End If
                Next k
            Next ptn
        Else
            ' In this branch a check is enabled only when ksw equals exactly 1. GK_SW = 2 copies
            ' ratios already held in kTg, and other values compute them from the la, lb, tuh and
            ' related fields.
            For ptn = 0 To kka.NkPTN - 1
                For k = 0 To kka.N_Kui - 1
                    If (kka.GK_SW = 2) Then
                        If (kTg(ptn).ksw(k, 0) = 1) Then
                            rst.Kt_Kwn(ptn).ksw(k, 0) = kTg(ptn).ksw(k, 0)
                            rst.Kt_Kwn(ptn).gisdv(k) = kTg(ptn).giVdVpd0(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Kwn(ptn).gisdv(k))
                        End If
                        If (kTg(ptn).ksw(k, 1) = 1) Then
                            rst.Kt_Kwn(ptn).ksw(k, 1) = kTg(ptn).ksw(k, 1)
                            rst.Kt_Kwn(ptn).Jiku(k) = kTg(ptn).giPdPud(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Kwn(ptn).Jiku(k))
                        End If
                        If (kTg(ptn).ksw(k, 2) = 1) Then
                            rst.Kt_Kwn(ptn).ksw(k, 2) = kTg(ptn).ksw(k, 2)
                            rst.Kt_Kwn(ptn).Mom(k) = kTg(ptn).giMdMud(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Kwn(ptn).Mom(k))
                        End If
                        If (kTg(ptn).ksw(k, 3) = 1) Then
                            rst.Kt_Kwn(ptn).ksw(k, 3) = kTg(ptn).ksw(k, 3)
                            rst.Kt_Kwn(ptn).gisdh(k) = kTg(ptn).giVdVud(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Kwn(ptn).gisdh(k))
                        End If
                        If (kTg(ptn).ksw(k, 4) = 1) Then
                            rst.Kt_Kwn(ptn).ksw(k, 4) = kTg(ptn).ksw(k, 4)
                            rst.Kt_Kwn(ptn).gisdvt(k) = kTg(ptn).giVdVpd1(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Kwn(ptn).gisdvt(k))
                        End If
                    Else
                        If (kTg(ptn).ksw(k, 0) = 1) Then
                            rst.Kt_Kwn(ptn).ksw(k, 0) = kTg(ptn).ksw(k, 0)
                            rst.Kt_Kwn(ptn).gisdv(k) = kTg(ptn).gisdv0(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Kwn(ptn).gisdv(k))
                        End If
                        If (kTg(ptn).ksw(k, 1) = 1) Then
                            rst.Kt_Kwn(ptn).ksw(k, 1) = kTg(ptn).ksw(k, 1)
                            rst.Kt_Kwn(ptn).Jiku(k) = kTg(ptn).la(k) / kTg(ptn).lz0(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Kwn(ptn).Jiku(k))
                        End If
                        If (kTg(ptn).ksw(k, 2) = 1) Then
                            rst.Kt_Kwn(ptn).ksw(k, 2) = kTg(ptn).ksw(k, 2)
                            rst.Kt_Kwn(ptn).Mom(k) = kTg(ptn).lb(k) / kTg(ptn).lz1(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Kwn(ptn).Mom(k))
                        End If
                        If (kTg(ptn).ksw(k, 3) = 1) Then
                            rst.Kt_Kwn(ptn).ksw(k, 3) = kTg(ptn).ksw(k, 3)
                            rst.Kt_Kwn(ptn).gisdh(k) = kTg(ptn).tuh(k) / kTg(ptn).fpgb(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Kwn(ptn).gisdh(k))
                        End If
                        If (kTg(ptn).ksw(k, 4) = 1) Then
                            rst.Kt_Kwn(ptn).ksw(k, 4) = kTg(ptn).ksw(k, 4)
                            rst.Kt_Kwn(ptn).gisdvt(k) = kTg(ptn).gisdv1(k)
                            Call Get_Prst_SyosaFlg(rst.NgFlg, rst.Kt_Kwn(ptn).gisdvt(k))
                        End If
                    End If

                Next k
            Next ptn
        End If
    End Sub

    ''' <summary>
    ''' Sets the flag only when Val is strictly greater than 1.0 and never clears it, so a single
    ''' failing ratio keeps it at 1 for the rest of the run. For example, 1.02 sets it, but 1.0 does
    ''' not.
    ''' </summary>
    Public Sub Get_Prst_SyosaFlg(ByRef SyosaFlg As Integer, ByVal Val As Double)
        If (Val > 1.0#) Then
            SyosaFlg = 1
        End If
    End Sub

End Module
