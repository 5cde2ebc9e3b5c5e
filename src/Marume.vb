''' <summary>
''' Rounds a Double to kt decimal places by scaling it by 10^kt, working on the absolute value and
''' restoring the sign at the end. rnd455 rounds halves up, or to even when Keta is 1. MrmDW
''' truncates instead.
''' </summary>
Module Marume
    ''' <summary>
    ''' 四捨五入
    ''' </summary>
    ''' <param name="Value">値</param>
    ''' <param name="kt">小数点位置</param>
    ''' <param name="Keta">丸め方 0:四捨五入 1:ちょうど半分は偶数へ丸める</param>
    Function rnd455(ByVal Value As Double, ByVal kt As Double, ByVal Keta As Integer) As Double

        Dim yy As Integer
        yy = 0
        ' Zero returns here, which also keeps Log10 from ever receiving 0.
        If Value = 0 Then
            rnd455 = Value
            Exit Function
        End If

        If Value < 0 Then
            yy = 1
            Value = -Value
        End If


        Dim wk As Double
        ' For example, with kt=2, wk is 100, so 1.235 is scaled to 123.5.
        wk = 10 ^ kt

        Value = Value * wk
        If Keta = 1 Then
            Dim wk2 = Value - Fix(Value)
            ' A fraction within 0.0001 of one half counts as a tie: 2.5 becomes 2 and 3.5 becomes
            ' 4.
            If wk2 > 0.4999 And wk2 < 0.5001 Then
                If Fix(Value) Mod 2 = 0 Then
                    Value = Fix(Value)
                Else
                    Value = Fix(Value) + 1
                End If
            Else
                ' The small bump scales with the magnitude (1e-12 for 123.5) so that binary
                ' shortfalls still round up.
                Value = Value + 0.5 + 1 / (10 ^ (14 - Int(Log10(Value))))
                Value = Fix(Value)
            End If
        Else
            Value = Value + 0.5 + 1 / (10 ^ (14 - Int(Log10(Value))))

            Value = Fix(Value)
        End If

        Value = Value / wk
        If yy = 1 Then
            Value = -Value
        End If
        rnd455 = Value
    End Function

    '常用対数の解
    Public Function Log10(ByVal x As Double)
        Log10 = Math.Log(x) / Math.Log(10)
    End Function

    '梱包重量四捨五入定義
    Function MrmDW(ByVal Value As Double, ByVal kt As Double) As Double

        Dim yy As Integer
        yy = 0
        If Value = 0 Then
            MrmDW = Value
            Exit Function
        End If

        If Value < 0 Then
            yy = 1
            Value = -Value
        End If


        Dim wk As Double
        wk = 10 ^ kt

        Value = Value * wk

        ' Fix drops the fraction, so 1.239 with kt=2 becomes 123.9, then 123, then 1.23.
        Value = Fix(Value)

        Value = Value / wk
        If yy = 1 Then
            Value = -Value
        End If
        MrmDW = Value
    End Function
End Module
