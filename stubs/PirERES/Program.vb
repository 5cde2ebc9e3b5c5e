' Stand-in for PirERES.exe, the maker's response-spectrum program, which is not available here.
' frmShindo writes wave.dat in the working folder and starts this program; it computes the absolute
' acceleration response spectrum of a damped single-degree-of-freedom oscillator (Nigam-Jennings
' method, exact for a wave linear between samples) and writes spc.dat, which frmShindo draws.
'   wave.dat: line 1 = time step (s), damping constant h, scale to Gal (1 照査用, 100 FLIP m/s2),
'             11 columns each; then one acceleration a line (the last number on the line).
'   spc.dat:  line 1 = point count (columns 1-11); then period (s) 1-11, acceleration (Gal) 12-22.
Module Program
    Const T_MIN As Double = 0.01   ' 周期の範囲 (s)、対数等間隔
    Const T_MAX As Double = 10.0
    Const N_PER_DECADE As Integer = 100

    Function Main() As Integer
        Dim lines() As String = File.ReadAllLines("wave.dat")
        Dim dt As Double = Val(Mid(lines(0), 1, 11))
        Dim h As Double = Val(Mid(lines(0), 12, 11))
        Dim scl As Double = Val(Mid(lines(0), 23, 11))
        Dim ag As New List(Of Double)
        For i As Integer = 1 To lines.Length - 1
            Dim tk() As String = lines(i).Split(New Char() {" "c, ","c, vbTab}, StringSplitOptions.RemoveEmptyEntries)
            If tk.Length > 0 Then ag.Add(Val(tk(tk.Length - 1)) * scl)
        Next

        Dim n As Integer = CInt(Math.Log10(T_MAX / T_MIN) * N_PER_DECADE)
        Using sw As New StreamWriter("spc.dat", False)
            sw.WriteLine(CStr(n + 1).PadLeft(11))
            For k As Integer = 0 To n
                Dim T As Double = T_MIN * 10 ^ (k / N_PER_DECADE)
                sw.WriteLine(Format(T, "0.0000").PadLeft(11) & Format(Sa(ag, dt, h, T), "0.000").PadLeft(11))
            Next
        End Using
        Return 0
    End Function

    ''' <summary>最大応答絶対加速度 |2hω v + ω² x|（x'' + 2hω x' + ω² x = -ag）。</summary>
    Function Sa(ag As List(Of Double), dt As Double, h As Double, T As Double) As Double
        Dim w As Double = 2 * Math.PI / T
        Dim r As Double = Math.Sqrt(1 - h * h)
        Dim wd As Double = w * r
        Dim e As Double = Math.Exp(-h * w * dt)
        Dim s As Double = Math.Sin(wd * dt), c As Double = Math.Cos(wd * dt)
        Dim a11 As Double = e * (h / r * s + c)
        Dim a12 As Double = e * s / wd
        Dim a21 As Double = -w / r * e * s
        Dim a22 As Double = e * (c - h / r * s)
        Dim f1 As Double = (2 * h * h - 1) / (w * w * dt)
        Dim f2 As Double = 2 * h / (w * w * w * dt)
        Dim b11 As Double = e * ((f1 + h / w) * s / wd + (f2 + 1 / (w * w)) * c) - f2
        Dim b12 As Double = -e * (f1 * s / wd + f2 * c) - 1 / (w * w) + f2
        Dim b21 As Double = e * ((f1 + h / w) * (c - h / r * s) - (f2 + 1 / (w * w)) * (wd * s + h * w * c)) + 1 / (w * w * dt)
        Dim b22 As Double = -e * (f1 * (c - h / r * s) - f2 * (wd * s + h * w * c)) - 1 / (w * w * dt)
        Dim x As Double = 0, v As Double = 0, mx As Double = 0
        For i As Integer = 0 To ag.Count - 2
            Dim x1 As Double = a11 * x + a12 * v + b11 * ag(i) + b12 * ag(i + 1)
            v = a21 * x + a22 * v + b21 * ag(i) + b22 * ag(i + 1)
            x = x1
            mx = Math.Max(mx, Math.Abs(2 * h * w * v + w * w * x))
        Next
        Return mx
    End Function
End Module
