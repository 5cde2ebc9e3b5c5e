' 総当たり計算（frmRslt_Para, Cal_Prst_Main, CW_PRST_KEKKA.DAT）
Public Class ParaTests
    ''' <summary>
    ''' Path of the result file that the tests below write with Save_Prst_Rslt, read back, and
    ''' delete in their Finally blocks.
    ''' </summary>
    Private ReadOnly RsltFile As String = Path.Combine(OutDir, "CW_PRST_KEKKA.DAT")

    ''' <summary>
    ''' 雛形の設計で φ800/φ900 × 肉厚 12/14 の 4 ケースを、frmProgBar と同じく作業スレッドで Cal_Prst_Main に
    ''' 通す：どのケースも計算部の結果から照査比率が付き（Set_Prst_Rlst）、同じ杭径なら厚い方が応力度比が小さい。
    ''' ダイアログは出ず、終わると入力は基本データに戻る。
    ''' </summary>
    <Fact>
    Public Sub Run_TwoDiametersTwoThicknesses()
        ' FileNew loads the template design, so the switches copied below come from its default
        ' basic data.
        StartMain() : FileNew()
        Dim ps As Prst_data = Eltenia.Prst
        ' CalNum must match the four elements given to Cs just below; the switches are taken from
        ' the current basic data so every case fits the open design.
        ps.CalNum = 4 : ps.ski_sw = Eltenia.kjk.ssw : ps.KuiNum = Eltenia.kjk.k_n : ps.b_sw = Eltenia.kjk.bsw
        ReDim ps.Cs(3)
        For i As Integer = 0 To 3
            ps.Cs(i).Init()
            ' Worked cases: i=0 gives 800/12, i=1 800/14, i=2 900/12, i=3 900/14, so pairs (0,1)
            ' and (2,3) differ only in thickness.
            ps.Cs(i).ID = i + 1 : ps.Cs(i).Kei = If(i < 2, 800, 900) : ps.Cs(i).Atsu(0) = If(i Mod 2 = 0, 12, 14)
        Next
        ' The edited copy is written back to Eltenia.Prst before the worker starts, so
        ' Cal_Prst_Main reads these four cases.
        Eltenia.Prst = ps : Eltenia.blg.Cal_sw = 2    ' 総当たり計算中（Btn_Cal_Para_Click と同じ）
        ' The first basic-data values are captured before the run so the last assertion can show
        ' they are put back afterwards.
        Dim sg0 As Double = Eltenia.kus.sg(0), ta0 As Double = Eltenia.kus.ta(0)
        ' All four cases run in index order on one worker thread, and Join blocks until the last
        ' finishes, so the checks read completed results.
        Dim t As New Threading.Thread(Sub()
                                          For i As Integer = 0 To 3
                                              frmRslt_Para.Cal_Prst_Main(i)
                                          Next
                                      End Sub)
        t.Start()
        t.Join()
        Dim Oryk(3) As Double
        For i As Integer = 0 To 3
            ' CalFlg 0 is the no-error state; the result-file test shows that CalFlg 1 is reported
            ' as an error.
            Assert.Equal(0, Eltenia.Prst.Cs(i).Rst.CalFlg)
            Oryk(i) = Eltenia.Prst.Cs(i).Rst.Ptn(0).Oryk(0)
        Next
        Assert.True(Eltenia.Prst.Kka_Ptn > 0 AndAlso Oryk(0) > 0)
        ' Within each diameter the 14 mm case must give a smaller ratio than the 12 mm case, for
        ' example Oryk(1) < Oryk(0) for φ800.
        Assert.True(Oryk(1) < Oryk(0) And Oryk(3) < Oryk(2))
        ' Comparing both values as one array shows that neither was left holding a case's values.
        Assert.Equal({sg0, ta0}, {Eltenia.kus.sg(0), Eltenia.kus.ta(0)})
    End Sub

    ''' <summary>
    ''' 結果ファイル：書いた結果が結果画面を開くと読み戻る。杭頭部の行は Kt_Ptn 組（検討ケース数 Kka_Ptn と
    ''' 違っても次のケースがずれない）、計算エラーのケースはメッセージ。照査OKのみ表示で NG とエラーの行が隠れる。
    ''' </summary>
    <Fact>
    Public Sub ResultFile_WrittenAndShownAgain()
        StartMain()
        Dim ps As Prst_data = Eltenia.Prst
        ' Three cases, all counted as calculated; with one selected diameter every row goes to the
        ' first result grid.
        ps.CalNum = 3 : ps.CalDoNum = 3 : ps.ski_sw = 0 : ps.KuiNum = 1 : ps.b_sw = 0
        ' Three check patterns but only one pile-head row group, so the file layout must not
        ' assume the two counts are equal.
        ps.Kka_Ptn = 3 : ps.Kt_Ptn = 1 : ps.KeiNum = 1 : ps.Slct_Kei = {800.0}
        ReDim ps.Cs(2)
        For i As Integer = 0 To 2
            ps.Cs(i).Init()
            ps.Cs(i).Rst.Init()
            ' Thicknesses become 9, 10 and 11, and RowNo puts case i in grid row i, which is why
            ' row 1 shows "10.0".
            ps.Cs(i).ID = i + 1 : ps.Cs(i).Kei = 800 : ps.Cs(i).Atsu(0) = 9 + i : ps.Cs(i).Grid.RowNo = i
            For p As Integer = 0 To 2
                ps.Cs(i).Rst.Ptn(p).Init()
                ps.Cs(i).Rst.Kt_Gyo(p).Init()
            Next
        Next
        ' Only pattern 2 of case 0 gets a ratio, yet row 0 shows 0.500, so the shown value is not
        ' read from pattern 0 alone.
        ps.Cs(0).Rst.Ptn(2).Oryk(0) = 0.5
        ' One pile-head switch set with Jiku(0) 0.25 is what the pile-head column must show as
        ' 0.250.
        ps.Cs(0).Rst.Kt_Gyo(0).ksw(0, 1) = 1 : ps.Cs(0).Rst.Kt_Gyo(0).Jiku(0) = 0.25
        ps.Cs(1).Rst.CalFlg = 1 : ps.Cs(1).Rst.ErrMsg = "部材の区間長に0.0以下の箇所があります"
        ps.Cs(2).Rst.NgFlg = 1 : ps.Cs(2).Rst.Ptn(0).Oryk(0) = 1.25
        Eltenia.Prst = ps
        Try
            frmRslt_Para.Save_Prst_Rslt()
            ' Cs is cleared after saving so the grid can only get its values from the file.
            Eltenia.Prst.Cs = Nothing
            PRSTRSLTFLG = 1
            Using f As New frmRslt_Para
                f.Show()
                Dim g = f.GridofPrstRslt(0)
                ' Columns are found by header suffix, so headers with prefixes or units still
                ' match; First throws if no header ends with h.
                Dim Cell = Function(r As Integer, h As String) CStr(g.Rows(r).Cells(g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText.EndsWith(h)).Index).Value)
                Assert.Equal({"0.500", "0.250", "OK"}, {Cell(0, "応力度"), Cell(0, "杭頭部"), Cell(0, "判定")})
                Assert.Equal({"エラー", "部材の区間長に0.0以下の箇所があります"}, {Cell(1, "判定"), Cell(1, "備考")})
                Assert.Equal({"10.0", "1.250", "NG"}, {Cell(1, "肉厚(mm)"), Cell(2, "応力度"), Cell(2, "判定")})
                f.Chk_DspRslt.Checked = True
                ' With only OK results shown, row 0 stays visible while the error row 1 and the NG
                ' row 2 are hidden.
                Assert.Equal({True, False, False}, g.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Visible).ToArray())
            End Using
        Finally
            ' The result file is deleted even when an assertion fails, so it cannot leak into the
            ' next test.
            File.Delete(RsltFile)
        End Try
    End Sub

    ''' <summary>
    ''' 結果画面で選んだケースの入力を読み込む：確認（frmMsgChkPrstCase）で「はい」なら基本データにそのケースの
    ''' 杭径・肉厚が当てはまり、ELTENIA_WIN_CASEPRST.CAL が残り、結果ファイルに読んだケース番号が入る。
    ''' </summary>
    <Fact>
    Public Sub ReadCase_LoadsItsPileSize()
        StartMain() : FileNew()
        ' The new design is first saved under the base file name, and the Finally block calls
        ' Del_Prst_File afterwards.
        SaveFileAs("ELTENIA_WIN_BASEPRST.CAL", 1)
        Dim ps As Prst_data = Eltenia.Prst
        ' Two diameters give two result tabs; zero check patterns and zero pile-head groups keep
        ' the rows minimal.
        ps.CalNum = 2 : ps.CalDoNum = 2 : ps.KuiNum = 1 : ps.Kka_Ptn = 0 : ps.Kt_Ptn = 0 : ps.KeiNum = 2 : ps.Slct_Kei = {800.0, 900.0}
        ReDim ps.Cs(1)
        For i As Integer = 0 To 1
            ps.Cs(i).Init()
            ps.Cs(i).Rst.Init()
            ' Case 1 is 800/12 and case 2 is 900/14, so reading case 2 must change the basic data
            ' away from the template.
            ps.Cs(i).ID = i + 1 : ps.Cs(i).Kei = 800 + 100 * i : ps.Cs(i).Atsu(0) = 12 + 2 * i : ps.Cs(i).Grid.ID = i
        Next
        Eltenia.Prst = ps
        Try
            frmRslt_Para.Save_Prst_Rslt()
            PRSTRSLTFLG = 1
            ' The watcher answers the confirmation by pressing the button containing "はい", and
            ' both objects are disposed when the block ends.
            Using w As New DialogWatcher("はい"), f As New frmRslt_Para
                f.Show()
                f.PrstTabCon.SelectedIndex = 1
                ' Tab 1 holds the φ900 diameter, and its first cell selects the case with ID 2.
                f.GridofPrstRslt(1).CurrentCell = f.GridofPrstRslt(1)(0, 0)
                f.Btn_ReadCase.PerformClick()
            End Using
            Assert.Equal({900.0, 14.0}, {Eltenia.kus.sg(0), Eltenia.kus.ta(0)})
            Assert.True(File.Exists(Path.Combine(OutDir, "ELTENIA_WIN_CASEPRST.CAL")))
            ' The result file is reopened because ReadCaseNo is only checked as stored in the
            ' file, not in memory.
            Open_Prst_Rslt(RsltFile, Eltenia.Prst)
            Assert.Equal(2, Eltenia.Prst.ReadCaseNo)
        Finally
            Global.VELNONIA.My.MyProject.Forms.frmTabPara.Del_Prst_File()
        End Try
    End Sub

    ''' <summary>
    ''' 計算ケースのチェック：総当たり画面で杭径 2 つ・それぞれ肉厚 2 つ・材質 1 つを選ぶと、確認画面は杭径ごとの
    ''' タブに 2 ケースずつ、合計 4 ケース。何も選ばないと入力エラーが ・杭径 を挙げる。
    ''' </summary>
    <Fact>
    Public Sub CheckCases_OneTabPerDiameter()
        Dim m = StartMain() : FileNew()
        Dim p = Global.VELNONIA.My.MyProject.Forms.frmTabPara, dlg = Global.VELNONIA.My.MyProject.Forms.frmChkParaCase
        ' Leave calls the protected OnMouseLeave through reflection, as if the mouse moved off a
        ' list, so the screen picks up the new check state.
        Dim Leave = Sub(c As Control) GetType(Control).GetMethod("OnMouseLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Dim Tabs As New List(Of String), Ids As New List(Of String()), Total As String = ""
        ' The dialog's contents are captured on Shown because the watcher's 50 ms timer closes the
        ' modal dialog soon afterwards.
        Dim OnShown As EventHandler = Sub(s, e)
                                          Total = dlg.Lbl_TotalCase.Text
                                          For Each tp As TabPage In dlg.Controls.OfType(Of TabControl).First().TabPages
                                              Tabs.Add(tp.Text)
                                              Dim g = tp.Controls.OfType(Of DataGridView).First()
                                              ' The new-row placeholder is skipped, so each tab
                                              ' yields only its case numbers from column 0.
                                              Ids.Add(g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
                                          Next
                                      End Sub
        AddHandler dlg.Shown, OnShown
        Try
            Using w As New DialogWatcher()
                m.MenuItem_Input011.PerformClick()
                p.ChkList_Kei.SetItemChecked(0, True) : p.ChkList_Kei.SetItemChecked(1, True) : Leave(p.ChkList_Kei)
                For k As Integer = 0 To 1
                    ' Thicknesses are checked separately for each diameter chosen in the combo
                    ' box, giving two thicknesses per diameter.
                    p.Cmb_Kei.SelectedIndex = k
                    p.ChkList_Atsu_Kui0.SetItemChecked(1, True) : p.ChkList_Atsu_Kui0.SetItemChecked(2, True) : Leave(p.ChkList_Atsu_Kui0)
                Next
                p.ChkList_Zai_Kokn0.SetItemChecked(0, True) : Leave(p.ChkList_Zai_Kokn0)
                p.Btn_Chk_Para.PerformClick()
                Assert.Equal({"φ400.0", "φ500.0"}, Tabs)
                ' Two diameters times two thicknesses times one material gives four cases,
                ' numbered 1 to 4 across both tabs.
                Assert.Equal({New String() {"1", "2"}, New String() {"3", "4"}}, Ids)
                Assert.Equal("合計 4ケース", Total)
                p.ChkList_Kei.SetItemChecked(0, False) : p.ChkList_Kei.SetItemChecked(1, False) : Leave(p.ChkList_Kei)
                p.Btn_Chk_Para.PerformClick()
                ' With no diameter checked, the last dialog text (its title plus labels and text
                ' boxes) must name the missing item.
                Assert.Contains("・杭径", w.Seen.Last())
            End Using
        Finally
            ' The handler is removed because dlg is the shared default instance that other tests
            ' may show again.
            RemoveHandler dlg.Shown, OnShown
            m.MenuItem_Input000.PerformClick()                  ' 基本条件の画面に戻す（起動時と同じ）
        End Try
    End Sub
End Class
