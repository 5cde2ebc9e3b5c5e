''' <summary>模式図 → 3D表示：ELTENIA_SI4.js（index.html が読む three.js の場面）。</summary>
Public Class View3DTests

    ''' <summary>
    ''' 杭 2 本の設計（Kei_sw 0 = 鋼管杭、1 = H 形鋼杭とカーテン版）を置き、3D表示ボタンと同じく
    ''' Dsp_Web_MSK を呼び、書かれた ELTENIA_SI4.js の行を返す。
    ''' </summary>
    Private Function Write3D(ByVal Kei_sw As Integer) As String()
        ' Starting inside a watcher closes startup dialogs; Init then resets the design so only
        ' the fields set below hold values.
        Using w As New DialogWatcher()
            StartMain()
        End Using
        Eltenia.Init()
        With Eltenia
            .kjk.k_n = 2
            .kjk.Kei_sw = Kei_sw
            .kjk.lv(1) = 2.0
            .kus.knk = 2.0
            .jbk.np = 4
            .jbk.xx = {0, 0, 10, 10}
            .jbk.yy = {0, 3, 3, 0}
            .kus.tp = {1, 1, 1, 1, 1}
            .kus.tp2 = {1, 2, 1, 1, 1}
            .kus.sg = {800, 1000, 0, 0, 0}
            .kus.ta = {12, 14, 0, 0, 0}
            .kus.tb = {12, 10, 0, 0, 0}
            .kus.sb = {30, 25, 0, 0, 0}
            .kus.sc = {1.5, 1.5, 0, 0, 0}
            .kus.tl = {0, 10, 0, 0, 0}
            .kus.sd = {0, 10, 0, 0, 0}
            .kus.sa = {3, 5, 0, 0, 0}
            .kus.H = {400, 400, 0, 0, 0}
            .kus.B = {300, 300, 0, 0, 0}
            .kus.t1 = {10, 10, 0, 0, 0}
            .kus.t2 = {16, 16, 0, 0, 0}
            ' bsw is 1 when Kei_sw is 0 and 0 when Kei_sw is 1.
            .kjk.bsw = 1 - Kei_sw
            .kjk.lv(2) = -5.0
            .cwl.tp = 3
            .cwl.sp = {1.3, 0, 2.0, 0, 0, 0, 0}
            .cwl.kGx = 0.65
        End With
        Dim js As String = Path.Combine(OutDir, "ELTENIA_SI4.js")
        ' The old script is deleted first so the lines read back can only come from this call.
        File.Delete(js)
        ' ブラウザは開かない（文書を開くプログラムを何もしないものにする）
        WinApi.Opener = "true"
        Try
            Msk_java.Dsp_Web_MSK()
        Finally
            ' The opener is restored in Finally so later code opens documents normally.
            WinApi.Opener = "xdg-open"
        End Try
        ' The script is written in Shift-JIS and must be decoded that way.
        Return File.ReadAllLines(js, Text.Encoding.GetEncoding("Shift-JIS"))
    End Function

    <Fact>
    Public Sub TwoPiles_ScriptCreatesEachPileWithItsDiameterAndLengths()
        ' Worked: the first pile's 800 and 12 give 80.000 and 1.200, and the second pile's 1000,
        ' 14 and 10 give 100.000, 1.400 and 1.000.
        Dim piles = Write3D(0).Where(Function(s) s.StartsWith("var Cylinder=")).ToArray()
        ' 外径と肉厚は mm/10、基点から上・下の長さ、下杭長、傾斜、種類、位置は m×100（cm）
        Assert.Equal({
            "var Cylinder=set_create_pile(80.000,1.200,1.200,150.000,2850.000,0.000,0.000,0,0,300.000,200.000,100.000,1);",
            "var Cylinder=set_create_pile(100.000,1.400,1.000,150.000,2350.000,1500.000,10.000,0,1,800.000,200.000,100.000,1);"
        }, piles)
    End Sub

    <Fact>
    Public Sub HPilesAndCurtainWall_ScriptCreatesThemWhereTheDesignHasThem()
        Dim lines = Write3D(1)
        ' 版の形と寸法、前面から杭軸までと前列杭の位置
        Assert.Contains("var aa = set_create_CurtainWall(200.000,0.000,200.000,700.000,3,130.000,0.000,200.000,0.000,0.000,0.000,0.000,65.000,300.000);", lines)
        ' The H-pile sizes follow the same mm/10 rule: 400 and 300 give 40.000 and 30.000, and 10
        ' and 16 give 1.000 and 1.600.
        Dim i As Integer = Array.IndexOf(lines, "var Cylinder=set_create_Hpile(40.000,30.000,1.000,1.600,150.000,2850.000,0.000,0,300.000,200.000,100.000,1);")
        Assert.True(i >= 0)
        ' Each created pile must be added to the scene on the very next line.
        Assert.Equal("scene.add(Cylinder);", lines(i + 1))
        ' Exactly one H-pile line for each of the two piles.
        Assert.Equal(2, lines.Count(Function(s) s.StartsWith("var Cylinder=set_create_Hpile(")))
    End Sub
End Class
