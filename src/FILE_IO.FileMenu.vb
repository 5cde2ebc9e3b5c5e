' Validates the project's design input before calculation and carries out the File menu's new,
' open, save and save-as commands on the module-level Eltenia and CWs state. The two check
' functions stop at the first rule that fails, fill the shared ErrIndex, ErType, ErNumber,
' ErMsgMoji and ErMsgTitl globals with a message and title, and return a nonzero code; they return
' 0 when every rule passes. FileNew and File_Open call SaveCheck first unless SP_MODE is -1, then
' reset Eltenia, CWs, Cmb_n and SelPtnB before loading, so no data from the previous project
' survives. Saving goes through File_Save, which hands a never-saved document to File_SaveAs;
' File_SaveAs gets a name from GetFileName and asks about overwriting itself. Option Compare Text
' makes every string comparison here case-insensitive, so extension tests match "WS4" as well as
' "ws4".
Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module FILE_IO

    ''' <summary>
    ''' Returns 1 with the error globals filled only when kjk.ssw is 2 and snd.sw_snd is nonzero and
    ''' either blg.Cal_Sp or blg.Cal_Fp is still 0. Cal_Sp is tested first, so when both are 0 only
    ''' its message is reported. In every other case it returns 0 and leaves the error globals
    ''' untouched.
    ''' </summary>
    Function ChkSpc_Data()
        '震度算定方法チェック
        If Eltenia.kjk.ssw = 2 Then
            If Eltenia.snd.sw_snd <> 0 Then
                If Eltenia.blg.Cal_Sp = 0 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "加速度応答スペクトルが計算されておりません"
                    ErMsgTitl = "入力エラー"
                    ChkSpc_Data = 1
                    Exit Function
                End If
                If Eltenia.blg.Cal_Fp = 0 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "構造物の固有周期が計算されておりません"
                    ErMsgTitl = "入力エラー"
                    ChkSpc_Data = 1
                    Exit Function
                End If
            End If
        End If

        ChkSpc_Data = 0

    End Function

    ''' <summary>
    ''' Checks the data in a fixed order and stops at the first failure. The early structural and
    ''' section checks return 2; the later combination, load, position, pile and soil checks return
    ''' 1; 0 means everything passed. Because the function exits at once, only one message is ever
    ''' reported, and fixing it can expose the next failing rule on the following call.
    ''' </summary>
    Function ChkYit_Data()

        Dim sng As Integer

        Dim i As Integer, k As Integer, j As Integer
        Dim Sosei(2) As Integer

        Dim y As Double
        Dim n As Integer

        '鋼矢板チェック
        If Eltenia.kjk.bsw <> 1 Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "鋼矢板を使用する場合、構造物は「自立鋼管式防波堤」を選択して下さい"
            ErMsgTitl = "入力エラー"
            ChkYit_Data = 2
            Exit Function
        End If
        If Eltenia.kjk.k_n <> 1 Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "鋼矢板を使用する場合、鋼管本数は「1本」を選択して下さい"
            ErMsgTitl = "入力エラー"
            ChkYit_Data = 2
            Exit Function
        End If
        If Eltenia.snd.sw_snd <> 0 Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "鋼矢板を使用する場合、設計震度は「直接入力」により設定して下さい"
            ErMsgTitl = "入力エラー"
            ChkYit_Data = 2
            Exit Function
        End If
        ' The three section values I, Z and A must each be strictly positive; a value of 0 counts
        ' as missing input.
        If Eltenia.YIT.I <= 0# Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "鋼矢板の断面二次モーメントに適切な値を入力してください"
            ErMsgTitl = "入力エラー"
            ChkYit_Data = 2
            Exit Function
        End If
        If Eltenia.YIT.Z <= 0# Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "鋼矢板の断面係数に適切な値を入力してください"
            ErMsgTitl = "入力エラー"
            ChkYit_Data = 2
            Exit Function
        End If
        If Eltenia.YIT.A <= 0# Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "鋼矢板の断面積に適切な値を入力してください"
            ErMsgTitl = "入力エラー"
            ChkYit_Data = 2
            Exit Function
        End If
        ' Which strength value is required depends on kjk.ssw: koufk when ssw is 2, kyoyou
        ' otherwise. The other value is not checked.
        If Eltenia.kjk.ssw = 2 Then
            If Eltenia.YIT.koufk <= 0# Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "鋼矢板の降伏応力度に適切な値を入力してください"
                ErMsgTitl = "入力エラー"
                ChkYit_Data = 2
                Exit Function
            End If
        Else
            If Eltenia.YIT.kyoyou <= 0# Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "鋼矢板の許容応力度に適切な値を入力してください"
                ErMsgTitl = "入力エラー"
                ChkYit_Data = 2
                Exit Function
            End If
        End If

        '低減率の標高
        For i = 0 To Eltenia.kjk.k_n - 1
            ' The first YIT.Lv level must match kjk.lv(1) to within 0.0001, and np must be
            ' nonzero. For example, Lv(0) = -2.5 with lv(1) = -2.50005 differs by 0.00005 and
            ' passes. VB's And evaluates both sides, so the test is the same whatever order they
            ' are in.
            If Not (Math.Abs(Eltenia.YIT.Lv(0) - Eltenia.kjk.lv(1)) < 0.0001 And Eltenia.YIT.np <> 0) Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "鋼矢板の鋼材諸元低減率の開始位置が上部工下面高と一致しません"
                ErMsgTitl = "入力エラー"
                ChkYit_Data = 2
                Exit Function
            End If

            ' YIT.Lv must strictly decrease from entry to entry. {-2.5, -5, -10} passes, while two
            ' equal neighbouring levels fail just as an increase does.
            For n = 1 To Eltenia.YIT.np - 1
                If Eltenia.YIT.Lv(n - 1) <= Eltenia.YIT.Lv(n) Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "鋼矢板の鋼材諸元低減率の標高が正しく入力されておりません"
                    ErMsgTitl = "入力エラー"
                    ChkYit_Data = 2
                    Exit Function
                End If
            Next
            For n = 0 To Eltenia.YIT.np - 1
                If Eltenia.YIT.ita(n) = 0 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "鋼矢板の鋼材諸元低減率は0％以上を入力してください"
                    ErMsgTitl = "入力エラー"
                    ChkYit_Data = 2
                    Exit Function
                End If
            Next n

        Next i


        '固有周期算定式
        '基本条件へ移行
        If Eltenia.kjk.jkt = 3 Or Eltenia.kjk.jkt = 4 Then
            ' cs_sw is indexed by jkt - 3, so jkt 3 reads entry 0 and jkt 4 reads entry 1. Each
            ' input mode flags Sosei(2) when the value it depends on is not positive.
            If Eltenia.Dos.cs_sw(Eltenia.kjk.jkt - 3) = 0 Then  '直接入力
                If Eltenia.Dos.Kcs <= 0 Then
                    Sosei(2) = 1
                End If
            ElseIf Eltenia.Dos.cs_sw(Eltenia.kjk.jkt - 3) = 1 Then  'N値から
                If Eltenia.kjk.jkt = 3 Then
                    If Eltenia.Dos.N_a <= 0 Then
                        Sosei(2) = 1
                    End If
                Else
                    If Eltenia.Dos.N_z <= 0 Then
                        Sosei(2) = 1
                    End If
                End If
            ElseIf Eltenia.Dos.cs_sw(Eltenia.kjk.jkt - 3) = 2 Then  '弾性波速度から
                If Eltenia.kjk.jkt = 3 Then
                    If Eltenia.Dos.Nas <= 0 Then
                        Sosei(2) = 1
                    End If
                Else
                    If Eltenia.Dos.Nzs <= 0 Then
                        Sosei(2) = 1
                    End If
                End If
            End If
        End If

        ' The flags are summed and the Integer sum is used directly as a condition, which Option
        ' Strict Off allows; any nonzero total fails. The message then appends one screen name per
        ' flagged index.
        sng = 0
        For i = 0 To 2
            sng = sng + Sosei(i)
        Next i
        If sng Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgTitl = "入力エラー"
            ErMsgMoji = "設定が正しくありませんので次の画面をチェックして下さい" & vbCr & vbCr
            For i = 0 To 2
                If Sosei(i) Then
                    If i = 0 Then
                        ErMsgMoji = ErMsgMoji & vbCr & "基本条件－条件その２"
                    ElseIf i = 1 Then
                        ErMsgMoji = ErMsgMoji & vbCr & "波条件"
                    Else
                        ErMsgMoji = ErMsgMoji & vbCr & "土質条件"
                    End If
                End If
            Next i

            ChkYit_Data = 1
            Exit Function
        End If

        'その他外力
        j = 0
        ' Scans gai(0..1), k 0..3 and n 0..1, which is 16 slots in all. An enabled slot with an
        ' empty NM must have both vv and hh at 0. An enabled slot with a non-empty NM must have at
        ' least one of them nonzero. The GoTo leaves all three loops at the first slot that breaks
        ' this.
        For i = 0 To 1
            For k = 0 To 3
                For n = 0 To 1
                    If Eltenia.gai(i).sw(k, n) Then
                        If Eltenia.gai(i).NM(k, n) = "" Then
                            If Eltenia.gai(i).vv(k, n) <> 0 Or Eltenia.gai(i).hh(k, n) <> 0 Then j = 1 : GoTo Check_Gaiya1
                        Else
                            If Eltenia.gai(i).vv(k, n) = 0 And Eltenia.gai(i).hh(k, n) = 0 Then j = 1 : GoTo Check_Gaiya1
                        End If
                    End If
                Next n
            Next k
        Next i
