' 設計震度の算定（frmShindo）：出力波形読込 → PirERES.exe → spc.dat、固有周期の算定、OK。
Public Class ShindoTests

    ''' <summary>新規の設計の計算条件の画面から（frmTabCal と同じ既定の画面を）開き、周期 0.5 秒・100 Gal の正弦波（照査用の形式）を読み込む。</summary>
    Private Shared Function WithSineSpectrum() As frmShindo
        StartMain().MenuItem_New.PerformClick()
        Eltenia.kus.tl(0) = 0   ' 継手なし
        ' Fills the calculation-condition grid that the OK test reads back afterwards.
        Global.VELNONIA.My.MyProject.Forms.frmTabCal.SetTabData_Cal()
        ' 波形だけのフォルダから開く（画像のあるフォルダでは、Mono のファイル画面が縮小画像を作る途中で Open を押すと止まる）。
        Dim fpath = Include.ELTENIA_FPATH
        ' The folder holds only the wave file; the previous path saved above is restored before
        ' returning.
        Include.ELTENIA_FPATH = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "eltenia_wave")).FullName
        Dim wav = Path.Combine(Include.ELTENIA_FPATH, "sine_T0.5.txt")
        ' Writes a header and 3001 samples at 0.01 s (30 s); with a 0.5 s period each cycle spans
        ' 50 samples, e.g. i=25 gives sin(π)=0.
        File.WriteAllLines(wav, {"sine T=0.5s"}.Concat(Enumerable.Range(0, 3001).Select(Function(i) Format(100 * Math.Sin(2 * Math.PI * i * 0.01 / 0.5), "0.000"))))
        Dim f = Global.VELNONIA.My.MyProject.Forms.frmShindo
        f.Show()
        f.Txt_gm00.Text = "0.05"   ' 減衰定数
        f.Txt_gm01.Text = "0.01"   ' 時間間隔
        ' ファイルを開く画面にファイル名を入れて「Open」を押す（ほかの画面は閉じる）。
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                   Dim cb = d.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Text = "")
                                   If cb Is Nothing Then
                                       d.Close()
                                       Continue For
                                   End If
                                   cb.Text = wav
                                   d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                               Next
                           End Sub
        t.Start()
        f.Btn_gm00.PerformClick()
        t.Dispose()
        Include.ELTENIA_FPATH = fpath
        Return f
    End Function

    <Fact>
    Public Sub ReadWave_SpectrumFromSpcDatPeaksAtWavePeriod()
        Dim f = WithSineSpectrum()
        Try
            Dim g = Dsp_SGraph.gzh
            Assert.InRange(g.np, 100, 1025)
            ' k is the index of the largest spectral value.
            Dim k = Enumerable.Range(0, g.np).OrderByDescending(Function(i) g.Gal(i)).First()
            Assert.InRange(g.Tim(k), 0.47, 0.53)
            ' Worked: a damping constant of 0.05 gives 100 / (2 × 0.05) = 1000 Gal, so the range
            ' allows ±10 %.
            Assert.InRange(g.Gal(k), 900, 1100)       ' 共振：約 100 / (2h)
            Assert.True(f.Btn_gm02.Enabled)           ' 固有周期の算定へ進める
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NaturalPeriodThenOK_SetsSeismicCoefficientOfSpectrumAtThatPeriod()
        Dim f = WithSineSpectrum()
        Using w As New DialogWatcher()
            ' Any message raised by the natural-period calculation is closed by the watcher.
            f.Btn_gm02.PerformClick()
        End Using
        Assert.True(f.Cmb_gm.Items.Count > 0)
        Dim T = Include.cBlg.mdTs(f.Cmb_gm.SelectedIndex)
        Dim g = Dsp_SGraph.gzh
        ' Finds the spectrum interval bracketing T; this assumes Tim is ascending, and First
        ' throws if T lies outside the spectrum.
        Dim i = Enumerable.Range(0, g.np - 1).First(Function(j) g.Tim(j) <= T AndAlso T <= g.Tim(j + 1))
        ' Linear interpolation, e.g. Tim 0.4→0.5 with Gal 800→1000 and T=0.45 gives 900.
        Dim sa = g.Gal(i) + (g.Gal(i + 1) - g.Gal(i)) * (T - g.Tim(i)) / (g.Tim(i + 1) - g.Tim(i))
        f.Bt_OK.PerformClick()
        ' The coefficient must be within 2 % of sa/980, e.g. sa 900 gives about 0.918.
        Assert.InRange(Eltenia.snd.khData, sa / 980 * 0.98, sa / 980 * 1.02)
        ' The grid shows the coefficient formatted with "##0.000" in row 0, column 4.
        Assert.Equal(Format(Eltenia.snd.khData, "##0.000"), Global.VELNONIA.My.MyProject.Forms.frmTabCal.GridofCalJoken.Rows(0).Cells(4).Value)
    End Sub
End Class
