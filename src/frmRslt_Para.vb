Option Compare Text

''' <summary>
''' 総当たり計算の結果画面。選択した杭径ごとのタブに、ケースごとの行（杭列ごとの肉厚・材質、
''' 杭列ごとの照査比率（全検討ケースの最大）、判定 OK/NG、計算エラーのメッセージ）を表示する。
''' PRSTRSLTFLG = 0：計算の実行中（frmProgBar が1ケースごとに Set_Grid_PrstRst_Data を呼ぶ）。
''' PRSTRSLTFLG = 1：計算の結果ファイル CW_PRST_KEKKA.DAT を読んで表示する。
''' </summary>
Public Class frmRslt_Para
    ''' <summary>
    ''' There is one grid per selected diameter, in the order of Slct_Kei. For case i, Cs(i).Grid.ID
    ''' picks the grid and Cs(i).Grid.RowNo picks the row.
    ''' </summary>
    Public GridofPrstRslt() As AEC_GRID

    ''' <summary>
    ''' 総当たり計算の基本データ。Cal_Prst_Main(0) で取り、ケースごとの計算後に Eltenia へ戻す。
    ''' 配列に入れて持つ：Mono はクラスの Shared な Eltenia_data 構造体の中の配列を GC で回収してしまう（確認済み）。
    ''' </summary>
    Private Shared PrstBase(0) As Eltenia_data

    ''' <summary>結果の列の並び（杭列ごとに1列ずつ）。</summary>
    Private Shared ReadOnly KmkName() As String = {"応力度", "支持力", "根入れ長", "負の周面摩擦", "杭頭部"}

    Private Sub frmRslt_Para_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' For saved results the case data is loaded before the tabs are built, because
        ' Set_Control_PrstRslt then uses each case's stored Grid.ID and RowNo without working them
        ' out again.
        If PRSTRSLTFLG = 1 Then
            Call Open_Prst_Rslt(ELTENIA_PATH & "\CW_PRST_KEKKA.DAT", Eltenia.Prst)
        End If
        Call Set_Control_PrstRslt()
        ' 計算中は、結果が揃うまで絞り込みとケースの読込みはできない。
        Chk_DspRslt.Enabled = (PRSTRSLTFLG = 1)
        Btn_ReadCase.Enabled = (PRSTRSLTFLG = 1)
        If PRSTRSLTFLG = 1 Then
            ' Only the first CalDoNum cases were computed, and each of them gets its result row
            ' filled here.
            For i As Integer = 0 To Eltenia.Prst.CalDoNum - 1
                Set_Grid_PrstRst_Data(i)
            Next
            ' Setting Checked raises CheckedChanged when the value changes, which applies the
            ' saved filter to the rows just filled.
            Chk_DspRslt.Checked = (Eltenia.Prst.DspRsltFlg = 1)
        End If
    End Sub

    ''' <summary>
    ''' 杭径ごとのタブとグリッドを作り、ケースの行（ID・杭径・肉厚・材質）を書く。計算前は各ケースの
    ''' Grid.ID（杭径の番号）と Grid.RowNo（そのグリッドでの行）をここで決める（frmProgBar が使う）。
    ''' </summary>
    Private Sub Set_Control_PrstRslt()
        ' During a run every one of the CalNum cases gets a row; for saved results only the
        ' CalDoNum computed cases do.
        Dim n As Integer = Eltenia.Prst.CalNum
        Dim k As Integer
        If PRSTRSLTFLG = 1 Then n = Eltenia.Prst.CalDoNum
        ' The tabs and GridofPrstRslt are rebuilt from scratch on every load, so they always match
        ' the current KeiNum.
        PrstTabCon.TabPages.Clear()
        ReDim GridofPrstRslt(Eltenia.Prst.KeiNum - 1)
        For k = 0 To Eltenia.Prst.KeiNum - 1
            ' Example: a Slct_Kei value of 800 gives the tab title φ800.0.
            Dim Tp_Set As New TabPage("φ" & Format(Eltenia.Prst.Slct_Kei(k), "#0.0"))
            PrstTabCon.TabPages.Add(Tp_Set)
            GridofPrstRslt(k) = New AEC_GRID
            GridofPrstRslt(k).Name = "GridofPrstRslt" & k
            GridofPrstRslt(k).Dock = DockStyle.Fill
            Tp_Set.Controls.Add(GridofPrstRslt(k))
            Call Set_Grid_PrstRslt(GridofPrstRslt(k))
        Next
        ' Each case goes to the grid of the diameter it matches and is appended after the rows
        ' already given to that grid. Example: with Kei values 800, 1000, 800 and Slct_Kei {800,
        ' 1000}, the IDs are 0, 1, 0 and the RowNo values are 0, 0, 1.
        For i As Integer = 0 To n - 1
            If PRSTRSLTFLG = 0 Then
                ' 杭径は Double なので 0.00001 以内で一致を見る（frmChkParaCase と同じ）。
                For k = 0 To Eltenia.Prst.KeiNum - 1
                    If Math.Abs(Eltenia.Prst.Cs(i).Kei - Eltenia.Prst.Slct_Kei(k)) < 0.00001 Then
                        Eltenia.Prst.Cs(i).Grid.ID = k
                    End If
                Next
                Eltenia.Prst.Cs(i).Grid.RowNo = GridofPrstRslt(Eltenia.Prst.Cs(i).Grid.ID).RowCount
            End If
            Dim Grid As AEC_GRID = GridofPrstRslt(Eltenia.Prst.Cs(i).Grid.ID)
            ' For saved results the stored RowNo is used as it stands, so the grid grows until it
            ' reaches that row, and any rows skipped on the way stay empty.
            If Grid.RowCount <= Eltenia.Prst.Cs(i).Grid.RowNo Then Grid.RowCount = Eltenia.Prst.Cs(i).Grid.RowNo + 1
            Call Set_Grid_PrstCase(Grid.Rows(Eltenia.Prst.Cs(i).Grid.RowNo), Eltenia.Prst.Cs(i))
        Next
        ' Example: a CalNum of 120 with 45 cases shown gives 合計 120ケース（計算 45ケース）; the bracket
        ' appears only when n is smaller than CalNum.
        Lbl_TotalCase.Text = "合計 " & Eltenia.Prst.CalNum & "ケース" & If(n < Eltenia.Prst.CalNum, "（計算 " & n & "ケース）", "")
    End Sub

    ''' <summary>列：ID、杭径、杭列ごとの肉厚・材質、KmkName の各項目を杭列ごと、変位、判定、備考。</summary>
    Private Sub Set_Grid_PrstRslt(ByVal Grid As AEC_GRID)
        ' With n pile rows the columns are ID, diameter, n thicknesses, n materials, 5n ratios
        ' grouped by item, then displacement, judgement and remarks, 7n + 5 in all. These indices
        ' are the ones Set_Grid_PrstRst_Data writes to; for example, n = 2 gives 19 columns.
        Dim n As Integer = Eltenia.Prst.KuiNum
        Dim Head As New List(Of String) From {"ID", "杭径" & vbCr & "(mm)"}
        For k As Integer = 0 To n - 1
            Head.Add("杭" & (k + 1) & "列目" & vbCr & "肉厚(mm)")
        Next
        For k As Integer = 0 To n - 1
            Head.Add("杭" & (k + 1) & "列目" & vbCr & "材質")
        Next
        For Each Kmk As String In KmkName
            For k As Integer = 0 To n - 1
                Head.Add("杭" & (k + 1) & "列目" & vbCr & Kmk)
            Next
        Next
        Head.AddRange({"変位", "判定", "備考"})

        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.ReadOnly = True
        Grid.RowHeadersVisible = False
        Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Grid.MultiSelect = False
        Call Grid.Set_GridofRowCount_TxtAll(Head.Count)
        For c As Integer = 0 To Head.Count - 1
            Grid.Columns(c).HeaderText = Head(c)
            ' Every column is 78 wide except ID at 45, and the last column is then widened to 320
            ' and left-aligned to fit the messages.
            Grid.Columns(c).Width = If(c = 0, 45, 78)
            Grid.Columns(c).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        Grid.Columns(Head.Count - 1).Width = 320
        Grid.Columns(Head.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        ' The header texts contain vbCr line breaks, so the height is fixed at 60 with resizing
        ' turned off to keep both lines visible.
        Grid.ColumnHeadersHeight = 60
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.EnableHeadersVisualStyles = False
        Grid.ColumnHeadersDefaultCellStyle.BackColor = Color.PaleGreen
        Grid.RowTemplate.Height = 21
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11.25, FontStyle.Regular)
    End Sub

    ''' <summary>ケースの入力（ID・杭径・肉厚・材質）を行に書く。材質名は frmChkParaCase と同じ。</summary>
    Private Sub Set_Grid_PrstCase(ByVal Row As DataGridViewRow, ByVal Cs As Prst_data.Case_data)
        Dim n As Integer = Eltenia.Prst.KuiNum
        ' ZaiFlg is used as an index into these tables, so it must be 0 to 3, or 0 to 1 for the
        ' first pile row when b_sw = 1.
        Dim ZaiStr() As String = {"SKK400", "SKK490", "SM490Y相当", "SM570相当"}
        Dim ZaiHead() As String = {"SKY400", "SKY490"}
        Row.Cells(0).Value = CStr(Cs.ID)
        Row.Cells(1).Value = Format(Cs.Kei, "#0.0")
        For k As Integer = 0 To n - 1
            Row.Cells(2 + k).Value = Format(Cs.Atsu(k), "#0.0")
            ' 鋼管矢板式（b_sw = 1）の1列目は矢板の材質名。
            If k = 0 And Eltenia.Prst.b_sw = 1 Then
                Row.Cells(2 + n + k).Value = ZaiHead(Cs.ZaiFlg(k))
            Else
                Row.Cells(2 + n + k).Value = ZaiStr(Cs.ZaiFlg(k))
            End If
        Next
    End Sub

    ''' <summary>
    ''' ケース no の結果を、その杭径のグリッドの行に書く。比率は全検討ケースの最大で、1 を超える値と NG は
    ''' 赤。照査しない項目は「－」、計算エラーのケースは判定を「エラー」、備考にメッセージ。
    ''' </summary>
    Public Sub Set_Grid_PrstRst_Data(ByVal no As Integer)
        Dim n As Integer = Eltenia.Prst.KuiNum
        Dim Rst As Prst_data.Case_data.Result_Data = Eltenia.Prst.Cs(no).Rst
        ' The row must already exist, and Set_Control_PrstRslt creates it before any case is
        ' computed or shown.
        Dim Row As DataGridViewRow = GridofPrstRslt(Eltenia.Prst.Cs(no).Grid.ID).Rows(Eltenia.Prst.Cs(no).Grid.RowNo)
        ' -1 stands for "no value", which Set_Ratio_Cell shows as －. Every maximum starts at -1,
        ' so any real ratio replaces it.
        Dim Heni As Double = -1
        ' A failed case fills only the judgement and remarks cells and leaves its ratio cells as
        ' they were.
        If Rst.CalFlg = 1 Then
            Row.Cells(3 + 7 * n).Value = "エラー"
            Row.Cells(3 + 7 * n).Style.ForeColor = Color.Red
            Row.Cells(4 + 7 * n).Value = Rst.ErrMsg
            Exit Sub
        End If
        For k As Integer = 0 To n - 1
            ' v follows the order of KmkName. The embedment ratio is a single value per pile row,
            ' while stress and bearing are maxima over the Kka_Ptn load patterns.
            Dim v() As Double = {-1, -1, Rst.Neire(k), -1, -1}
            For p As Integer = 0 To Eltenia.Prst.Kka_Ptn - 1
                v(0) = Math.Max(v(0), Rst.Ptn(p).Oryk(k))
                v(1) = Math.Max(v(1), Rst.Ptn(p).Shiji(k))
                ' The displacement is one value for the whole case: the largest Heni over all
                ' patterns.
                Heni = Math.Max(Heni, Rst.Ptn(p).Heni)
            Next
            ' Negative skin friction is counted only where F_sw(k) = 1; otherwise it stays -1 and
            ' shows as －.
            If Rst.F_sw(k) = 1 Then v(3) = Math.Max(Rst.Frictn1(k), Rst.Frictn2(k))
            For p As Integer = 0 To Eltenia.Prst.Kt_Ptn - 1
                v(4) = Math.Max(v(4), Kt_Max(Rst, p, k))
            Next
            For m As Integer = 0 To KmkName.Length - 1
                ' The target column is 2 + 2n + m·n + k. Example: with n = 2, the bearing ratio (m
                ' = 1) of the second pile row (k = 1) goes to column 2 + 4 + 2 + 1 = 9.
                Call Set_Ratio_Cell(Row.Cells(2 + 2 * n + m * n + k), v(m))
            Next
        Next
        Call Set_Ratio_Cell(Row.Cells(2 + 7 * n), Heni)
        Row.Cells(3 + 7 * n).Value = If(Rst.NgFlg = 0, "OK", "NG")
        Row.Cells(3 + 7 * n).Style.ForeColor = If(Rst.NgFlg = 0, Color.Black, Color.Red)
    End Sub

    ''' <summary>
    ''' 杭頭部の照査比率の最大。杭列 k に照査する項目（ksw ≠ 0）がなければ -1。書き出し・読込みと同じく
    ''' ski_sw = 0 は Kt_Gyo、それ以外は Kt_Kwn。
    ''' </summary>
    Private Shared Function Kt_Max(ByVal Rst As Prst_data.Case_data.Result_Data, ByVal p As Integer, ByVal k As Integer) As Double
        Dim ksw(,) As Integer
        Dim v() As Double
        ' ski_sw chooses which pile-head result set to read: the Kt_Gyo set gives seven ratios per
        ' pile row and the Kt_Kwn set gives five.
        If Eltenia.Prst.ski_sw = 0 Then
            With Rst.Kt_Gyo(p)
                ksw = .ksw
                v = {.sigc(k), .tauv(k), .tauvt(k), .Jiku(k), .Mom(k), .sigch(k), .tauh(k)}
            End With
        Else
            With Rst.Kt_Kwn(p)
                ksw = .ksw
                v = {.gisdv(k), .gisdvt(k), .Jiku(k), .Mom(k), .gisdh(k)}
            End With
        End If
        ' Only ksw(k, 0) to ksw(k, 4) are checked. If any of them is non-zero, the largest value
        ' in v is returned; for example, v = {0.4, 0.9, 0.2, …} gives 0.9.
        For j As Integer = 0 To 4
            If ksw(k, j) <> 0 Then Return v.Max()
        Next
        Return -1
    End Function

    Private Sub Set_Ratio_Cell(ByVal Cell As DataGridViewCell, ByVal v As Double)
        ' A negative value means the item was not checked and shows as －. Example: 1.0004 is shown
        ' as 1.000 but still in red, because the colour is decided from the unrounded value, while
        ' exactly 1 stays black.
        Cell.Value = If(v < 0, "－", Format(v, "0.000"))
        Cell.Style.ForeColor = If(v > 1, Color.Red, Color.Black)
    End Sub

    ''' <summary>照査OKのみ表示：NG と計算エラーのケースの行を隠す（DspRsltFlg は結果ファイルに残る）。</summary>
    Private Sub Chk_DspRslt_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_DspRslt.CheckedChanged
        ' The flag is kept in Prst so that Save_Prst_Rslt writes it and the next load restores the
        ' checkbox.
        Eltenia.Prst.DspRsltFlg = If(Chk_DspRslt.Checked, 1, 0)
        For i As Integer = 0 To Eltenia.Prst.CalDoNum - 1
            Dim Grid As AEC_GRID = GridofPrstRslt(Eltenia.Prst.Cs(i).Grid.ID)
            ' 選択中の行は隠せないので、先に選択を外す。
            Grid.CurrentCell = Nothing
            ' With the filter on, a row stays visible only if its case was computed without error
            ' and judged OK. Rows of cases beyond CalDoNum are not touched.
            Grid.Rows(Eltenia.Prst.Cs(i).Grid.RowNo).Visible = Eltenia.Prst.DspRsltFlg = 0 OrElse
                (Eltenia.Prst.Cs(i).Rst.NgFlg = 0 And Eltenia.Prst.Cs(i).Rst.CalFlg = 0)
        Next
    End Sub

    ''' <summary>
    ''' 選んだケースの入力条件を画面に読み込む：確認（frmMsgChkPrstCase、入力条件チェックで frmChkPrstCase）
    ''' の後、基本データにそのケースを当てはめ、ELTENIA_WIN_CASEPRST.CAL に残して結果を保存し直す。
    ''' </summary>
    Private Sub Btn_ReadCase_Click(sender As Object, e As EventArgs) Handles Btn_ReadCase.Click
        ' SelectedIndex gives the right grid because the tabs were added in the same order as
        ' GridofPrstRslt.
        Dim Grid As AEC_GRID = GridofPrstRslt(PrstTabCon.SelectedIndex)
        If Grid.CurrentRow Is Nothing Then Exit Sub
        ' ケースの ID は Cs の番号 + 1（Mk_Para_List_Data）。
        Eltenia.Prst.ReadCsID = CInt(Grid.CurrentRow.Cells(0).Value)
        ' frmChkPrstCase は基本（0）とケース（1）の2組を比べる。
        ReDim PrEltenia(1)
        PrEltenia(0).Init()
        PrEltenia(1).Init()
        ' QstFlg is cleared first, so the code carries on only if frmMsgChkPrstCase leaves it set
        ' to 1.
        QstFlg = 0
        frmMsgChkPrstCase.ShowDialog()
        If QstFlg <> 1 Then Exit Sub

        ' The base file is opened first so that Set_Prst_Jkn applies the chosen case to it; the
        ' case index is ReadCsID - 1.
        Call OpenFile_ws4(ELTENIA_PATH & "\ELTENIA_WIN_BASEPRST.CAL")
        Call frmTabPara.Set_Prst_Jkn(Eltenia.Prst.ReadCsID - 1)
        Call SaveFileAs("ELTENIA_WIN_CASEPRST.CAL", 1)
        ' ReadCaseNo is set before Save_Prst_Rslt so that the rewritten result file includes it.
        Eltenia.Prst.ReadCaseNo = Eltenia.Prst.ReadCsID
        Call Save_Prst_Rslt()
        FState.Dirty = -1
        ' Dispose is used rather than Close, so the next use of the default instance builds a
        ' fresh form.
        Me.Dispose()
    End Sub

    Private Sub Bt_Help_Click(sender As Object, e As EventArgs) Handles Bt_Help.Click
        System.Diagnostics.Process.Start(HlpEXE, Set_HelpPrstRlst())
    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        ' 照査OKのみ表示の選択を結果ファイルに残す。
        If PRSTRSLTFLG = 1 Then Call Save_Prst_Rslt()
        Me.Dispose()
    End Sub

    Public Shared Sub Save_Prst_Rslt()
        Call Save_Prst_Rslt_File(ELTENIA_PATH & "\CW_PRST_KEKKA.DAT", Eltenia.Prst)
    End Sub

    ''' <summary>
    ''' ケース no を計算する。frmProgBar の BackgroundWorker のスレッドで動くので、画面（既定のインスタンス）
    ''' には触れず、ダイアログも出さず、状態は Eltenia.Prst に置く。基本データにケースを当てはめ
    ''' （Set_Prst_Jkn）、通常の計算と同じく入力ファイルを書いて wkbcal.exe を実行し（Cal_Main_Exe(1)）、
    ''' 結果を読んで Set_Prst_Rlst で照査比率にする。失敗は Rst.CalFlg = 1 とそのメッセージ。
    ''' 終わると Eltenia を基本データに戻す。
    ''' </summary>
    Public Shared Sub Cal_Prst_Main(ByVal no As Integer)
        ' Case 0 takes a snapshot of Eltenia as the base, and later cases reuse that snapshot, so
        ' a run must start at no = 0.
        If no = 0 Then
            PrstBase(0).Init()
            PrstBase(0).Copy(Eltenia)
        End If
        Try
            ' This call is inside the Try, so an exception while applying the case is recorded
            ' against that case and Eltenia is still restored afterwards.
            frmTabPara.Set_Prst_Jkn(no)
            ' 前のケースの計算結果が残らないように消す（通常の計算の実行と同じファイルと、計算部の終了フラグ）。
            For Each Pat As String In {"*.sik", "*.qqq", "kui_elm", "kui_fsk", "kui_kjpw", "ERR_MSG", "WKB_FLG"}
                ' A pattern such as *.sik removes every matching file, and a name without
                ' wildcards removes only that file; when nothing matches, nothing is deleted and
                ' no error occurs.
                For Each f As String In IO.Directory.GetFiles(ELTENIA_PATH, Pat)
                    IO.File.Delete(f)
                Next
            Next
            ' Both input files are written from the Eltenia that now holds the case, before the
            ' calculation runs.
            Call SaveFileAs("ELTENIA_WIN.CAL", 1)
            Call SaveFileAs("ELTENIA_WIN_SI.CAL", 1)
            ' ErMsgMoji is cleared so that a message left by an earlier case is not reported for
            ' this one.
            ErMsgMoji = ""
            ' OrElse stops at the first non-zero step, so a failed calculation skips reading any
            ' results, and any failure resets Rst before the message is recorded.
            If Cal_Main_Exe(1) <> 0 OrElse frmRslt.Read_Cw_Kekka() <> 0 OrElse frmRslt.Read_Cw_K_Hni() <> 0 OrElse frmRslt.Read_Rslt_KTo() <> 0 Then
                Eltenia.Prst.Cs(no).Rst.Init()
                Eltenia.Prst.Cs(no).Rst.CalFlg = 1
                ' 入力の誤り（kui_elm, kui_kjpw）があればその文、なければ計算部のメッセージ。結果ファイルでは1行。
                Eltenia.Prst.Cs(no).Rst.ErrMsg = If(ErMsgMoji <> "", ErMsgMoji, Read_ERR_MSG() & "").Replace(vbCr, " ")
            Else
                Call Set_Prst_Rlst(Eltenia.Prst.Cs(no).Rst, Kka, Kek, KTk, KTg)
                ' The pattern counts come from the latest successful case, and
                ' Set_Grid_PrstRst_Data uses them as loop bounds for every case.
                Eltenia.Prst.Kka_Ptn = Kka.N_Ptn
                Eltenia.Prst.Kt_Ptn = Kka.NkPTN
            End If
        Catch ex As Exception
            Eltenia.Prst.Cs(no).Rst.Init()
            Eltenia.Prst.Cs(no).Rst.CalFlg = 1
            Eltenia.Prst.Cs(no).Rst.ErrMsg = ex.Message
        Finally
            ' This runs after success, failure and exceptions alike, so the next case always
            ' starts from the base data.
            Eltenia.Copy(PrstBase(0))
        End Try
    End Sub
End Class