Check_Gaiya1:
        If j Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "その他外力の入力が正しくありません"
            ErMsgTitl = "入力エラー"
            ChkYit_Data = 1
            Exit Function
        End If

        '潮位設定
        sng = 0
        ' Counts the four Ksw entries whose value is neither 3 nor 4. If all four are 3 or 4 the
        ' count stays 0 and the check fails. Otherwise the result is set to 0 for now, and later
        ' checks can still overwrite it.
        For i = 0 To 3
            If Eltenia.kjk.Ksw(i) <> 3 And Eltenia.kjk.Ksw(i) <> 4 Then sng = sng + 1
        Next i
        If sng = 0 Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "潮位が検討されていません"
            ErMsgTitl = "入力エラー"
            ChkYit_Data = 1
            Exit Function
        Else
            ChkYit_Data = 0
        End If

        '作用位置チェック
        For k = 0 To n_wv - 1
            For i = 0 To Eltenia.kjk.k_n - 1
                If i = 0 Then
                    If Eltenia.gpw(Cmb_wv(k), i).Kju.ns > 0 Then
                        If Eltenia.gpw(Cmb_wv(k), i).Kju.ci(0) > Eltenia.kjk.lv(0) Then
                            ErrIndex = 0
                            ErType = 0
                            ErNumber = 1
                            ErMsgMoji = "上部工天端高より大きい作用位置が設定されています"
                            ErMsgTitl = "入力エラー"
                            ChkYit_Data = 1
                            Exit Function
                        End If
                        If Eltenia.kjk.bsw = 0 Then '自立的
                            If Eltenia.kjk.khat_sw = 0 Then     'カーテン版なし
                                If Eltenia.gpw(Cmb_wv(k), i).Kju.cj(Eltenia.gpw(Cmb_wv(k), i).Kju.ns - 1) < Eltenia.kjk.lv(2) Then
                                    ErrIndex = 0
                                    ErType = 0
                                    ErNumber = 1
                                    ErMsgMoji = "カーテン版下端高より小さい作用位置が設定されています"
                                    ErMsgTitl = "入力エラー"
                                    ChkYit_Data = 1
                                    Exit Function
                                End If
                            Else
                                If Eltenia.gpw(Cmb_wv(k), i).Kju.cj(Eltenia.gpw(Cmb_wv(k), i).Kju.ns - 1) < Eltenia.jib(i).hh(0) Then
                                    ErrIndex = 0
                                    ErType = 0
                                    ErNumber = 1
                                    ErMsgMoji = "杭の土層最上限の標高より小さい作用位置が設定されています"
                                    ErMsgTitl = "入力エラー"
                                    ChkYit_Data = 1
                                    Exit Function
                                End If
                            End If
                        Else
                            If Eltenia.gpw(Cmb_wv(k), i).Kju.cj(Eltenia.gpw(Cmb_wv(k), i).Kju.ns - 1) < Eltenia.jib(i).hh(0) Then
                                ErrIndex = 0
                                ErType = 0
                                ErNumber = 1
                                ErMsgMoji = "杭の土層最上限の標高より小さい作用位置が設定されています"
                                ErMsgTitl = "入力エラー"
                                ChkYit_Data = 1
                                Exit Function
                            End If
                        End If
                    End If
                Else
                    If Eltenia.kjk.khat_sw Then
                        If Eltenia.gpw(Cmb_wv(k), i).Kju.ns > 0 Then
                            If Eltenia.gpw(Cmb_wv(k), i).Kju.ci(0) > Eltenia.kjk.lv(1) Then
                                ErrIndex = 0
                                ErType = 0
                                ErNumber = 1
                                ErMsgMoji = "上部工下端高より大きい作用位置が設定されています"
                                ErMsgTitl = "入力エラー"
                                ChkYit_Data = 1
                                Exit Function
                            End If
                        End If
                        If Eltenia.kjk.khat_sw <> 0 And Eltenia.gpw(Cmb_wv(k), i).Kju.ns > 0 Then
                            If Eltenia.gpw(Cmb_wv(k), i).Kju.cj(Eltenia.gpw(Cmb_wv(k), i).Kju.ns - 1) < Eltenia.jib(i).hh(0) Then
                                ErrIndex = 0
                                ErType = 0
                                ErNumber = 1
                                ErMsgMoji = "杭の土層最上限の標高より小さい作用位置が設定されています"
                                ErMsgTitl = "入力エラー"
                                ChkYit_Data = 1
                                Exit Function
                            End If
                        End If
                    End If
                End If


            Next i
        Next k


        '鋼材の土層限を波圧作用位置と同じに設定して下さい
        If Eltenia.jib(0).hh(0) > Eltenia.kjk.lv(3) Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "鋼材の土層最上限の標高はマウンド高よりも高い位置に入力されています"
            ErMsgTitl = "入力エラー"
            ChkYit_Data = 1
            Exit Function
        ElseIf Eltenia.kjk.lv(3) <> Eltenia.kjk.lv(4) And Eltenia.jib(0).hh(0) <= Eltenia.kjk.lv(3) And _
            Eltenia.jib(0).hh(0) > Eltenia.kjk.lv(4) Then
            If Eltenia.njk.swb = 1 Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "鋼材の土層最上限位置が波圧作用範囲内に設定されています"
                ErMsgTitl = "入力エラー"
                ChkYit_Data = 1
                Exit Function
            End If
        End If

        '杭間隔
        For i = 1 To Eltenia.kjk.k_n - 1
            If Eltenia.kus.sa(i) <= 0.0 Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "杭間隔が正しく入力されておりません"
                ErMsgTitl = "入力エラー"
                ChkYit_Data = 1
                Exit Function
            End If
        Next i

        ' For each pile row, in order: sb must be positive, at least one soil layer must exist,
        ' the layer tops hh must strictly decrease, hh(0) must lie below kjk.lv(1), each layer
        ' needs its key value, and the tip must go below the top of the last layer. Messages name
        ' the row as 鋼管矢板 when bsw is 1 and i is 0, and as the 1-based row number otherwise.
        For i = 0 To Eltenia.kjk.k_n - 1
            If Eltenia.kus.sb(i) <= 0.0 Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "杭長が正しく入力されておりません"
                ErMsgTitl = "入力エラー"
                ChkYit_Data = 1
                Exit Function
            End If
            If Eltenia.jib(i).ns = 0 Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "次の土質諸元が入力されておりません"
                ErMsgTitl = "入力エラー"
                ErMsgMoji = ErMsgMoji & vbCr & "杭" & i + 1 & "列目"
                ChkYit_Data = 1
                Exit Function
            End If
            For n = 1 To Eltenia.jib(i).ns - 1
                If Eltenia.jib(i).hh(n - 1) <= Eltenia.jib(i).hh(n) Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "次の層上限の標高が正しく入力されておりません"
                    ErMsgTitl = "入力エラー"
                    If Eltenia.kjk.bsw = 1 And i = 0 Then
                        ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                    Else
                        ErMsgMoji = ErMsgMoji & vbCr & "杭" & i + 1 & "列目"
                    End If
                    ErMsgMoji = ErMsgMoji & vbCr & "層" & n + 1
                    ChkYit_Data = 1
                    Exit Function
                End If
            Next n
            If Eltenia.kjk.lv(1) <= Eltenia.jib(i).hh(0) Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "次の層上限の標高に上部工下端以上の値が設定されております"
                ErMsgTitl = "入力エラー"
                If Eltenia.kjk.bsw = 1 And i = 0 Then
                    ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                Else
                    ErMsgMoji = ErMsgMoji & vbCr & "杭" & i + 1 & "列目"
                End If
                ChkYit_Data = 1
                Exit Function
            End If

            ' The required layer value depends on Ksw: 1 needs kh > 0 and 5 needs ee > 0. Any
            ' other code fails only when nn, c0 and kk are all zero. Layer numbers in the messages
            ' are 1-based (n + 1).
            For n = 0 To Eltenia.jib(i).ns - 1
                If Eltenia.jib(i).Ksw(n) = 1 Then
                    If Eltenia.jib(i).kh(n) <= 0.0 Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "次の層での土質諸元が入力されておりません"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And i = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & i + 1 & "列目"
                        End If
                        ErMsgMoji = ErMsgMoji & vbCr & "層" & n + 1
                        ChkYit_Data = 1
                        Exit Function
                    End If
                ElseIf Eltenia.jib(i).Ksw(n) = 5 Then
                    If Eltenia.jib(i).ee(n) <= 0.0 Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "次の層での土質諸元が入力されておりません"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And i = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & i + 1 & "列目"
                        End If
                        ErMsgMoji = ErMsgMoji & vbCr & "層" & n + 1
                        ChkYit_Data = 1
                        Exit Function
                    End If
                Else
                    If Eltenia.jib(i).nn(n) = 0# And Eltenia.jib(i).c0(n) = 0 And Eltenia.jib(i).kk(n) = 0 Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "次の層での土質諸元が入力されておりません"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And i = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & i + 1 & "列目"
                        End If
                        ErMsgMoji = ErMsgMoji & vbCr & "層" & n + 1
                        ChkYit_Data = 1
                        Exit Function
                    End If
                End If
            Next n
            ' The tip level is lv(1) minus the length (sb - sc) projected through the angle sd,
            ' which is converted from degrees to radians. With lv(1) = 2, sb = 30, sc = 1 and sd =
            ' 0 this gives y = -27. With sd = 10 it gives y ≈ 2 - 29 × 0.9848 ≈ -26.56.
            y = Eltenia.kjk.lv(1) - (Eltenia.kus.sb(i) - Eltenia.kus.sc(i)) * _
                System.Math.Cos((Eltenia.kus.sd(i) * 3.141592653589793 / 180))
            ' The tip must lie strictly below the top of the last layer by more than 0.00001. With
            ' hh(ns - 1) = -20, y = -27 passes, while y = -20 or y = -19.999995 fails.
            If y >= Eltenia.jib(i).hh(Eltenia.jib(i).ns - 1) Or System.Math.Abs(y - Eltenia.jib(i).hh(Eltenia.jib(i).ns - 1)) < 0.00001 Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "次の杭先端が最下層の土層を貫入しておりません"
                ErMsgTitl = "入力エラー"
                If Eltenia.kjk.bsw = 1 And i = 0 Then
                    ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                Else
                    ErMsgMoji = ErMsgMoji & vbCr & "杭" & i + 1 & "列目"
                End If

                ChkYit_Data = 1
                Exit Function
            End If

        Next i
        ChkYit_Data = 0

    End Function

    Sub FileNew()

        ' When SP_MODE is -1 the unsaved-changes prompt is skipped. Otherwise a SaveCheck result
        ' of 2, meaning the user cancelled, abandons the new document and leaves the current one
        ' untouched.
        If SP_MODE = -1 Then GoTo FileNee
        If SaveCheck = 2 Then Exit Sub
