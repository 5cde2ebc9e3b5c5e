' Validates the analysis input held in the shared Eltenia structure before a calculation or a
' save. Chk_Data runs the checks in a fixed order: superstructure points, tide cases, pile plan
' and spacing, wave and ground conditions, driving method, other external forces, corrosion
' ranges, seismic and curtain-wall settings, load positions, soil layers, reinforcement ranges and
' embedment ratio. It stops at the first check that fails. It then writes the message, title and
' flags to the module fields ErrIndex, ErType, ErNumber, ErMsgMoji and ErMsgTitl and returns 1. It
' returns 0 only when every check passes, and sw decides whether some checks run.
Option Compare Text
Partial Module FILE_IO
    '-------------------------------------------------------------------------------
    '   入力データのチェック
    '
    '
    '       sw      =0:計算実行前       =1:データ保存前  2:解析ﾓｰﾄﾞOFF
    '                                   16:信頼性解析のOA
    '                                   32:信頼性解析に入る時
    '                                   64:地震時に入る時（ML)
    '
    '   >>     0     入力チェック正常終了
    '               1     異常
    '-------------------------------------------------------------------------------
    Function Chk_Data(ByVal sw As Integer) As Integer
        ' i, j and z are reused with different roles from section to section. z is a pile row in
        ' one place and a tide case in another, and at the iPt step it also serves as a counter.
        Dim i, j, z As Integer
        Dim s As Double
        ' Flags for screens that need checking, reported together in one message rather than one
        ' at a time: index 0 is the basic conditions part 2 screen, 1 the wave conditions screen,
        ' 2 the soil conditions screen.
        Dim iPt(2) As Integer
        ' Marks each pile row that fails the embedment-ratio check so the warning at the end can
        ' list them; it has three slots, indices 0 to 2.
        Dim eflg(2) As Integer
        ' Labels for the four tide cases, used in the tide-level error text; the fourth label is
        ' taken from Eltenia.kjk.wnm.
        Dim STR(3) As String

        Dim err As Integer

        ' Holds per-row angles in radians for the pile joint position check; three slots, indices
        ' 0 to 2.
        Dim Wkrad(2) As Double

        STR(0) = "H.H.W.L"
        STR(1) = "H.W.L"
        STR(2) = "L.W.L"
        STR(3) = Eltenia.kjk.wnm
        ' err starts at 1 and is cleared when any superstructure point has yy equal to 0, so np =
        ' 0 also ends in this error.
        err = 1

        '///上部工のチェック///////////////////////
        '構成点のうち原点と一致する座標がない時
        For i = 0 To Eltenia.jbk.np - 1
            ' The loop does not stop at the first match; any single point at yy = 0 is enough to
            ' pass.
            If Eltenia.jbk.yy(i) = 0 Then
                err = 0
            End If
        Next i
        If err = 1 Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "上部工構成点と原点位置が一致しません"
            ErMsgTitl = "入力エラー"
            Return 1
        End If

        Dim kk As Integer
        kk = 0

        ' Counts the tide cases whose Ksw is neither 3 nor 4; for example Ksw = {3,4,3,4} gives kk
        ' = 0 and the run is rejected because no tide case is examined.
        If sw = 0 Or sw = 2 Then '/*/090507
            For i = 0 To 3
                If Eltenia.kjk.Ksw(i) <> 3 And Eltenia.kjk.Ksw(i) <> 4 Then
                    kk += 1
                End If
            Next
            If kk = 0 Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "潮位が検討されていません"
                ErMsgTitl = "入力エラー"
                Return 1
            End If
        End If

        '///杭計画のチェック///////////////////////
        '杭長が入力されていない時
        For i = 0 To Eltenia.kjk.k_n - 1
            ' For each pile row the length sb must be positive. The section dimensions that must
            ' be positive then depend on Kei_sw: sg and ta when it is 0, and H, B, t1 and t2
            ' otherwise.
            If Eltenia.kus.sb(i) <= 0 Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "杭長が正しく入力されておりません"
                ErMsgTitl = "入力エラー"
                Return 1

            End If
            If Eltenia.kjk.Kei_sw = 0 Then          '形鋼
                If Eltenia.kus.sg(i) <= 0 Or Eltenia.kus.ta(i) <= 0 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "杭寸法が入力されておりません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
            Else   'H鋼
                If Eltenia.kus.H(i) <= 0 Or Eltenia.kus.B(i) <= 0 Or Eltenia.kus.t1(i) <= 0 Or Eltenia.kus.t2(i) <= 0 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "杭寸法が入力されておりません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
            End If

            ' tl = 0 means no section change; any other value must lie strictly inside 0 to sb, so
            ' sb = 20 with tl = 20 or tl = -1 is rejected.
            If Eltenia.kus.tl(i) <> 0 Then      '断面変化位置
                If Eltenia.kus.tl(i) < 0 Or Eltenia.kus.tl(i) >= Eltenia.kus.sb(i) Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "断面変化位置が正しく入力されておりません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                Else
                    ' Only when Kei_sw is 0 must the dimension tb after the section change be
                    ' positive; the other section type has no extra check here.
                    If Eltenia.kjk.Kei_sw = 0 Then
                        If Eltenia.kus.tb(i) <= 0 Then
                            ErrIndex = 0
                            ErType = 0
                            ErNumber = 1
                            ErMsgMoji = "断面変化位置での杭寸法が入力されておりません"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If
                    End If
                End If
            End If
        Next i
        '杭間隔
        For i = 1 To Eltenia.kjk.k_n - 1
            ' Spacing is checked from index 1, so sa(0) is never tested and a single-row case
            ' skips this loop entirely.
            If Eltenia.kus.sa(i) <= 0 Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "杭間隔が正しく入力されておりません"
                ErMsgTitl = "入力エラー"
                Return 1
            End If
        Next i
        '縦断間隔
        If Eltenia.kjk.bsw = 0 Or (Eltenia.kjk.bsw <> 0 And Eltenia.kjk.k_n > 1) Then '/8/051110
            ' knk must be positive unless bsw is nonzero and there is only one pile row; that is
            ' the single case that skips the check.
            If Eltenia.kus.knk <= 0 Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "縦断方向間隔が入力できておりません"
                ErMsgTitl = "入力エラー"
                Return 1
            End If
        End If

        '杭が２列以上の場合のチェック
        If Eltenia.kjk.jkt >= 2 AndAlso Eltenia.kjk.k_n > 1 Then
            ' jkt of 2 or more together with more than one pile row is rejected outright, before
            ' any per-screen flag is collected.
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "「チャンの方法」「C型地盤」「S型地盤」では２本以上の鋼材構造物は計算できません"
            ErMsgTitl = "入力エラー"
            Return 1
        End If


        '///基本条件－条件その２と波条件（Ruby側）のチェック/////////
        'i=0:杭長 1:計算地層と土質 2:波と潮位 3:土質定数 
        iPt(0) = 0
        iPt(1) = 0
        iPt(2) = 0

        ' Because of ElseIf, the wave-screen flag can be raised only when the first condition is
        ' false, so at most one of iPt(0) and iPt(1) is set here.
        If Eltenia.kjk.bsw = 0 And Eltenia.kjk.jkt >= 2 Then
            iPt(0) = 1
        ElseIf Eltenia.kjk.bsw <> 0 And (Eltenia.njk.swa = 1 Or Eltenia.njk.swa = 3) And Eltenia.njk.swb = 2 Then '/8/051110
            iPt(1) = 1
        End If
        '潮位

        For z = 0 To 3
            ' Tide cases with Ksw 1, 2, 5 or 6 must have a water level wtl strictly above ground
            ' level lv(4); equality is also rejected, and the message names the case through
            ' STR(z).
            If Eltenia.kjk.Ksw(z) = 1 Or Eltenia.kjk.Ksw(z) = 2 Or Eltenia.kjk.Ksw(z) = 5 Or Eltenia.kjk.Ksw(z) = 6 Then
                If Eltenia.kjk.wtl(z) <= Eltenia.kjk.lv(4) Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "潮位「" & STR(z) & "」は地盤高以下に設定することはできません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
            End If
        Next

        '/*/150427

        If Eltenia.njk.kij = 2 Then


            ' Checked only when kij is 2. Every tide case with ram12_sw nonzero needs a nonzero
            ' Ho, and the screen name is appended on a new line.
            For z = 0 To 3
                If Eltenia.njk.ram12_sw(z) <> 0 Then
                    If Eltenia.njk.Ho(z) = 0 Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "換算沖波波高Hoが入力されていません(波圧の補正係数λ1,λ2の計算)"
                        ErMsgMoji &= vbCr & "波条件"
                        ErMsgTitl = "入力エラー"
                        Return 1

                    End If
                End If
            Next

        End If
        '//////////'


        If Eltenia.kjk.jkt = 3 Or Eltenia.kjk.jkt = 4 Then '施工条件
            ' jkt 3 or 4 selects cs_sw(0) or cs_sw(1). Mode 0 needs Kcs > 0. Mode 1 needs N_a for
            ' jkt 3 or N_z for jkt 4. Mode 2 needs Nas or Nzs. A failure only raises the
            ' soil-screen flag.
            If Eltenia.Dos.cs_sw(Eltenia.kjk.jkt - 3) = 0 Then
                If Eltenia.Dos.Kcs <= 0 Then iPt(2) = 1
            ElseIf Eltenia.Dos.cs_sw(Eltenia.kjk.jkt - 3) = 1 Then
                If Eltenia.kjk.jkt = 3 Then
                    If Eltenia.Dos.N_a <= 0 Then iPt(2) = 1
                Else
                    If Eltenia.Dos.N_z <= 0 Then iPt(2) = 1
                End If
            ElseIf Eltenia.Dos.cs_sw(Eltenia.kjk.jkt - 3) = 2 Then
                If Eltenia.kjk.jkt = 3 Then
                    If Eltenia.Dos.Nas <= 0 Then iPt(2) = 1
                Else
                    If Eltenia.Dos.Nzs <= 0 Then iPt(2) = 1
                End If

            End If
        End If
        ' z is reused as a counter of raised flags; a nonzero total produces one combined message.
        z = 0
        For i = 0 To 2
            z += iPt(i)
        Next
        If z <> 0 Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgTitl = "入力エラー"
            ' Two line breaks separate the heading from the list, then each flagged screen is
            ' added on its own line in index order.
            ErMsgMoji = "設定が正しくありませんので次の画面をチェックして下さい" + vbCr + vbCr
            For i = 0 To 2
                If iPt(i) <> 0 Then
                    If i = 0 Then
                        ErMsgMoji &= vbCr & "基本条件－条件その２"
                    ElseIf i = 1 Then
                        ErMsgMoji &= vbCr & "波条件"
                    Else
                        ErMsgMoji &= vbCr & "土質条件"
                    End If
                End If
            Next i
            Return 1
        End If

        '/*/150807
        If Eltenia.kjk.ssw = 2 Then
            ' With ssw = 2, Bane 0 or 3 requires dsw = 1 and Bane 1 requires dsw = 5, while any
            ' other Bane value only rejects dsw 2, 3 or 4.
            If Eltenia.kuk.Bane = 0 Or Eltenia.kuk.Bane = 3 Then 'H形鋼(溶接)

                If Eltenia.kuk.dsw <> 1 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "適切な打設工法を選択してください"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

            ElseIf Eltenia.kuk.Bane = 1 Then '自由掘削
                If Eltenia.kuk.dsw <> 5 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "適切な打設工法を選択してください"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

            Else
                If Eltenia.kuk.dsw = 2 Or Eltenia.kuk.dsw = 3 Or Eltenia.kuk.dsw = 4 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "適切な打設工法を選択してください"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

            End If


        Else
            ' With ssw not 2, Bane 0 or 3 rejects only dsw = 5, Bane 1 still requires dsw = 5, and
            ' other Bane values are not checked.
            If Eltenia.kuk.Bane = 0 Or Eltenia.kuk.Bane = 3 Then
                If Eltenia.kuk.dsw = 5 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "適切な打設工法を選択してください"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

            ElseIf Eltenia.kuk.Bane = 1 Then  '自由掘削
                If Eltenia.kuk.dsw <> 5 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "適切な打設工法を選択してください"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

            End If
        End If

        '/*/150521
        err = 0
        ' Scans both gai entries over four tide cases and two slots. An enabled slot with a blank
        ' name must have vv and hh both zero and is then skipped. An enabled slot with a name
        ' needs vv or hh nonzero. For example sw true, NM blank and vv = 5 is an error.
        For i = 0 To 1
            For z = 0 To 3
                For j = 0 To 1

                    If Eltenia.gai(i).sw(z, j) Then
                        If Trim(Eltenia.gai(i).NM(z, j)) = "" Then
                            If Eltenia.gai(i).vv(z, j) = 0 And Eltenia.gai(i).hh(z, j) = 0 Then
                                Continue For
                            Else
                                ' Exit For leaves only the j loop and the outer loops keep
                                ' running, but err stays 1, so the error is still raised after the
                                ' loops.
                                err = 1
                                Exit For
                            End If
                        Else

                            If Eltenia.gai(i).vv(z, j) = 0 And Eltenia.gai(i).hh(z, j) = 0 Then
                                err = 1
                                Exit For
                            End If
                        End If
                    End If
                Next j
            Next z
        Next i
        ' err is an Integer used as a condition, so any nonzero value counts as True.
        If err Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "その他外力の入力が正しくありません"
            ErMsgTitl = "入力エラー"
            Return 1
        End If

        ' When sw_Kui_Spc is 0, a single pile row with ssw = 2 and sw_snd nonzero is rejected.
        If Eltenia.cal.sw_Kui_Spc = 0 Then
            If Eltenia.kjk.k_n = 1 And Eltenia.kjk.ssw = 2 And Eltenia.snd.sw_snd <> 0 Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "杭列数が１本の場合、固有周期による地震波形の算定はできません"
                ErMsgTitl = "入力エラー"
                Return 1 '/*/161219
            End If
        End If
        Dim gst As Integer  '/*/160106 

        ' gst sets the first corrosion set to check: with sw_Hky = 0 only set 1 (pile dimensions)
        ' is checked, otherwise set 0 (reinforcement) as well.
        If Eltenia.kjk.sw_Hky = 0 Then
            gst = 1
        Else
            gst = 0
        End If

        For z = gst To 1
            For i = 0 To Eltenia.kjk.k_n - 1
                ' Fails when the first corrosion start level differs from lv(1) by 1e-4 or more,
                ' or when np is 0; for example StLv(0) = 1.99995 against lv(1) = 2.0 passes.
                If Not (Math.Abs(Eltenia.Fsk2(z, i).StLv(0) - Eltenia.kjk.lv(1)) < 1.0 * (10 ^ -4) And Eltenia.Fsk2(z, i).np <> 0) Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "次の腐食速度の開始位置が上部工下面高と一致しません"
                    If z = 0 Then
                        ErMsgMoji &= vbCr & "補強－腐食量"
                    Else
                        ErMsgMoji &= vbCr & "杭寸法－腐食"
                    End If
                    ErMsgTitl = "入力エラー"
                    ' When bsw is 1, row 0 is named as the steel pipe sheet pile in the message
                    ' instead of pile row 1; the same naming rule is repeated in the checks below.
                    If Eltenia.kjk.bsw = 1 And i = 0 Then
                        ErMsgMoji &= vbCr & "鋼管矢板"
                    Else
                        ErMsgMoji &= vbCr + "杭" & i + 1 '/6/0828 
                        ErMsgMoji &= "列目"

                    End If
                    Return 1
                End If
                For j = 1 To Eltenia.Fsk2(z, i).np - 1
                    ' Corrosion levels must strictly decrease: 2.0, 0.0, -3.0 passes, while two
                    ' equal values in a row are rejected.
                    If Eltenia.Fsk2(z, i).StLv(j - 1) <= Eltenia.Fsk2(z, i).StLv(j) Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "次の腐食上限の標高が正しく入力されておりません"
                        If z = 0 Then
                            ErMsgMoji &= vbCr & "補強－腐食量"
                        Else
                            ErMsgMoji &= vbCr & "杭寸法－腐食"
                        End If
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And i = 0 Then
                            ErMsgMoji &= vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji &= vbCr + "杭" + CStr(i + 1) '/6/0828 
                            ErMsgMoji &= "列目"

                        End If
                        Return 1
                    End If

                    ' s is the pile tip elevation from lv(1), the length sb less sc, and the
                    ' batter angle sd in degrees. For example lv(1) = 2, sb = 20, sc = 0.5 and sd
                    ' = 0 give s = -17.5. Each StLv(j) from j = 1 must lie above s by more than
                    ' 1e-3, and with np = 1 this is not checked.
                    s = Eltenia.kjk.lv(1) - (Eltenia.kus.sb(i) - Eltenia.kus.sc(i)) * Math.Cos(Eltenia.kus.sd(i) * Math.PI / 180) '/8/0803
                    If s >= Eltenia.Fsk2(z, i).StLv(j) Or Math.Abs(s - Eltenia.Fsk2(z, i).StLv(j)) < 1.0 * (10 ^ -3) Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "次の腐食上限の標高が正しく入力されておりません"
                        If z = 0 Then
                            ErMsgMoji &= vbCr & "補強－腐食量"
                        Else
                            ErMsgMoji &= vbCr & "杭寸法－腐食"
                        End If
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And i = 0 Then

                            ErMsgMoji &= vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji &= vbCr + "杭" & CStr(i + 1) '/6/0828 
                            ErMsgMoji &= "列目"

                        End If
                        Return 1
                    End If
                Next j

            Next i

        Next z


        '/*/150904

        If sw = 0 Or sw = 2 Then
            '## Ｌ１地震動のため、Ｌ２地震動の地盤面は無視する(2003/05/08)
            If Eltenia.kjk.ssw = 1 Then '/*/161122 
                ' Runs only for sw 0 or 2. It applies when bsw is 0, or when bsw is 1 with more
                ' than one row and sw_Hky > 0. sw_sg(0) = 2 with Wlim = 0 is rejected.
                If Eltenia.kjk.bsw = 0 Or
                    (Eltenia.kjk.bsw = 1 And Eltenia.kjk.k_n > 1 And Eltenia.kjk.sw_Hky > 0) Then
                    If Eltenia.GNs.sw_sg(0) = 2 And Eltenia.GNs.Wlim = 0 Then

                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "使用限界に関する諸元が入力されていません"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If

                End If
                '/*/161122-
            ElseIf Eltenia.kjk.ssw = 2 Then
                ' Same test as the ssw = 1 branch, differing only in the wording of the message.
                If Eltenia.kjk.bsw = 0 Or
                    (Eltenia.kjk.bsw = 1 And Eltenia.kjk.k_n > 1 And Eltenia.kjk.sw_Hky > 0) Then
                    If Eltenia.GNs.sw_sg(0) = 2 And Eltenia.GNs.Wlim = 0 Then

                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "使用性に関する諸元が入力されていません"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If

                End If

                ' sw_hg(2) = 2 is allowed only when swa is 1; the message says the pile joint weld
                ' check is computed only with the Goda formula.
                If Eltenia.njk.swa <> 1 Then
                    If Eltenia.GNs.sw_hg(2) = 2 Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "杭継手溶接部の検討は合田式以外では計算できません"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If

                End If

                ' Likewise sw_hg(2) = 2 is rejected whenever bsw is 1.
                If Eltenia.kjk.bsw = 1 Then
                    If Eltenia.GNs.sw_hg(2) = 2 Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "杭継手溶接部の検討は自立鋼管式では計算できません"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If

                End If

            End If
            '/*/160925-

            If Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0 Then  '/*/
                ' With a curtain wall present and bsw and sw_Cwl both 0, at least one tide case
                ' with Ksw neither 3 nor 4 needs sw2 = 1. If Ksw = {1,3,4,3} and sw2(0) = 0, kk
                ' stays 0 and the run is rejected.
                If Eltenia.cwl.ccl <> 0 Then    'カーテン版あり
                    kk = 0
                    For i = 0 To 3
                        If Eltenia.kjk.Ksw(i) <> 3 And Eltenia.kjk.Ksw(i) <> 4 Then
                            If Eltenia.njk.sw2(i) = 1 Then kk += 1

                        End If
                    Next i
                    If kk = 0 Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "カーテン版の検討を内外で行う場合、検討する潮位のいずれかは引き波を検討して下さい"
                        ErMsgTitl = "設定エラー"
                        Return 1
                    End If
                End If
            End If

            ' n_wv and Cmb_wv come from module scope; each Cmb_wv(i) selects the first index of
            ' gpw, and z walks the pile rows.
            For i = 0 To n_wv - 1
                For z = 0 To Eltenia.kjk.k_n - 1
                    If z = 0 Then
                        ' Row 0: the first position ci(0) may not exceed the top lv(0). The last
                        ' position cj(ns-1) may not fall below the curtain bottom lv(2) when bsw
                        ' and khat_sw are both 0, otherwise below the top soil level jib(0).hh(0).
                        If Eltenia.gpw(Cmb_wv(i), z).Kju.ns > 0 Then
                            If Eltenia.gpw(Cmb_wv(i), z).Kju.ci(0) > Eltenia.kjk.lv(0) Then
                                ErrIndex = 0
                                ErType = 0
                                ErNumber = 1
                                ErMsgMoji = "上部工天端高より大きい作用位置が設定されています"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If

                            If Eltenia.kjk.bsw = 0 Then
                                If Eltenia.kjk.khat_sw = 0 Then
                                    If Eltenia.gpw(Cmb_wv(i), z).Kju.cj(Eltenia.gpw(Cmb_wv(i), z).Kju.ns - 1) < Eltenia.kjk.lv(2) Then
                                        ErrIndex = 0
                                        ErType = 0
                                        ErNumber = 1
                                        ErMsgMoji = "カーテン版下端高より小さい作用位置が設定されています"
                                        ErMsgTitl = "入力エラー"
                                        Return 1
                                    End If
                                Else
                                    If Eltenia.gpw(Cmb_wv(i), z).Kju.cj(Eltenia.gpw(Cmb_wv(i), z).Kju.ns - 1) < Eltenia.jib(z).hh(0) Then
                                        ErrIndex = 0
                                        ErType = 0
                                        ErNumber = 1
                                        ErMsgMoji = "杭の土層最上限の標高より小さい作用位置が設定されています"
                                        ErMsgTitl = "入力エラー"
                                        Return 1
                                    End If
                                End If

                            Else
                                If Eltenia.gpw(Cmb_wv(i), z).Kju.cj(Eltenia.gpw(Cmb_wv(i), z).Kju.ns - 1) < Eltenia.jib(z).hh(0) Then
                                    ErrIndex = 0
                                    ErType = 0
                                    ErNumber = 1
                                    ErMsgMoji = "杭の土層最上限の標高より小さい作用位置が設定されています"
                                    ErMsgTitl = "入力エラー"
                                    Return 1
                                End If

                            End If
                        End If
                        '/*/
                    ElseIf Eltenia.kjk.khat_sw <> 0 Then
                        ' Rows after the first are checked only when khat_sw is nonzero: ci(0) may
                        ' not exceed the bottom lv(1), and the last cj may not fall below that
                        ' row's top soil level.
                        If Eltenia.gpw(Cmb_wv(i), z).Kju.ns > 0 Then
                            If Eltenia.gpw(Cmb_wv(i), z).Kju.ci(0) > Eltenia.kjk.lv(1) Then
                                ErrIndex = 0
                                ErType = 0
                                ErNumber = 1
                                ErMsgMoji = "上部工下端高より大きい作用位置が設定されています"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                            If Eltenia.kjk.khat_sw <> 0 Then
                                If Eltenia.gpw(Cmb_wv(i), z).Kju.ns > 0 Then
                                    If Eltenia.gpw(Cmb_wv(i), z).Kju.cj(Eltenia.gpw(Cmb_wv(i), z).Kju.ns - 1) < Eltenia.jib(z).hh(0) Then
                                        ErrIndex = 0
                                        ErType = 0
                                        ErNumber = 1
                                        ErMsgMoji = "杭の土層最上限の標高より小さい作用位置が設定されています"
                                        ErMsgTitl = "入力エラー"
                                        Return 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next z
                '/*/160713
            Next i
        End If
        '/*/
        If Eltenia.jib(0).hh(0) > Eltenia.kjk.lv(3) Then
            ' Runs for every sw; row 0's top soil level may not lie above the mound level lv(3).
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "鋼材の土層最上限の標高はマウンド高よりも高い位置に入力されています"
            ErMsgTitl = "入力エラー"
            Return 1
        End If
        If Eltenia.kjk.bsw = 0 Then  '/*/160409
            ' For bsw = 0 the curtain bottom lv(2) may not lie below lv(3).
            If Eltenia.kjk.lv(2) < Eltenia.kjk.lv(3) Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "カーテン版の下端位置がマウンド高よりも低い位置に設定されています"
                ErMsgTitl = "入力エラー"
                Return 1
            End If
        Else
            ' Otherwise, when lv(3) and lv(4) differ, a top soil level above lv(4) and at or below
            ' lv(3) is rejected if swb is 1; for example lv(3) = -2, lv(4) = -5 and hh(0) = -3
            ' fails.
            If Eltenia.kjk.lv(3) <> Eltenia.kjk.lv(4) Then
                If Eltenia.jib(0).hh(0) <= Eltenia.kjk.lv(3) And Eltenia.jib(0).hh(0) > Eltenia.kjk.lv(4) Then
                    If Eltenia.njk.swb = 1 Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "鋼材の土層最上限位置が波圧作用範囲内に設定されています"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If
                End If
            End If
        End If

        'チェックの性質上ここに書いた
        For z = 0 To Eltenia.kjk.k_n - 1
            ' A row with no soil layers is rejected first, which also keeps the later hh(ns - 1),
            ' fsw(ns - 1) and nn(ns - 1) lookups in range.
            If Eltenia.jib(z).ns = 0 Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "次の土質諸元が入力されておりません"

                ErMsgTitl = "入力エラー"

                ErMsgMoji = ErMsgMoji + vbCr + "杭" + CStr(z + 1) + "列目"
                Return 1
            End If

            For j = 1 To Eltenia.jib(z).ns - 1
                ' Layer tops must strictly decrease downward; equal neighbours are rejected and
                ' the message names layer j + 1.
                If Eltenia.jib(z).hh(j - 1) <= Eltenia.jib(z).hh(j) Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "次の層上限の標高が正しく入力されておりません"
                    ErMsgTitl = "入力エラー"
                    If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                        ErMsgMoji &= vbCr & "鋼管矢板"
                    Else
                        ErMsgMoji = ErMsgMoji & vbCr & "杭" & CStr(z + 1)
                        ErMsgMoji &= "列目"
                    End If

                    ErMsgMoji = ErMsgMoji & vbCr & "層" & CStr(j + 1)
                    Return 1
                End If
            Next j
            ' The top soil level hh(0) must lie strictly below the bottom lv(1).
            If Eltenia.kjk.lv(1) <= Eltenia.jib(z).hh(0) Then
                ErrIndex = 0
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "次の層上限の標高に上部工下端以上の値が設定されております"
                ErMsgTitl = "入力エラー"
                If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                    ErMsgMoji &= vbCr & "鋼管矢板"
                Else
                    ErMsgMoji = ErMsgMoji & vbCr & "杭" + CStr(z + 1)
                    ErMsgMoji &= "列目"
                End If

                Return 1
            End If
            For j = 0 To Eltenia.jib(z).ns - 1
                ' The required soil constant depends on the layer's Ksw: 1 needs kh > 0, 5 needs
                ' ee > 0, and any other value needs at least one of nn, c0 or kk nonzero.
                If Eltenia.jib(z).Ksw(j) = 1 Then
                    If Eltenia.jib(z).kh(j) <= 0 Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "次の層での土質諸元が入力されておりません"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                            ErMsgMoji &= vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & CStr(z + 1)
                            ErMsgMoji &= "列目"
                        End If
                        ErMsgMoji = ErMsgMoji & vbCr & "層" & CStr(j + 1)
                        Return 1
                    End If
                ElseIf Eltenia.jib(z).Ksw(j) = 5 Then
                    If Eltenia.jib(z).ee(j) <= 0 Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "次の層での土質諸元が入力されておりません"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                            ErMsgMoji &= vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & CStr(z + 1)
                            ErMsgMoji &= "列目"
                        End If
                        ErMsgMoji = ErMsgMoji & vbCr & "層" & CStr(j + 1)
                        Return 1
                    End If
                Else
                    If Eltenia.jib(z).nn(j) = 0 And Eltenia.jib(z).c0(j) = 0 And Eltenia.jib(z).kk(j) = 0 Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "次の層での土質諸元が入力されておりません"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                            ErMsgMoji &= vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & CStr(z + 1)
                            ErMsgMoji &= "列目"
                        End If
                        ErMsgMoji = ErMsgMoji & vbCr & "層" & CStr(j + 1)
                        Return 1
                    End If
                End If
            Next j

            '2021/06/24 if文の見直し
            If sw <> 2 Then
                ' Skipped when sw is 2. The pile tip s, computed as above, must lie below the top
                ' of the last layer by at least 1e-5. For example lv(1) = 2, sb = 20 and sc = sd =
                ' 0 give s = -18, which passes against hh(ns - 1) = -15 and fails at -18.
                s = Eltenia.kjk.lv(1) - (Eltenia.kus.sb(z) - Eltenia.kus.sc(z)) * Math.Cos(Eltenia.kus.sd(z) * Math.PI / 180) '/8/0803
                If s >= Eltenia.jib(z).hh(Eltenia.jib(z).ns - 1) Or Math.Abs(s - Eltenia.jib(z).hh(Eltenia.jib(z).ns - 1)) < 0.00001 Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "次の杭先端が最下層の土層を貫入しておりません"
                    ErMsgTitl = "入力エラー"
                    If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                        ErMsgMoji &= vbCr & "鋼管矢板"
                    Else
                        ErMsgMoji = ErMsgMoji & vbCr & "杭" & CStr(z + 1)
                        ErMsgMoji &= "列目"
                    End If

                    Return 1
                End If
            End If
            ' The last layer must have fsw = 3, the bearing layer according to the message, and
            ' its nn must be positive as well.
            If Eltenia.jib(z).fsw(Eltenia.jib(z).ns - 1) <> 3 Then
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "次の杭の最下層に支持地盤が設定されていません"
                ErMsgTitl = "入力エラー"
                If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                    ErMsgMoji &= vbCr & "鋼管矢板"
                Else
                    ErMsgMoji = ErMsgMoji & vbCr & "杭" & CStr(z + 1)
                    ErMsgMoji &= "列目"
                End If

                Return 1
            End If
            If Eltenia.jib(z).nn(Eltenia.jib(z).ns - 1) <= 0 Then
                ErrIndex = 0
                ErType = 0 'iti=0:ｴﾗｰﾒｯｾｰｼﾞ
                ErNumber = 1 'iti=0:OK音鳴らない
                ErMsgMoji = "次の杭の支持地盤にN値0以下が入力されています。"
                ErMsgTitl = "入力エラー"
                If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                    ErMsgMoji &= vbCr & "鋼管矢板"
                Else
                    ErMsgMoji = ErMsgMoji & vbCr & "杭" + CStr(z + 1)
                    ErMsgMoji &= "列目"
                End If

                Return 1
            End If


            '/*/150424

            Wkrad(z) = (270 - Eltenia.kus.sd(z))
            ' This line replaces the degree value from the line above with radians; using 270 - sd
            ' makes the sine equal to -cos(sd), so the offset below points downward.
            Wkrad(z) = (270 - Eltenia.kus.sd(z)) * 3.14159265358979 / 180

            If Eltenia.kus.tl(z) > 0 Then

                ' The joint elevation is rounded to 3 decimals and must lie below the top soil
                ' level. For example lv(1) = 2, tl = 8, sc = 0.5 and sd = 0 give 2 - 7.5 = -5.5,
                ' which passes against hh(0) = -3.
                If Math.Round(Eltenia.kjk.lv(1) + (Eltenia.kus.tl(z) - Eltenia.kus.sc(z)) * Math.Sin(Wkrad(z)), 3) >= Eltenia.jib(z).hh(0) Then

                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "次の杭の継手部は地表面より低い位置に設定してください。"
                    ErMsgTitl = "入力エラー"
                    If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                        ErMsgMoji &= vbCr & "鋼管矢板"
                    Else
                        ErMsgMoji = ErMsgMoji & vbCr & "杭" & CStr(z + 1)
                        ErMsgMoji &= "列目"
                    End If
                    Return 1
                End If

            End If


            '/*/160414-  
            If Eltenia.kjk.sw_Hky <> 0 Then
                ' A row with Hky(z) = 0 skips only the remaining reinforcement checks for that
                ' row. Otherwise the upper limit Hyoko(z,0) may not exceed lv(1) and the lower
                ' limit Hyoko(z,1) may not fall below hh(0).
                If Eltenia.Hky.Hky(z) = 0 Then Continue For
                '上部工下面より上の位置に設定されていないかどうか
                If Eltenia.Hky.Hyoko(z, 0) > Eltenia.kjk.lv(1) Then
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "次の杭での補強・補修位置上限が上部工下端位置よりも大きな値になっています"
                    ErMsgTitl = "入力エラー"
                    If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                        ErMsgMoji &= vbCr & "鋼管矢板"
                    Else
                        ErMsgMoji = ErMsgMoji & vbCr & "杭" + CStr(z + 1)
                        ErMsgMoji &= "列目"
                    End If

                    Return 1

                End If
                If Eltenia.Hky.Hyoko(z, 1) < Eltenia.jib(z).hh(0) Then
                    '補強・補修位置下限が土層最上限位置よりも小さくなっていないかどうか
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "次の杭での補強・補修位置下限が土層最上限位置よりも小さな値になっています"
                    ErMsgTitl = "入力エラー"
                    If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                        ErMsgMoji &= vbCr & "鋼管矢板"
                    Else
                        ErMsgMoji = ErMsgMoji & vbCr & "杭" + CStr(z + 1)
                        ErMsgMoji &= "列目"
                    End If

                    Return 1

                End If
                ' The upper limit must also lie strictly above the lower limit; equal values are
                ' rejected.
                If Eltenia.Hky.Hyoko(z, 0) <= Eltenia.Hky.Hyoko(z, 1) Then '/*/161121
                    ErrIndex = 0
                    ErType = 0
                    ErNumber = 1
                    ErMsgMoji = "次の杭での補強・補修位置上限と補強・補修位置下限が正しく入力されておりません"
                    ErMsgTitl = "入力エラー"
                    If Eltenia.kjk.bsw = 1 And z = 0 Then '/*/161121-
                        ErMsgMoji &= vbCr & "鋼管矢板"
                    Else
                        ErMsgMoji = ErMsgMoji & vbCr & "杭" + CStr(z + 1)
                        ErMsgMoji &= "列目"
                    End If


                    Return 1
                End If

            End If

        Next z

        ' Runs only when Bane is 1 and ssw is not 2. Each row whose sb / (sg / 1000) is below 10
        ' is flagged; sb = 8 with sg = 1000 gives 8 and is flagged, while sb = 12 gives 12 and
        ' passes.
        If Eltenia.kjk.ssw <> 2 And Eltenia.kuk.Bane = 1 Then   '自由掘削
            err = 0
            For i = 0 To Eltenia.kjk.k_n - 1
                If Eltenia.kus.sb(i) / (Eltenia.kus.sg(i) / 1000) < 10 Then     '根入れ比判定
                    eflg(i) = 1
                    err += 1
                End If
            Next

            If err <> 0 Then    '/*/150319
                ' ErrIndex = 1 and the caution title set this result apart from the input errors
                ' above, though the function still returns 1 and lists every flagged row.
                ErrIndex = 1
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "次の鋼材で根入れ比が10以下となります"
                For i = 0 To Eltenia.kjk.k_n - 1
                    If eflg(i) Then
                        If Eltenia.kjk.bsw = 1 And i = 0 Then

                            ErMsgMoji &= vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & CStr(i + 1)
                            ErMsgMoji &= "列目"
                        End If
                    End If
                Next

                ErMsgTitl = "注意"
                Return 1
            End If
        End If


        ' Reached only when no check above has returned.
        Return 0
    End Function


End Module
