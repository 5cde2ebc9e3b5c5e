' Edits the building and spectrum data through the working copies Include.cBlg and Include.cSpc,
' which are loaded from Include.Eltenia in Load, shown in the text boxes and a graph, and copied
' back on OK. The graph is drawn by Dsp_SGraph into a bitmap owned by Pic_gm. Btn_gm00 and
' Btn_gm01 turn a chosen waveform file into wave.dat, run PirERES.exe and plot the spectrum read
' from spc.dat. Btn_gm02 saves the CAL files, runs wkbcal.exe and lists the cases read from
' DrtKH.dat in Cmb_gm. The flags Cal_Sp and Cal_Fp on cBlg record which results exist, and
' Enabled_Frm uses them to switch controls on and off; Option Compare Text makes string
' comparisons such as Njsn(i) = "" ignore case.
Option Compare Text

''' <summary>
''' Dialog that edits working copies of the building and spectrum data and writes them back to
''' Include.Eltenia only on OK.
''' </summary>
Public Class frmShindo

    '                         ' Mouse Graph Scale Move System
    Private Mse_sw As Integer
    ''' <summary>
    ''' Mse_xa and Mse_ya hold the first corner of the zoom rectangle, and Mse_xb and Mse_yb hold
    ''' the second or current corner. Mse_sw is -1 when idle, 0 when armed and waiting for a first
    ''' left click, and 1 once the first corner is set.
    ''' </summary>
    Private Mse_xa As Integer
    Private Mse_ya As Integer
    Private Mse_xb As Integer
    Private Mse_yb As Integer
    ''' <summary>
    ''' These hold the pending first corner as Graph_GzToKz returns it while a scroll bar moves the
    ''' view, and they are turned back into Mse_xa and Mse_ya afterwards.
    ''' </summary>
    Private Mse_kx As Double  ' k_x
    Private Mse_ky As Double  ' k_y
    ''' <summary>
    ''' -1 means neither mode is active, and mouse presses are ignored until a mode is chosen.
    ''' Dsp_md and Mse_sw both start at 0, so before any menu choice a left click already starts a
    ''' rectangle as in Big mode.
    ''' </summary>
    Private Dsp_md As Integer
    '                         ' 0:Menu Big
    '                         ' 1:Menu Small
    Private Rvr_DspSW As Boolean 'Reversible Display

    ''' <summary>
    ''' Graphics over the bitmap set as Pic_gm.Image; it is recreated in Load, and every Dsp_SGraph
    ''' drawing call and the zoom rectangle go through it.
    ''' </summary>
    Private Pic_bm As Graphics 'Picture Box
    ''' <summary>
    ''' Other methods use fixed indexes: 0 is Gensui and 1 is Time_I, both editable; 2 to 6 are
    ''' read-only outputs for mdWr, mdKr and mdTs of the selected case, then GalData and SndData.
    ''' </summary>
    Private Txt_gm() As TextBox
    ''' <summary>
    ''' Enabled_Frm enables or disables indexes 3 and up together with Cal_Fp.
    ''' </summary>
    Private Lbl_gm() As Label

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ReDim Txt_gm(6)
        ' ReDim Txt_gm(6) gives seven slots, 0 to 6, and this order sets the index meanings used
        ' everywhere else.
        Txt_gm(0) = Txt_gm00
        Txt_gm(1) = Txt_gm01
        Txt_gm(2) = Txt_gm02
        Txt_gm(3) = Txt_gm03
        Txt_gm(4) = Txt_gm04
        Txt_gm(5) = Txt_gm05
        Txt_gm(6) = Txt_gm06

        ' Twelve slots, 0 to 11; the order matters because Enabled_Frm toggles the range from 3 to
        ' the end.
        ReDim Lbl_gm(11)
        Dim i As Integer
        With Me
            i = 0
            Lbl_gm(i) = .Lbl_gm00
            i = i + 1
            Lbl_gm(i) = .Lbl_gm01
            i = i + 1
            Lbl_gm(i) = .Lbl_gm02
            i = i + 1
            Lbl_gm(i) = .Lbl_gm03
            i = i + 1
            Lbl_gm(i) = .Lbl_gm04
            i = i + 1
            Lbl_gm(i) = .Lbl_gm05
            i = i + 1
            Lbl_gm(i) = .Lbl_gm06
            i = i + 1
            Lbl_gm(i) = .Lbl_gm07
            i = i + 1
            Lbl_gm(i) = .Lbl_gm08
            i = i + 1
            Lbl_gm(i) = .Lbl_gm09
            i = i + 1
            Lbl_gm(i) = .Lbl_gm10
            i = i + 1
            Lbl_gm(i) = .Lbl_gm11
            i = i + 1
        End With

        ' Clears the graph's point and line stores when the form is built; Load clears them again
        ' each time it runs.
        Call Dsp_SGraph.gzh.Init()
        Call Dsp_SGraph.gln.Init()
    End Sub
    ''' <summary>
    ''' cBlg and cSpc are working copies loaded in Load; only OK copies them into Eltenia, so Cancel
    ''' discards every change made here. GetFrmData must run first so the copies hold the current
    ''' text boxes.
    ''' </summary>
    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        Call GetFrmData()
        Call Include.Eltenia.blg.Copy(Include.cBlg)   '入力データ
        Call Include.Eltenia.spc.Copy(Include.cSpc)   '入力データ
        ' Keeps snd.khData equal to the SndData just copied in, so both hold the accepted value.
        Include.Eltenia.snd.khData = Include.Eltenia.blg.SndData

        ' Saved after the copy so the file holds the accepted values.
        Call FILE_IO.SaveFileAs("ELTENIA_WIN_JS.CAL", 1)
        ' Shows the accepted value in row 0, column 4 of the calculation grid with three decimals;
        ' for example, 0.1234 shows as "0.123".
        frmTabCal.GridofCalJoken.Rows(0).Cells(4).Value = Format(Include.Eltenia.blg.SndData, "##0.000")
        ' OK passes 0 here, and Cancel passes 1 to the same routine.
        Call FILE_IO.Run_ELTENIAFileCreate(0)
        Me.Close()
    End Sub

    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        ' Eltenia is not copied from the working data here, but Btn_gm02 also copies cBlg and cSpc
        ' into Eltenia before it runs its calculation.
        Call FILE_IO.Run_ELTENIAFileCreate(1)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ends any zoom mode and pending rectangle, then rebuilds the full view. The range is computed
    ''' before the scale, and both come before the line and the markers are redrawn.
    ''' </summary>
    Private Sub MenuItem_All_Click(sender As Object, e As EventArgs) Handles MenuItem_All.Click

        MenuItem_Big.Checked = False
        MenuItem_Small.Checked = False

        Dsp_md = -1
        Mse_sw = -1
        Call Dsp_SGraph.Mk_Graph_Min_Max(0)
        Call Dsp_SGraph.Mk_Graph_Scl()
        Call Dsp_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
        Call Draw_Cmb_Point_Data()
        Pic_gm.Invalidate()
    End Sub

    Private Sub MenuItem_Big_Click(sender As Object, e As EventArgs) Handles MenuItem_Big.Click
        ' The sender is MenuItem_Big itself, so its check mark toggles; Menu_Big then applies the
        ' mode and clears the other button.
        Dim MenuItem As ToolStripButton = DirectCast(sender, ToolStripButton)
        MenuItem.Checked = Not (MenuItem.Checked)
        MenuItem_Big.Checked = MenuItem.Checked
        Call Menu_Big(MenuItem.Checked)
    End Sub

    Private Sub MenuItem_Small_Click(sender As Object, e As EventArgs) Handles MenuItem_Small.Click
        ' Same as MenuItem_Big_Click, but for Small mode.
        Dim MenuItem As ToolStripButton = DirectCast(sender, ToolStripButton)
        MenuItem.Checked = Not (MenuItem.Checked)
        MenuItem_Small.Checked = MenuItem.Checked
        Call Menu_Small(MenuItem.Checked)
    End Sub

    ''' <summary>
    ''' True selects zoom-in mode 0 and unchecks Small. False ends every mode and drops a half-made
    ''' rectangle; choosing a mode leaves Mse_sw as it is.
    ''' </summary>
    Private Sub Menu_Big(B As Boolean)
        If (B = True) Then
            Dsp_md = 0
            MenuItem_Small.Checked = False
            MenuItem_Small.Checked = False
        Else
            Dsp_md = -1
            Mse_sw = -1
        End If
    End Sub
    ''' <summary>
    ''' Counterpart of Menu_Big for mode 1.
    ''' </summary>
    Private Sub Menu_Small(B As Boolean)
        If (B = True) Then
            Dsp_md = 1
            MenuItem_Big.Checked = False
        Else
            Dsp_md = -1
            Mse_sw = -1
        End If
    End Sub
    ''' <summary>
    ''' Draws a marker at each case's period mdTs: style 0 for the cases not selected, then style 1
    ''' for the selected one, drawn last. It stores the selection in Cmb_Fpc and fills output boxes
    ''' 2 to 6. It returns at once while the list is empty, for example when SetFrmData draws before
    ''' Set_Cmb_Data has filled it.
    ''' </summary>
    Sub Draw_Cmb_Point_Data()
        If (Cmb_gm.Items.Count < 1) Then
            Exit Sub
        End If

        Dim i As Integer
        For i = 0 To Cmb_gm.Items.Count - 1
            If (i <> Cmb_gm.SelectedIndex) Then
                Call Dsp_SGraph.Draw_Graph_Point(Include.cBlg.mdTs(i), 0, Pic_gm, Pic_bm)
            End If
        Next i
        i = Cmb_gm.SelectedIndex
        Call Dsp_SGraph.Draw_Graph_Point(Include.cBlg.mdTs(i), 1, Pic_gm, Pic_bm)

        Include.cBlg.Cmb_Fpc = i
        Txt_gm(2).Text = Format(Include.cBlg.mdWr(i), "##0.000")
        Txt_gm(3).Text = Format(Include.cBlg.mdKr(i), "##0.000")
        ' Two decimals for the period; for example, 0.456 shows as "0.46".
        Txt_gm(4).Text = Format(Include.cBlg.mdTs(i), "##0.00")
        Txt_gm(5).Text = Format(Include.cBlg.GalData, "##0.000")
        Txt_gm(6).Text = Format(Include.cBlg.SndData, "##0.000")
    End Sub
    Private Sub Btn_gm00_Click(sender As Object, e As EventArgs) Handles Btn_gm00.Click, Btn_gm01.Click

        ' Takes the text from character 8 of the button name: "Btn_gm00" gives 0 and "Btn_gm01"
        ' gives 1. This selects which of the two file formats OpneFile_wav expects.
        Dim Index As Integer = CInt(Val(Mid(DirectCast(sender, Button).Name, 8)))

        If (ChkFrmData() = 0) Then
            ' Cal_Sp is set first because GetFrmData copies the plotted spectrum into cSpc only
            ' while Cal_Sp is nonzero.
            Include.cBlg.Cal_Sp = 1
            Call GetFrmData()
            ' Continues only when wave.dat has been written, which gives a result of 0; a
            ' cancelled dialog or a bad file gives -1.
            If FileOpen_spc(Index, "") >= 0 Then
                ChDrive(Include.ELTENIA_PATH)
                ChDir(Include.ELTENIA_PATH)
                ' The started program inherits the working directory set above, and spc.dat is
                ' read from ELTENIA_PATH after it exits.
                Dim p As Process = Process.Start("PirERES.exe")
                'プロセス処理が終了するまで待機する------------------------------------
                While (True)
                    ' Polls every 10 ms on the UI thread, so the form does not respond until the
                    ' program exits.
                    If (p.HasExited()) Then
                        p.Close()
                        p.Dispose()
                        Exit While
                    Else
                        System.Threading.Thread.Sleep(10)
                        Continue While
                    End If
                End While
                ' On a read failure, Cal_Sp goes back to 0, and the Enabled_Frm call below then
                ' disables the spectrum-dependent controls.
                If ReadFile_spc(Include.ELTENIA_PATH & "\spc.dat") <> 0 Then
                    Include.cBlg.Cal_Sp = 0
                    MsgBox(Include.ELTENIA_PATH & "\spc.dat" + "ファイルが正常に開けません")
                End If
                Call Dsp_SGraph.Draw_Graph(Pic_gm)
                Call Dsp_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
                Call Draw_Cmb_Point_Data()
                Pic_gm.Invalidate()
                Call Enabled_Frm(Include.cBlg.Cal_Fp, Include.cBlg.Cal_Sp)
            End If
        End If

    End Sub

    Private Sub Btn_gm02_Click(sender As Object, e As EventArgs) Handles Btn_gm02.Click
        ' Both flags are set before the copy so that Eltenia.blg receives them too.
        Include.cBlg.Cal_Fp = 1
        Include.cBlg.Cal_sw = 1
        Call GetFrmData()
        Call Include.Eltenia.blg.Copy(Include.cBlg)  '入力データ
        Call Include.Eltenia.spc.Copy(Include.cSpc)  '入力データ

        ChDrive(Include.ELTENIA_PATH)
        ChDir(Include.ELTENIA_PATH)
        Call frmMain.ChkElteniaData()
        ' A nonzero check result shows the error dialog and stops before any file is written or
        ' wkbcal.exe is started.
        If (FILE_IO.Chk_Data(1) <> 0) Then
            Call frmMsgError.ShowDialog()
            Exit Sub
        End If
        Include.Eltenia.blg.Cal_sw = 1 '入力データ

        ' Both CAL files and the time data are written before wkbcal.exe starts; DrtKH.dat is read
        ' from ELTENIA_PATH after it exits.
        Call FILE_IO.SaveFileAs("ELTENIA_WIN.CAL", 1)  '旧入力データ
        Call FILE_IO.SaveFileAs("ELTENIA_WIN_JS.CAL", 1)  '旧入力データ
        Call FILE_IO.Save_TIME_AND_CAL_DATA()

        Try
            Dim p As Process = Process.Start("wkbcal.exe") '固有値解析
            'プロセス処理が終了するまで待機する----------------------------
            While (True)
                ' Same 10 ms blocking wait as for PirERES.exe.
                If (p.HasExited()) Then
                    p.Close()
                    p.Dispose()
                    Exit While
                Else
                    System.Threading.Thread.Sleep(10)
                    Continue While
                End If
            End While

            ' A nonzero flag jumps to the Catch block, where Cal_Fp is cleared and the error dialog
            ' appears if Chk_Read_KUI_ELM returns nonzero; otherwise a message box is shown.
            If FILE_IO.Read_WKB_FLG() <> 0 Then Throw New System.Exception()  'WKB_FLG

            ' Enables the case controls and rebuilds the list only when DrtKH.dat was read;
            ' otherwise both flags are cleared in the working copy.
            If ReadFile_Tsc() = 0 Then
                Call Enabled_Frm(Include.cBlg.Cal_Fp, Include.cBlg.Cal_Sp)
                Call Set_Cmb_Data(Cmb_gm)
            Else
                Include.cBlg.Cal_Fp = 0
                Include.cBlg.Cal_Sp = 0
            End If

        Catch ex As Exception

            ' Cal_Fp is cleared in Eltenia as well, because Eltenia was already copied with Cal_Fp
            ' set to 1 before the run.
            Include.cBlg.Cal_Fp = 0
            Include.Eltenia.blg.Cal_Fp = 0
            Call Enabled_Frm(Include.cBlg.Cal_Fp, Include.cBlg.Cal_Sp)
            If FILE_IO.Chk_Read_KUI_ELM() <> 0 Then
                Call frmMsgError.ShowDialog()
            Else
                MsgBox("固有値解析が正常に終了しませんでした" & vbCr & ex.Message)
            End If

        End Try
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Rebuilds the case list. An np of 0 forces Cal_Fp to 0, so the list stays empty. When Cal_Fp
    ''' is set, it fills default names for slots 0 and 1 if they are empty, adds np names, and
    ''' selects the case with the smallest period below 999.9. For example, mdTs of 0.8 and 0.5
    ''' selects index 1. The Do loop runs once, and Exit Do only leaves it. Setting SelectedIndex
    ''' raises SelectedIndexChanged, which redraws the graph.
    ''' </summary>
    Private Sub Set_Cmb_Data(Cmb As ComboBox)
        Dim i, j As Integer
        Dim Ts As Double = 999.9

        Cmb.Items.Clear()

        If (Include.cBlg.np = 0) Then
            Include.cBlg.Cal_Fp = 0
        End If

        If (Include.cBlg.Cal_Fp <> 0) Then
            Do
                Try
                    For i = 0 To 1
                        If (Include.cBlg.Njsn(i) = "") Then
                            If (Include.Eltenia.kjk.k_n = 1) Then
                                Include.cBlg.Njsn(i) = "地震時"
                            Else
                                If (i = 0) Then
                                    Include.cBlg.Njsn(i) = "地震時  港外側"
                                Else
                                    Include.cBlg.Njsn(i) = "地震時  港内側"
                                End If
                            End If
                        End If
                    Next i

                    For i = 0 To Include.cBlg.np - 1
                        Cmb.Items.Add(Include.cBlg.Njsn(i))
                    Next i

                    For j = 0 To Include.cBlg.np - 1
                        ' If no period is below 999.9, Cmb_Fpc keeps its earlier value, and the
                        ' range check below falls back to 0.
                        If (Include.cBlg.mdTs(j) < Ts) Then
                            Ts = Include.cBlg.mdTs(j)
                            Include.cBlg.Cmb_Fpc = j
                        End If
                    Next j

                    If (Include.cBlg.Cmb_Fpc < Cmb.Items.Count) Then
                        Cmb.SelectedIndex = Include.cBlg.Cmb_Fpc
                    Else
                        Cmb.SelectedIndex = 0
                    End If

                Catch ex As Exception
                    ' Any error while filling the list, such as an index past the arrays, turns
                    ' off the case controls through Cal_Fp.
                    Include.cBlg.Cal_Fp = 0
                End Try
                Exit Do
            Loop
        End If
    End Sub

    ''' <summary>
    ''' sw_Fp gates case selection, the step buttons, outputs 4 to 6 and labels 3 to 11; sw_Sp gates
    ''' Btn_gm02 and the zoom menu items. The eigenvalue run therefore needs a spectrum, and zooming
    ''' needs one too.
    ''' </summary>
    Private Sub Enabled_Frm(sw_Fp As Integer, sw_Sp As Integer)
        Dim B As Boolean
        Dim i As Integer

        '入力部
        If (sw_Fp = 0) Then
            B = False
        Else
            B = True
        End If
        Cmb_gm.Enabled = B
        Btn_gm03.Enabled = B
        Btn_gm04.Enabled = B

        For i = 4 To 6
            Txt_gm(i).Enabled = B
        Next i

        For i = 3 To Lbl_gm.Length - 1
            Lbl_gm(i).Enabled = B
        Next i

        'スペクトル
        If (sw_Sp = 0) Then
            B = False
        Else
            B = True
        End If
        Btn_gm02.Enabled = B
        MenuItem_All.Enabled = B
        MenuItem_Big.Enabled = B
        MenuItem_Small.Enabled = B
    End Sub

    ''' <summary>
    ''' Val reads only a leading number, so "abc" stores 0; ChkFrmData rejects values of 0 or less
    ''' before the spectrum run.
    ''' </summary>
    Private Sub GetFrmData()
        Include.cBlg.Gensui = Val(Txt_gm(0).Text)
        Include.cBlg.Time_I = Val(Txt_gm(1).Text)
        If (Opt_gm0000.Checked) Then
            Include.cBlg.sw_cju = 0
        Else
            Include.cBlg.sw_cju = 1
        End If

        If (Include.cBlg.Cal_Sp <> 0) Then
            Include.cSpc.np = Dsp_SGraph.gzh.np
            Dim i As Integer
            For i = 0 To Include.cSpc.np - 1
                Include.cSpc.Tim(i) = Dsp_SGraph.gzh.Tim(i)
                Include.cSpc.Gal(i) = Dsp_SGraph.gzh.Gal(i)
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Reverse of GetFrmData. It also rebuilds the graph points from cSpc using log10 coordinates
    ''' and joins each pair of consecutive points, so np points give np-1 segments. For example, 4
    ''' points give segments 0-1, 1-2 and 2-3.
    ''' </summary>
    Private Sub SetFrmData()
        Dim i As Integer

        Txt_gm(0).Text = Format(Include.cBlg.Gensui, "#0.00")
        Txt_gm(1).Text = Format(Include.cBlg.Time_I, "#0.00")

        If (Include.cBlg.sw_cju = 0) Then
            Opt_gm0000.Checked = True
        Else
            Opt_gm0001.Checked = True
        End If

        For i = 2 To Txt_gm.Length - 1
            Txt_gm(i).ReadOnly = True
        Next i

        If (Include.cBlg.Cal_Sp <> 0) Then
            Dsp_SGraph.gzh.np = Include.cSpc.np
            For i = 0 To Dsp_SGraph.gzh.np - 1
                Dsp_SGraph.gzh.Tim(i) = Include.cSpc.Tim(i)
                Dsp_SGraph.gzh.Gal(i) = Include.cSpc.Gal(i)
                Dsp_SGraph.gzh.x(i) = Marume.Log10(Dsp_SGraph.gzh.Tim(i))
                Dsp_SGraph.gzh.y(i) = Marume.Log10(Dsp_SGraph.gzh.Gal(i))
            Next i
            Dsp_SGraph.gln.nl = Dsp_SGraph.gzh.np - 1
            Dsp_SGraph.gzh_np = Dsp_SGraph.gzh.np
            For i = 0 To Dsp_SGraph.gln.nl - 1
                Dsp_SGraph.gln.ps(i) = i
                Dsp_SGraph.gln.pe(i) = i + 1
                Dsp_SGraph.gln.tp(i) = 0
                Dsp_SGraph.gln.sw(i) = 0
            Next i
            Call Dsp_SGraph.Draw_Graph(Pic_gm)
            Call Dsp_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
            Call Draw_Cmb_Point_Data()
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 at the first invalid field and 0 when both are positive. The error fields are set
    ''' before frmMsgError is shown.
    ''' </summary>
    Private Function ChkFrmData() As Integer
        If (Val(Txt_gm(0).Text) <= 0) Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "減衰定数が正しい値で入力されていません"
            ErMsgTitl = "入力エラー"
            Call frmMsgError.ShowDialog()
            ChkFrmData = 1
        ElseIf (Val(Txt_gm(1).Text) <= 0) Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "時間間隔が正しい値で入力されていません"
            ErMsgTitl = "入力エラー"
            Call frmMsgError.ShowDialog()
            ChkFrmData = 1
        Else
            ChkFrmData = 0
        End If
    End Function
    ''' <summary>
    ''' Fixed-width text: the first 11 characters of the header line give the point count, and each
    ''' row holds the period in columns 1 to 11 and the value in columns 12 to 22. Log10 coordinates
    ''' and segments are built as in SetFrmData.
    ''' </summary>
    Private Function ReadFile_spc(OpenFileName As String)
        Dim i As Integer                     'FileOpen
        Dim rdf As String
        ' np is cleared before the read, so a missing spc.dat leaves an empty spectrum; read
        ' errors are caught, the spectrum is emptied and 1 is returned.
        gzh.np = 0
        Try
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                rdf = sr.ReadLine
                gzh.np = Val(Mid(rdf, 1, 11))
                For i = 0 To gzh.np - 1
                    rdf = sr.ReadLine
                    gzh.Tim(i) = Val(Mid(rdf, 1, 11))
                    gzh.Gal(i) = Val(Mid(rdf, 12, 11))
                    gzh.x(i) = Marume.Log10(gzh.Tim(i))
                    gzh.y(i) = Marume.Log10(gzh.Gal(i))
                Next i
                sr.Close()
                gln.nl = gzh.np - 1
                gzh_np = gzh.np
                For i = 0 To gln.nl - 1
                    gln.ps(i) = i
                    gln.pe(i) = i + 1
                    gln.tp(i) = 0
                    gln.sw(i) = 0
                Next i
            End Using
        Catch ex As Exception
            i = 1
            gzh.np = 0
            gln.nl = 0
            Return 1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' The layout depends on ReadFile_Tsc_Chk. For type 0 there is no count line, and one or two
    ''' records are read depending on k_n, although np is set to 2 either way. Otherwise the first
    ''' line gives np. Each record has two lines; the first line holds DrtH and jsnH in 15-character
    ''' columns, and the second line holds mdKr, mdWr and mdTs.
    ''' </summary>
    Private Function ReadFile_Tsc() As Integer
        Dim i, CntIndex, [Type] As Integer
        Dim rdf As String
        Dim Item() As String
        Dim OpenFileName As String = Include.ELTENIA_PATH & "\DrtKH.dat"

        ' A result of -1 takes the count-line branch, but opening the missing file then fails, and
        ' the method returns 1.
        [Type] = ReadFile_Tsc_Chk()

        Try
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                If ([Type] = 0) Then
                    If (Include.Eltenia.kjk.k_n = 1) Then
                        CntIndex = 0
                    Else
                        CntIndex = 1
                    End If
                    Include.cBlg.np = 2
                Else
                    rdf = sr.ReadLine
                    Include.cBlg.np = Val(rdf)
                    CntIndex = Include.cBlg.np - 1
                End If
                For i = 0 To CntIndex
                    rdf = sr.ReadLine

                    Item = rdf.Split(",")

                    Include.cBlg.DrtH(i) = Val(Mid(rdf, 1, 15))
                    Include.cBlg.jsnH(i) = Val(Mid(rdf, 16, 15))
                    If ([Type] = 0) Then
                        If (CntIndex = 0) Then
                            Include.cBlg.Njsn(i) = "地震時"
                        Else
                            If (i = 0) Then
                                Include.cBlg.Njsn(i) = "地震時  港外側"
                            Else
                                Include.cBlg.Njsn(i) = "地震時  港内側"
                            End If
                        End If
                    Else
                        Include.cBlg.Njsn(i) = Item(1)
                        ' Adds 10 minus the name's length in spaces; for example, a 4-character
                        ' name gets 6 spaces, so the side label always starts at column 11 for
                        ' names up to 10 characters.
                        For j As Integer = 0 To 9 - Item(1).Length
                            Include.cBlg.Njsn(i) &= " "
                        Next j
                        ' The fifth comma field chooses the side: 1 gives one label, and any other
                        ' value gives the other.
                        If (Val(Item(4)) = 1) Then
                            Include.cBlg.Njsn(i) &= "港外側"
                        Else
                            Include.cBlg.Njsn(i) &= "港内側"
                        End If
                    End If
                    rdf = sr.ReadLine
                    Include.cBlg.mdKr(i) = Val(Mid(rdf, 1, 15))
                    Include.cBlg.mdWr(i) = Val(Mid(rdf, 16, 15))
                    Include.cBlg.mdTs(i) = Val(Mid(rdf, 31, 15))
                Next i
                sr.Close()
            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Returns 0 when the first line is longer than 10 characters, which is the fixed layout
    ''' without a count line, and 1 otherwise. It returns -1 on any error, including an empty file,
    ''' where ReadLine returns Nothing.
    ''' </summary>
    Private Function ReadFile_Tsc_Chk() As Integer
        Dim i As Integer
        Dim OpenFileName As String = Include.ELTENIA_PATH & "\DrtKH.dat"

        Try
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                If (sr.ReadLine.Length() > 10) Then
                    i = 0
                Else
                    i = 1
                End If
                sr.Close()
                Return i
            End Using
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Builds wave.dat from the chosen file, overwriting any earlier one. The file must match the
    ''' expected format sw according to Chk_File_wav. A header holds Time_I, Gensui and max_Ag, each
    ''' formatted to width 11. Format 0 copies every line after the first unchanged. Format 1 scans
    ''' for the marker line, takes the record count from it, skips one line, then writes the last
    ''' space-separated token of each of the next count lines.
    ''' </summary>
    Private Function OpneFile_wav(sw As Integer, OpenFileName As String)
        Dim IO, i As Integer
        Dim rdf, wtf As String

        IO = Chk_File_wav(OpenFileName)
        If (IO < 0) Then
            Return -1
        End If

        If (IO <> sw) Then
            MsgBox(OpenFileName + "ファイルが正常に開けません" & vbCr & _
                   "ファイル形式を確認して下さい")
            Return -1
        End If

        ' Format 0 uses 1 and format 1 uses 100 as the max_Ag value written into the header.
        If (sw = 0) Then
            cBlg.max_Ag = 1
        Else
            cBlg.max_Ag = 100
        End If

        Try
            Using sw_s As New System.IO.StreamWriter(Include.ELTENIA_PATH & "\wave.dat", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                wtf = StrTool.ValToStr(cBlg.Time_I, "#0.00", 11) & StrTool.ValToStr(cBlg.Gensui, "#0.00", 11) & StrTool.ValToStr(cBlg.max_Ag, "#0.00000", 11)
                sw_s.WriteLine(wtf)

                Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                    If (sw = 0) Then
                        '照査用震度データ 用
                        rdf = sr.ReadLine             '１行スキップ
                        Do While sr.Peek <> -1
                            rdf = sr.ReadLine
                            sw_s.WriteLine(rdf)
                        Loop
                    Else
                        'FLIP用波形データ 用
                        Do While sr.Peek <> -1
                            rdf = sr.ReadLine
                            ' Finds the first comma; if there is none, i ends at Len + 1, and the
                            ' whole line is used.
                            For i = 1 To Len(rdf)
                                If (Mid(rdf, i, 1) = ",") Then
                                    Exit For
                                End If
                            Next i
                            ' IO is reused as the record count; for example, a line starting
                            ' "200," gives 200.
                            IO = Val(Mid(rdf, 1, i - 1))
                            ' The scan stops at the line whose columns 17 to 21 read 1.
                            If (Val(Mid(rdf, 17, 5)) = 1) Then Exit Do
                        Loop

                        ' Reaching the end without finding the marker line, or with no lines after
                        ' it, is treated as a bad file.
                        If (sr.Peek = -1) Then
                            MsgBox(OpenFileName + "ファイルが正常に開けません")
                            sr.Close()
                            sw_s.Close()
                            Return -1
                        End If

                        rdf = sr.ReadLine


                        For i = 1 To IO
                            rdf = sr.ReadLine
                            rdf = Trim(rdf)
                            Dim Item() As String = rdf.Split(" ")
                            rdf = Item(Item.Length - 1)
                            sw_s.WriteLine(rdf)
                        Next i
                    End If
                    sr.Close()

                End Using
                sw_s.Close()
            End Using
        Catch ex As Exception
            Return -1
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Returns -1 when the dialog is cancelled, and otherwise the result of OpneFile_wav. The
    ''' filter only relabels the dialog, because both formats accept *.*.
    ''' </summary>
    Private Function FileOpen_spc(sw As Integer, FileName As String)
        Dim OpenFileName As String
        If (sw = 0) Then
            With OpenFileDialog1
                .FileName = ""
                .Filter = "照査用震度算出_出力波形|*.*"
                .InitialDirectory = Include.ELTENIA_FPATH
            End With
        Else
            With OpenFileDialog1
                .FileName = ""
                .Filter = "FLIP用出力波形〔24〕|*.*"
                .InitialDirectory = Include.ELTENIA_FPATH '初期表示するファイルのデフォルトのディレクトリを設定
            End With
        End If

        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            OpenFileName = OpenFileDialog1.FileName
        Else
            OpenFileName = ""
            Return -1
        End If

        Call FILE_IO.GetFilePath(OpenFileName, ELTENIA_SPath, ELTENIA_STTLE)

        Return OpneFile_wav(sw, OpenFileName)

    End Function

    Private Sub frmShindo_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Refresh()
        Me.Invalidate()
    End Sub

    Private Sub frmShindo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer

        ' Disposes the Graphics and image from an earlier load before making a new bitmap sized to
        ' the current client area.
        If (Pic_bm IsNot Nothing) Then Pic_bm.Dispose()
        If (Pic_gm.Image IsNot Nothing) Then Pic_gm.Image.Dispose()
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)
        For i = 0 To 6
            Txt_gm(i).Text = ""
        Next i
        ' Order matters: clear the graph, load the working copies, show them and draw the
        ' spectrum, set the enabled controls, and last fill the case list, whose selection redraws
        ' the graph with markers.
        Call Dsp_SGraph.gzh.Init()
        Call Dsp_SGraph.gln.Init()
        Call Include.cBlg.Init()
        Call Include.cBlg.Copy(Include.Eltenia.blg)
        Call Include.cSpc.Init()
        Call Include.cSpc.Copy(Include.Eltenia.spc)
        Call SetFrmData()
        Call Enabled_Frm(Include.cBlg.Cal_Fp, Include.cBlg.Cal_Sp)
        Call Set_Cmb_Data(Cmb_gm)
    End Sub

    Private Sub Txt_gm00_Leave(sender As Object, e As EventArgs) Handles Txt_gm00.Leave, Txt_gm01.Leave
        Dim Txt As TextBox = DirectCast(sender, TextBox)
        ' Normalises the text to two decimals: "1.5" becomes "1.50", and text that is not a number
        ' becomes "0.00".
        Txt.Text = Format(Val(Txt.Text), "#0.00")
    End Sub
    Private Sub Cmb_gm_Click(sender As Object, e As EventArgs) Handles Cmb_gm.Click
        Call Dsp_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
        Call Draw_Cmb_Point_Data()
        Pic_gm.Invalidate()
    End Sub

    Private Sub Cmb_gm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm.SelectedIndexChanged
        Call Dsp_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
        Call Draw_Cmb_Point_Data()
        Pic_gm.Invalidate()
    End Sub

    ''' <summary>
    ''' Steps to the previous case and stops at 0; a selection of -1 also ends at 0.
    ''' </summary>
    Private Sub Btn_gm03_Click(sender As Object, e As EventArgs) Handles Btn_gm03.Click
        Dim Index As Integer
        If (Cmb_gm.Items.Count > 0) Then
            Index = Cmb_gm.SelectedIndex
            Index -= 1
            If (Index < 0) Then Index = 0
            Cmb_gm.SelectedIndex = Index
        End If
    End Sub

    ''' <summary>
    ''' Steps to the next case and stops at the last item.
    ''' </summary>
    Private Sub Btn_gm04_Click(sender As Object, e As EventArgs) Handles Btn_gm04.Click
        Dim Index As Integer
        If (Cmb_gm.Items.Count > 0) Then
            Index = Cmb_gm.SelectedIndex
            Index += 1
            If (Index > Cmb_gm.Items.Count - 1) Then Index = Cmb_gm.Items.Count - 1
            Cmb_gm.SelectedIndex = Index
        End If
    End Sub

    ''' <summary>
    ''' Handles mouse presses in states. An idle state (-1) is armed only when a mode is set. In
    ''' armed state 0, a left click records the first corner, moves to state 1 and turns on the
    ''' rectangle. In state 1, a left click sets the second corner and zooms by Dsp_md, while a
    ''' right click cancels. After a zoom, the state returns to 0, so the next left click starts a
    ''' new rectangle.
    ''' </summary>
    Private Sub Pic_gm_MouseDown(sender As Object, e As MouseEventArgs) Handles Pic_gm.MouseDown
        If (Mse_sw = 0) And (e.Button <> Windows.Forms.MouseButtons.Left) Then Exit Sub 'Exit

        If (Mse_sw < 0) Then
            If (Dsp_md < 0) Then Exit Sub
            Mse_sw = 0
        End If

        ' Left Mouse Button Down or Right Mouse Button Down

        If (Mse_sw = 0) Then

            If (e.Button = Windows.Forms.MouseButtons.Left) Then
                'Left Down

                Mse_xa = e.X
                Mse_ya = e.Y
                Mse_xb = e.X
                Mse_yb = e.Y
                Mse_sw = 1
                Rvr_DspSW = True

            End If

        Else
            ' Left Down
            If (e.Button = Windows.Forms.MouseButtons.Left) Then

                Mse_xb = e.X
                Mse_yb = e.Y
                Mse_sw = 0

                If (Dsp_md = 0) Then
                    Rvr_DspSW = False
                    Call Dsp_SGraph.Graph_Big_Disp(Mse_xa, Mse_ya, Mse_xb, Mse_yb, Pic_gm, Pic_bm)
                    Pic_gm.Invalidate()
                Else
                    Rvr_DspSW = False
                    Call Dsp_SGraph.Graph_Small_Disp(Mse_xa, Mse_ya, Mse_xb, Mse_yb, _
                                                     Pic_gm, Pic_bm)
                    Pic_gm.Invalidate()
                End If

            ElseIf (e.Button = Windows.Forms.MouseButtons.Right) Then

                'Right Down
                Mse_sw = 0
                Rvr_DspSW = False     'Reversible Display

            End If
        End If
    End Sub

    ''' <summary>
    ''' Tracks the second corner only while a rectangle is open, and skips repaints when the
    ''' position has not changed.
    ''' </summary>
    Private Sub Pic_gm_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_gm.MouseMove

        If (Mse_sw <> 1) Then Exit Sub
        If (Mse_xb = e.X) And (Mse_yb = e.Y) Then Exit Sub
        Mse_xb = e.X
        Mse_yb = e.Y
        Pic_gm.Invalidate()

    End Sub

    ''' <summary>
    ''' Each repaint redraws the line and the markers into the bitmap, then draws the rectangle
    ''' through the four corner points while it is on.
    ''' </summary>
    Private Sub Pic_gm_Paint(sender As Object, e As PaintEventArgs) Handles Pic_gm.Paint
        Call Dsp_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
        Call Draw_Cmb_Point_Data()
        If (Rvr_DspSW) Then
            Pic_bm.DrawLine(Pens.Yellow, Mse_xa, Mse_ya, Mse_xa, Mse_yb)
            Pic_bm.DrawLine(Pens.Yellow, Mse_xa, Mse_yb, Mse_xb, Mse_yb)
            Pic_bm.DrawLine(Pens.Yellow, Mse_xb, Mse_yb, Mse_xb, Mse_ya)
            Pic_bm.DrawLine(Pens.Yellow, Mse_xb, Mse_ya, Mse_xa, Mse_ya)
        End If
    End Sub

    Private Sub Bt_Help120_Click(sender As Object, e As EventArgs) Handles Bt_Help120.Click
        Dim Bt As Button = DirectCast(sender, Button)
        ' Reads the numbers from the button name: "Bt_Help120" gives 12 from characters 8 and 9,
        ' and 0 from character 10.
        Dim Mjr As Integer = CInt(Val(Mid(Bt.Name, 8, 2)))
        Dim Mnr As Integer = CInt(Val(Mid(Bt.Name, 10, 1)))
        System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(Mjr, Mnr))
    End Sub
    ''' <summary>
    ''' Each nonzero value moves the view one step, using code 2 or 3 for this direction. Resetting
    ''' Value to 0 at the end raises this event again, and the zero check above then returns at
    ''' once. An open first corner is converted before the move and converted back after it.
    ''' </summary>
    Private Sub Sb_H_gm_ValueChanged(sender As Object, e As EventArgs) Handles Sb_H_gm.ValueChanged
        If (Sb_H_gm.Value = 0) Then Exit Sub
        If (Mse_sw > 0) Then _
            Call Dsp_SGraph.Graph_GzToKz(Mse_xa, Mse_ya, Mse_kx, Mse_ky)
        If (Sb_H_gm.Value > 0) Then
            Call Dsp_SGraph.Graph_Move_Disp(2, Pic_gm, Pic_bm)
        Else
            Call Dsp_SGraph.Graph_Move_Disp(3, Pic_gm, Pic_bm)
        End If
        Pic_gm.Refresh()
        Pic_gm.Invalidate()
        If (Mse_sw > 0) Then _
            Call Dsp_SGraph.Graph_KzToGz(Mse_kx, Mse_ky, Mse_xa, Mse_ya)
        Sb_H_gm.Value = 0
    End Sub

    ''' <summary>
    ''' Vertical counterpart, using move codes 0 and 1.
    ''' </summary>
    Private Sub Sb_V_gm_ValueChanged(sender As Object, e As EventArgs) Handles Sb_V_gm.ValueChanged
        If (Sb_V_gm.Value = 0) Then Exit Sub
        If (Mse_sw > 0) Then _
            Call Dsp_SGraph.Graph_GzToKz(Mse_xa, Mse_ya, Mse_kx, Mse_ky)
        If (Sb_V_gm.Value > 0) Then
            Call Dsp_SGraph.Graph_Move_Disp(0, Pic_gm, Pic_bm)
        Else
            Call Dsp_SGraph.Graph_Move_Disp(1, Pic_gm, Pic_bm)
        End If
        Pic_gm.Refresh()

        Pic_gm.Invalidate()
        If (Mse_sw > 0) Then _
            Call Dsp_SGraph.Graph_KzToGz(Mse_kx, Mse_ky, Mse_xa, Mse_ya)
        Sb_V_gm.Value = 0
    End Sub

    ''' <summary>
    ''' Counts the non-empty space-separated tokens on the third line and returns 0 for exactly one
    ''' token and 1 otherwise. For example, " 0.01 " gives 0, and "0.01 12.3" gives 1. A missing
    ''' third line counts zero tokens and gives 1, while an error opening or reading the file gives
    ''' -1.
    ''' </summary>
    Public Function Chk_File_wav(OpenFileName As String) As Integer
        Dim i, Cnt As Integer                    'ファイル存在の確認
        Dim rdf() As String

        Cnt = 0

        Try
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                sr.ReadLine()
                sr.ReadLine()
                rdf = Trim(sr.ReadLine()).Split(" ")
                Cnt = 0
                For i = 0 To rdf.Length - 1
                    If (rdf(i) <> "") Then Cnt = Cnt + 1
                Next i
            End Using

        Catch ex As Exception
            Return -1
        End Try

        If (Cnt = 1) Then
            Return 0
        Else
            Return 1
        End If

    End Function
End Class