FileNee:
        ' All project state and combination selections are reset before the template NEWFILE.ELTENIA
        ' is loaded, so nothing from the previous project survives.
        Eltenia.Init()
        CWs.Init()
        Dim i As Integer
        For i = 0 To Cmb_n.Length - 1
            Cmb_n(i) = -1
        Next i
        SelPtnB = -1
        ' The template is opened with a second argument of 1, where File_Open passes 0.
        Call OpenFile_eltenia(ELTENIA_PATH + "\NEWFILE.ELTENIA", 1)

        ' The caption is set to eltenia_newName, and File_Save and File_SaveAs compare against
        ' that exact text to treat the document as never saved.
        frmMain.Text = eltenia_newName
        ELTENIA_FPATH = ELTENIA_PATH
        ELTENIA_FTitle = "UNTITLED.ws4"

    End Sub

    ''' <summary>
    ''' Returns -1 when the save prompt or the open dialog is cancelled, and 0 after the dialog
    ''' returns OK. A nonzero sw skips the dialog and opens Fname directly.
    ''' </summary>
    Function File_Open(ByVal sw As Integer, ByVal Fname As String)
        Dim Name As String
        If SP_MODE <> -1 Then
            Dim w As Integer = SaveCheck()
            If w = 2 Then File_Open = -1 : Exit Function
        End If

        ' From this point any runtime error is ignored and execution continues with the next
        ' statement, including errors raised inside the format readers called below.
        On Error Resume Next
        If sw = 0 Then
            With frmMain.OpenFileDialog1
                .FileName = ""
                .Filter = "鋼管式防波堤4 (*.ws4)|*.ws4|鋼管式防波堤2007 (*.ws3,*.ws2)|*.ws3;*.ws2|鋼管式防波堤 (*.eltenia)|*.eltenia|ｶｰﾃﾝｳｫｰﾙ式防波堤 (*.cw2,*.cdt)|*.cw2;*.cdt"
                .InitialDirectory = ELTENIA_FPATH
            End With
            If frmMain.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Name = frmMain.OpenFileDialog1.FileName
                File_Open = 0
            Else
                Name = ""
                File_Open = -1
                Exit Function
            End If
        Else
            Name = Fname
        End If

        ' The reset happens only after a name has been chosen, so cancelling the dialog keeps the
        ' current project. Dirty is cleared before loading the new file.
        Eltenia.Init()
        CWs.Init()
        Dim i As Integer
        For i = 0 To Cmb_n.Length - 1
            Cmb_n(i) = -1
        Next i
        SelPtnB = -1
        FState.Dirty = 0
        Call GetFilePath(Name, ELTENIA_FPATH, ELTENIA_FTitle)
        ' The reader is chosen from the name's ending: ws4, ws3, ws2, then eltenia. Every other
        ' name, including the .cw2 and .cdt choices in the filter, goes to OpenFile_cw2.
        If Microsoft.VisualBasic.Right(Name, 3) = "ws4" Then
            Call OpenFile_ws4(Name)
        ElseIf Microsoft.VisualBasic.Right(Name, 3) = "ws3" Then
            Call OpenFile_ws3(Name)
        ElseIf Microsoft.VisualBasic.Right(Name, 3) = "ws2" Then
            Call OpenFile_ws2(Name)
        ElseIf Microsoft.VisualBasic.Right(Name, 7) = "eltenia" Then
            OpenFile_eltenia(Name, 0)
        Else
            Call OpenFile_cw2(Name)
        End If
        Call UpdateFileMenu(Name)

    End Function

    ''' <summary>
    ''' Dirty = -1 marks unsaved changes. Returns 2 when the user cancels, at the prompt or in the
    ''' Save As dialog; callers abort on 2 and go on for 0 or 1.
    ''' </summary>
    Function SaveCheck() As Integer
        ' Any Dirty value other than -1 returns 0 at once, without showing the prompt.
        If FState.Dirty <> -1 Then SaveCheck = 0 : Exit Function

        ' The three answer flags are cleared before the dialog opens, so answers left over from an
        ' earlier prompt are never read. If the dialog closes with none of them set, the result
        ' falls through to 2, the same as cancel.
        hozon.Yes = False
        hozon.No = False
        hozon.Cancel = False
        frmMsgSaveChk.ShowDialog()
        If hozon.Yes = True Then
            ' File_Save returns 0 when nothing was written, for example when Save As is cancelled.
            ' That is mapped to 2 so the caller aborts instead of discarding the changes.
            If File_Save() = 0 Then
                SaveCheck = 2
            Else
                SaveCheck = 0
            End If
        ElseIf hozon.No = True Then
            SaveCheck = 1
        Else
            SaveCheck = 2
        End If
    End Function

    '-----------------------------------------------------------------------------------
    '
    '   機能： 上書き保存
    '
    '   返し値： 上書き保存した場合は True, しなかった場合は False.
    '
    '-----------------------------------------------------------------------------------
    Function File_Save() As Integer
        Dim tmpTitle As String
        Dim ok As Integer
        If frmMain.Text = eltenia_newName Then
            File_Save = File_SaveAs()
        Else
            ' The file title is the caption with the frmMainName prefix cut off. If frmMainName
            ' has 6 characters and the caption is those 6 characters followed by "proj", the title
            ' is "proj".
            tmpTitle = Microsoft.VisualBasic.Right(frmMain.Text, Microsoft.VisualBasic.Len(frmMain.Text) - Microsoft.VisualBasic.Len(frmMainName))
            ok = 0
            If tmpTitle <> "" Then
                If ok = 0 Then
                    ' The path is built by plain string joining, with no separator added, so
                    ' ELTENIA_FPATH needs its own trailing separator.
                    tmpTitle = ELTENIA_FPATH + tmpTitle + ".ws4"
                End If

                Call SaveFileAs(tmpTitle, 0)
                ' After a save, -1 is returned. The path and title globals are then refreshed from
                ' the full path just written.
                File_Save = -1
                Call GetFilePath(tmpTitle, ELTENIA_FPATH, ELTENIA_FTitle)
            Else
                File_Save = 0
            End If
        End If

    End Function

    '-----------------------------------------------------------------------------------
    '
    '   機能： 名前を付けて保存
    '
    '   返し値： 保存した場合は True, 保存しなかった場合は False.
    '
    '-----------------------------------------------------------------------------------
    Function File_SaveAs()
        Dim FName As String
        Dim ans As Integer
        If frmMain.Text = eltenia_newName Then
            ' A never-saved document starts the dialog at "Untitled.ws4". Otherwise the dialog is
            ' seeded with the title taken from the caption, the same way File_Save derives it.
            FName = "Untitled.ws4"
        Else
            FName = Microsoft.VisualBasic.Right(frmMain.Text, Microsoft.VisualBasic.Len(frmMain.Text) - Microsoft.VisualBasic.Len(frmMainName))
        End If

        ' This loop repeats until a name is accepted. The loop variable ans ends up False when the
        ' file does not exist yet, or when the user chooses Yes to overwrite it.
        Do
            FName = GetFileName(FName)
            If FName = "" Then
                File_SaveAs = False
                Exit Function
            Else
                ' A non-empty Dir result means the file already exists, so the code asks before
                ' overwriting. This is needed because GetFileName turns off the dialog's own
                ' overwrite prompt.
                If Microsoft.VisualBasic.Dir(FName) <> "" Then
                    ans = MsgBox("既存の［" + Microsoft.VisualBasic.Left(frmMain.SaveFileDialog1.FileName, Microsoft.VisualBasic.Len(frmMain.SaveFileDialog1.FileName) - 4) + "］に上書きしますか？", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "CHECK")
                    If ans = vbYes Then
                        ans = False
                    ElseIf ans = 7 Then
                        FName = Microsoft.VisualBasic.Left(frmMain.SaveFileDialog1.FileName, Microsoft.VisualBasic.Len(frmMain.SaveFileDialog1.FileName) - 4)
                        ans = True
                    Else
                        File_SaveAs = False
                        Exit Function
                    End If
                Else
                    ans = False
                End If
            End If
        Loop While ans
        If FName <> "" Then
            ' After the save, the recent-file menu and then ELTENIA_FPATH and ELTENIA_FTitle are
            ' updated from the new name.
            Call SaveFileAs(FName, 0)
            File_SaveAs = True
            Call UpdateFileMenu(FName)
            Call GetFilePath(FName, ELTENIA_FPATH, ELTENIA_FTitle)
        Else
            File_SaveAs = False
        End If
    End Function

    ''' <summary>
    ''' Shows SaveFileDialog1 set up for .ws4 files only, starting in ELTENIA_FPATH. It returns the
    ''' chosen full path, or an empty string when the dialog is cancelled.
    ''' </summary>
    Public Function GetFileName(ByVal FileName As String)
        Dim sDefaultExt As String
        sDefaultExt = frmMain.SaveFileDialog1.DefaultExt
        With frmMain.SaveFileDialog1
            ' AddExtension together with DefaultExt appends .ws4 when the user types a name
            ' without an extension. OverwritePrompt is off because File_SaveAs asks about
            ' overwriting itself.
            .AddExtension = True
            .FileName = FileName
            .Filter = "鋼管式防波堤4(*.ws4)|*.ws4"
            .InitialDirectory = ELTENIA_FPATH
            .OverwritePrompt = False
            .DefaultExt = ".ws4"
        End With

        sDefaultExt = frmMain.SaveFileDialog1.DefaultExt

        If frmMain.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            GetFileName = frmMain.SaveFileDialog1.FileName
        Else
            GetFileName = ""
        End If
    End Function

End Module
