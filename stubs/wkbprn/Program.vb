' Stand-in for wkbprn.exe, the maker's report writer, which is not available here. Started by
' 帳票印刷 (frmMain.MenuItem_Print_Click) in the working folder after wkbchk.exe: it writes the report
' data ELTENIA_WIN.pdt (Shift-JIS text, shown by VIEWAEC2007.EXE) from the design the program has just
' saved (ELTENIA_WIN.CAL, the .ws4 layout) and the calculation's results (CW_KEKKA.DAT, TIMEDATE):
' what wkbchk.exe found wrong (PRNCHK.DAT), the design's main inputs, then each load case's per-pile
' results with their checks.
Module Program
    ReadOnly SJIS As Text.Encoding = Text.Encoding.GetEncoding("Shift-JIS")

    ' 設計条件として載せる値の行（行末のラベルの先頭）。
    ReadOnly Labels() As String = {"上部工天端", "上部工下端", "ｶｰﾃﾝ版下端", "マウンド天端", "地盤高",
        "H.H.W.L", "H.W.L", "L.W.L", "任意潮位", "検討SW", "波高", "有義波高", "設計波高", "周期Ｔ",
        "杭縦断方向間隔", "杭間隔", "杭　長", "埋込長", "杭　径", "杭厚さ１"}

    Function Main() As Integer
        Dim r As New List(Of String)
        r.Add("鋼管式防波堤　計算書")
        If File.Exists("TIMEDATE") Then r.Add("計算日時　" & String.Join(" ", File.ReadAllLines("TIMEDATE", SJIS)))
        If File.Exists("PRNCHK.DAT") Then
            For Each ng As String In File.ReadAllLines("PRNCHK.DAT", SJIS)
                r.Add("※ " & ng)
            Next
        End If
        r.Add("")
        Design(File.ReadAllLines("ELTENIA_WIN.CAL", SJIS), r)
        r.Add("")
        r.Add("■ 計算結果")
        If File.Exists("CW_KEKKA.DAT") Then
            Results(File.ReadAllLines("CW_KEKKA.DAT", SJIS), r)
        Else
            r.Add("  計算結果がありません")
        End If
        File.WriteAllLines("ELTENIA_WIN.pdt", r, SJIS)
        Return 0
    End Function

    ''' <summary>業務名称、杭本数、設計水平震度と、Labels に挙げた値の行（杭ごとの値は杭番号の見出しの下）。</summary>
    Sub Design(cal() As String, r As List(Of String))
        Dim pile As Integer = 0
        r.Add("■ 設計条件")
        For i As Integer = 0 To cal.Length - 1
            Dim ln As String = cal(i)
            If ln = "$業務名称" Then r.Add("  業務名称　" & cal(i + 1).Trim())
            If ln = "$設計震度" Then r.Add("  設計水平震度 kh　" & Squeeze(cal(i + 1)).Split(" "c).Last())
            Dim p As Integer = ln.IndexOf("$"c)
            If p <= 0 OrElse ln.Substring(0, p).Trim() = "" Then Continue For
            Dim lb As String = ln.Substring(p + 1).Trim()
            If lb.StartsWith("杭本数") Then r.Add("  杭本数　" & Squeeze(ln.Substring(0, 8)))
            If Not Labels.Any(Function(x) lb.StartsWith(x)) Then Continue For
            If lb.StartsWith("杭間隔") Then
                pile += 1
                r.Add("  杭 " & pile)
            End If
            lb = Squeeze(lb)
            If lb.Contains(" 1:") Then lb = lb.Substring(0, lb.IndexOf(" 1:"))
            r.Add("    " & lb & Space(Math.Max(1, 36 - SJIS.GetByteCount(lb))) & Squeeze(ln.Substring(0, p)))
        Next
    End Sub

    ''' <summary>CW_KEKKA.DAT の荷重ケースごとの杭の結果（応力度、杭頭変位、支持力）と判定。</summary>
    Sub Results(k() As String, r As List(Of String))
        Dim hd() As String = k(0).Split(" "c)
        Dim nPtn As Integer = CInt(Val(hd(0))), nKui As Integer = CInt(Val(hd(1))), nBaikai As Integer = CInt(Val(hd(6)))
        Dim n As Integer = 1
        For c As Integer = 1 To nPtn
            Dim name As String = k(n + 1).Trim()
            Dim w() As String = k(n + 2).Split(" "c)
            Dim quake As Boolean = Val(w(1)) = 1, outer As Boolean = Val(w(2)) = 1
            n += 3
            r.Add("")
            r.Add(String.Format("ケース {0}　{1}（潮位 {2}）　{3}", c, name, w(0),
                  If(quake, "地震時・" & If(outer, "港外側", "港内側"), "波圧作用時・" & If(outer, "峰", "谷"))))
            r.Add("   杭   応力度 σ / σa (N/mm2)      杭頭変位 δ / δa (mm)     支持力 R / Ra (kN)")
            Dim st(nKui - 1)() As String
            For j As Integer = 0 To nKui - 1
                st(j) = k(n).Split(" "c)
                n += 1
            Next
            If nBaikai <> 0 Then
                For j As Integer = 0 To nKui - 1
                    n += If(Val(k(n)) = 2, 3, 1)
                Next
            End If
            Dim khi As Double = Val(k(n))
            n += 1
            For j As Integer = 0 To nKui - 1
                Dim s() As String = st(j)
                Dim tens As Boolean = Val(s(0)) = 1
                Dim sg As Double = Val(s(If(tens, 3, 1))), sa As Double = Val(s(If(tens, 4, 2)))
                Dim heni As Double = Val(k(n + j))
                Dim b() As String = k(n + nKui + j).Split(" "c)
                Dim ra As Double = Val(b(1)), rn As Double = Val(b(2))
                r.Add(String.Format("  {0,3}  {1,9:0.0} / {2,7:0.0} {3}{4,10:0.000} / {5,7} {6}{7,10:0.0} / {8,8:0.0} {9}（{10}）",
                      j + 1, sg, sa, Hantei(sg <= sa), heni, If(khi = 0, "－", Format(khi, "0.000")), Hantei(khi = 0 OrElse heni <= khi),
                      rn, ra, Hantei(rn <= ra), If(Val(b(0)) = 1, "引抜き", "押込み")) & If(tens, "　引張", ""))
            Next
            n += 2 * nKui
        Next
    End Sub

    Function Hantei(ok As Boolean) As String
        Return If(ok, " OK ", " NG ")
    End Function

    Function Squeeze(s As String) As String
        Return String.Join(" ", s.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function
End Module
