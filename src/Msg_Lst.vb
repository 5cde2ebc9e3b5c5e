''' <summary>
''' Supplies help text and help-page links for the input screens. Three Set_ routines fill the
''' public tables with file URIs into a PDF manual, each followed by a "#page=" fragment. A fourth
''' routine returns one such URI directly. Each of them also makes Include.ELTENIA_PATH the current
''' drive and directory. Disp_Msg turns a control and a tab number into a one-line hint. It first
''' maps the sender's control type to a small code, then hands that code and the control index to
''' one private per-tab routine, which picks the string. Any combination with no matching case
''' yields an empty string.
''' </summary>
Module Msg_Lst
    ''' <summary>
    ''' File URI of the operation manual. Every Set_ routine below rebuilds it from
    ''' Include.ELTENIA_PATH, so its value is whatever the last routine wrote.
    ''' </summary>
    Public HlpPathM As String
    ''' <summary>
    ''' File URI of the product overview PDF, built the same way as HlpPathM. Set_HelpName and
    ''' Set_HelpErrName rebuild it; the two Prst routines leave whatever value it already had.
    ''' </summary>
    Public HlpPathN As String
    ''' <summary>
    ''' Page-link table filled by Set_HelpName, after ReDim to 14 rows (0–13) by 5 columns (0–4).
    ''' The row picks a topic and the column picks one of its pages. Cells the routine does not
    ''' assign stay Nothing; column 4 is never written in any row.
    ''' </summary>
    Public HlpNm(,) As String
    Public HlpEXE As String
    ''' <summary>
    ''' Error-help links filled by Set_HelpErrName. After its ReDim the array has 1001 elements, but
    ''' only indices 0–25 receive a URI; the rest are Nothing.
    ''' </summary>
    Public HlpErrNm() As String
    ''' <summary>
    ''' Shared by Set_HelpPrstErrName and Set_HelpPrstRlst. Each one ReDims it, so calling
    ''' Set_HelpPrstRlst afterwards wipes the links Set_HelpPrstErrName stored.
    ''' </summary>
    Public HlpPrstErrNm() As String

    ' ヘルプファイル（タイトル、EXE）
    ''' <summary>
    ''' Returns the full path of the program that opens fileName (the opener that FindExecutable
    ''' answers), or an empty string when there is none or the lookup fails.
    ''' </summary>
    Public Function FindExecutableFile(ByVal fileName As String) As String

        Dim strFilePath As String
        ' Output buffer that the Win32 FindExecutable call writes the associated program's path
        ' into. It is created with a capacity of 255 characters.
        Dim sb As New System.Text.StringBuilder(255)

        ' FindExecutable reports success with a value greater than 32; values of 32 or less are
        ' error codes. Passing vbNullString as the directory means no default directory is
        ' supplied. Any error result, such as no association or a missing file, is collapsed into
        ' String.Empty.
        If FindExecutable(fileName, vbNullString, sb) <= 32 Then
            strFilePath = String.Empty
        Else
            strFilePath = sb.ToString
        End If
        Return strFilePath
    End Function
    ' ヘルプＮＯ
    Public Sub Set_HelpName()

        ' ReDim without Preserve discards any earlier contents, so each call rebuilds the whole
        ' table from scratch.
        ReDim HlpNm(13, 4)

        HlpPathM = "file:///" & Include.ELTENIA_PATH.Replace("\", "/").TrimStart("/"c) & "/操作説明.pdf"
        HlpPathN = "file:///" & Include.ELTENIA_PATH.Replace("\", "/").TrimStart("/"c) & "/商品概説.pdf"
        ' Only spaces are percent-encoded. Other characters, including the Japanese file names,
        ' are left as they are.
        HlpPathM = HlpPathM.Replace(" ", "%20")
        HlpPathN = HlpPathN.Replace(" ", "%20")

        ' Makes Include.ELTENIA_PATH the process-wide current drive and directory. Any later
        ' relative path anywhere in the program is resolved against it, and every Set_ routine
        ' repeats this step.
        ChDrive(Include.ELTENIA_PATH)
        ChDir(Include.ELTENIA_PATH)

        Dim i As Integer
        i = 0
        ' The "#page=N" fragment asks a PDF viewer to open the manual at page N. Row 0 holds three
        ' pages of one topic, in columns 0–2.
        HlpNm(i, 0) = HlpPathM & "#page=20" '05. 検討パターン
        HlpNm(i, 1) = HlpPathM & "#page=22" '05. 検討パターン
        HlpNm(i, 2) = HlpPathM & "#page=24" '05. 検討パターン
        i = 1
        HlpNm(i, 0) = HlpPathM & "#page=26" '32. 計算条件
        HlpNm(i, 1) = HlpPathM & "#page=32" '33. 計算条件にて所定の断面を決定
        i = 2
        HlpNm(i, 0) = HlpPathM & "#page=33" '34. 海象条件
        i = 3
        HlpNm(i, 0) = HlpPathM & "#page=34" '35. 諸条件
        HlpNm(i, 1) = HlpPathM & "#page=36" '35. 諸条件
        i = 4
        HlpNm(i, 0) = HlpPathM & "#page=37" '36. 杭配置
        HlpNm(i, 1) = HlpPathM & "#page=42" '37. 詳細諸元（杭）
        ' The index jumps from 4 to 6, so HlpNm(5, n) is never assigned and reads back as Nothing.
        i = 6
        HlpNm(i, 0) = HlpPathM & "#page=43" '38. 支持層データ
        i = 7
        HlpNm(i, 0) = HlpPathM & "#page=46" '38.支持層データの作成方法
        HlpNm(i, 1) = HlpPathM & "#page=46" '38.支持層データの作成方法
        i = 8
        HlpNm(i, 0) = HlpPathM & "#page=66" '37. 共通係数（ｆオキ．初期変位）
        i = 9
        ' Row 9 has four page links, in columns 0–3, which is the most of any row.
        HlpNm(i, 0) = HlpPathM & "#page=47" '03. 計算条件にて所定の断面を決定
        HlpNm(i, 1) = HlpPathM & "#page=50" '03. 計算条件にて所定の断面を決定
        HlpNm(i, 2) = HlpPathM & "#page=52" '03. 計算条件にて所定の断面を決定
        HlpNm(i, 3) = HlpPathM & "#page=55" '03. 計算条件にて所定の断面を決定

        i = 10
        HlpNm(i, 0) = HlpPathM & "#page=57" '16. 計算条件
        HlpNm(i, 1) = HlpPathM & "#page=59" '16. 計算条件
        HlpNm(i, 2) = HlpPathM & "#page=60" '16. 計算条件

        i = 11
        HlpNm(i, 0) = HlpPathM & "#page=61" '11. 計算条件 Tp010～Tp018においては支圧推定法ありＴｐ019は無し（赤書）
        HlpNm(i, 1) = HlpPathM & "#page=65" '11. 計算条件 Tp010～Tp018においては支圧推定法ありＴｐ019は無し（赤書）
        i = 12
        HlpNm(i, 0) = HlpPathM & "#page=68" '07. 計算条件
        i = 13
        HlpNm(i, 0) = HlpPathM & "#page=73" '14. 計算条件
        HlpNm(i, 1) = HlpPathM & "#page=74" '14. 計算条件

    End Sub
    ' ヘルプＮＯ
    Public Sub Set_HelpErrName()

        ' ReDim to 1000 gives indices 0–1000 and clears any earlier links.
        ReDim HlpErrNm(1000)

        HlpPathM = "file:///" & Include.ELTENIA_PATH.Replace("\", "/").TrimStart("/"c) & "/操作説明.pdf"
        HlpPathN = "file:///" & Include.ELTENIA_PATH.Replace("\", "/").TrimStart("/"c) & "/商品概説.pdf"
        HlpPathM = HlpPathM.Replace(" ", "%20")
        HlpPathN = HlpPathN.Replace(" ", "%20")

        ChDrive(Include.ELTENIA_PATH)
        ChDir(Include.ELTENIA_PATH)

        ' The base page is 41. Entries come in groups of three that share one page, so index k
        ' maps to page 41 + k \ 3 for k from 0 to 25. Example: HlpErrNm(10) gets 41 + 3 = 44, and
        ' the last pair (24, 25) gets 49.
        Dim i As Integer = 40 + 1

        HlpErrNm(0) = HlpPathM & "#page=" & (i + 0).ToString '01. 共通項目
        HlpErrNm(1) = HlpPathM & "#page=" & (i + 0).ToString '01. 共通項目
        HlpErrNm(2) = HlpPathM & "#page=" & (i + 0).ToString '01. 共通項目

        HlpErrNm(3) = HlpPathM & "#page=" & (i + 1).ToString '02. 基本条件
        HlpErrNm(4) = HlpPathM & "#page=" & (i + 1).ToString '02. 基本条件
        HlpErrNm(5) = HlpPathM & "#page=" & (i + 1).ToString '02. 基本条件

        HlpErrNm(6) = HlpPathM & "#page=" & (i + 2).ToString '03. 計算条件にて所定の断面を決定
        HlpErrNm(7) = HlpPathM & "#page=" & (i + 2).ToString '03. 計算条件にて所定の断面を決定
        HlpErrNm(8) = HlpPathM & "#page=" & (i + 2).ToString '03. 計算条件にて所定の断面を決定

        HlpErrNm(9) = HlpPathM & "#page=" & (i + 3).ToString '04. 入力項目と計算指針
        HlpErrNm(10) = HlpPathM & "#page=" & (i + 3).ToString '04. 入力項目と計算指針
        HlpErrNm(11) = HlpPathM & "#page=" & (i + 3).ToString '04. 入力項目と計算指針

        HlpErrNm(12) = HlpPathM & "#page=" & (i + 4).ToString '05. 検討パターン
        HlpErrNm(13) = HlpPathM & "#page=" & (i + 4).ToString '05. 検討パターン
        HlpErrNm(14) = HlpPathM & "#page=" & (i + 4).ToString '05. 検討パターン

        HlpErrNm(15) = HlpPathM & "#page=" & (i + 5).ToString '06. 断面計算
        HlpErrNm(16) = HlpPathM & "#page=" & (i + 5).ToString '06. 断面計算
        HlpErrNm(17) = HlpPathM & "#page=" & (i + 5).ToString '06. 断面計算

        HlpErrNm(18) = HlpPathM & "#page=" & (i + 6).ToString '07. 計算条件
        HlpErrNm(19) = HlpPathM & "#page=" & (i + 6).ToString '07. 計算条件
        HlpErrNm(20) = HlpPathM & "#page=" & (i + 6).ToString '07. 計算条件

        HlpErrNm(21) = HlpPathM & "#page=" & (i + 7).ToString '08. 形状寸法
        HlpErrNm(22) = HlpPathM & "#page=" & (i + 7).ToString '08. 形状寸法
        HlpErrNm(23) = HlpPathM & "#page=" & (i + 7).ToString '08. 形状寸法

        HlpErrNm(24) = HlpPathM & "#page=" & (i + 8).ToString '09. カーテン版
        HlpErrNm(25) = HlpPathM & "#page=" & (i + 8).ToString '09. カーテン版
    End Sub
    ' ヘルプＮＯ
    Public Sub Set_HelpPrstErrName()

        ' ReDim clears the array, whether it was filled by an earlier call of this routine or of
        ' Set_HelpPrstRlst.
        ReDim HlpPrstErrNm(1000)

        ' Only HlpPathM is rebuilt here, so HlpPathN keeps whatever value the last Set_HelpName or
        ' Set_HelpErrName call gave it.
        HlpPathM = "file:///" & Include.ELTENIA_PATH.Replace("\", "/").TrimStart("/"c) & "/操作説明.pdf"
        HlpPathM = HlpPathM.Replace(" ", "%20")

        ChDrive(Include.ELTENIA_PATH)
        ChDir(Include.ELTENIA_PATH)

        ' The base page is 96. Indices 0–17 follow page 96 + k \ 3. Index 18 joins the 15–17 group
        ' on page 101 instead of moving on, so the group has four entries. Index 19 alone gets
        ' page 102.
        Dim i As Integer = 95 + 1

        HlpPrstErrNm(0) = HlpPathM & "#page=" & (i + 0).ToString '01. 共通項目
        HlpPrstErrNm(1) = HlpPathM & "#page=" & (i + 0).ToString '01. 共通項目
        HlpPrstErrNm(2) = HlpPathM & "#page=" & (i + 0).ToString '01. 共通項目

        HlpPrstErrNm(3) = HlpPathM & "#page=" & (i + 1).ToString '02. 基本条件
        HlpPrstErrNm(4) = HlpPathM & "#page=" & (i + 1).ToString '02. 基本条件
        HlpPrstErrNm(5) = HlpPathM & "#page=" & (i + 1).ToString '02. 基本条件

        HlpPrstErrNm(6) = HlpPathM & "#page=" & (i + 2).ToString '03. 計算条件にて所定の断面を決定
        HlpPrstErrNm(7) = HlpPathM & "#page=" & (i + 2).ToString '03. 計算条件にて所定の断面を決定
        HlpPrstErrNm(8) = HlpPathM & "#page=" & (i + 2).ToString '03. 計算条件にて所定の断面を決定

        HlpPrstErrNm(9) = HlpPathM & "#page=" & (i + 3).ToString '04. 入力項目と計算指針
        HlpPrstErrNm(10) = HlpPathM & "#page=" & (i + 3).ToString '04. 入力項目と計算指針
        HlpPrstErrNm(11) = HlpPathM & "#page=" & (i + 3).ToString '04. 入力項目と計算指針

        HlpPrstErrNm(12) = HlpPathM & "#page=" & (i + 4).ToString '05. 検討パターン
        HlpPrstErrNm(13) = HlpPathM & "#page=" & (i + 4).ToString '05. 検討パターン
        HlpPrstErrNm(14) = HlpPathM & "#page=" & (i + 4).ToString '05. 検討パターン

        HlpPrstErrNm(15) = HlpPathM & "#page=" & (i + 5).ToString '06. 断面計算
        HlpPrstErrNm(16) = HlpPathM & "#page=" & (i + 5).ToString '06. 断面計算
        HlpPrstErrNm(17) = HlpPathM & "#page=" & (i + 5).ToString '06. 断面計算
        HlpPrstErrNm(18) = HlpPathM & "#page=" & (i + 5).ToString '06. 断面計算

        HlpPrstErrNm(19) = HlpPathM & "#page=" & (i + 6).ToString '07. 計算条件

    End Sub
    ' ヘルプＮＯ
    Public Function Set_HelpPrstRlst() As String

        ' This ReDim also empties HlpPrstErrNm, so any links Set_HelpPrstErrName stored are lost
        ' after this call. Call order between the two matters.
        ReDim HlpPrstErrNm(1000)

        HlpPathM = "file:///" & Include.ELTENIA_PATH.Replace("\", "/").TrimStart("/"c) & "/操作説明.pdf"
        HlpPathM = HlpPathM.Replace(" ", "%20")

        ChDrive(Include.ELTENIA_PATH)
        ChDir(Include.ELTENIA_PATH)

        Dim i As Integer = 92 + 1

        ' The result is returned by assigning to the function name. It is also not stored in any
        ' table.
        Set_HelpPrstRlst = HlpPathM & "#page=" & (i + 0).ToString '06. 断面計算(結果)

    End Function
    ''' <summary>
    ''' 設定変更時に表示する情報
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="TabIndex"></param>
    ''' <param name="Index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Disp_Msg(ByVal sender As Object, ByVal TabIndex As Integer, ByVal Index As Integer) As String

        ' Stays empty when no per-tab routine matches, which is the value the caller receives for
        ' unknown combinations.
        Dim rv As String = ""
        ' Starts at 0, so a sender of any type not tested below is handled as a text box. That
        ' includes Nothing, because TypeOf Nothing Is ... is False.
        Dim SubIndex As Integer = 0
        '
        ' 表示対象がテキストボックス
        '
        If TypeOf sender Is TextBox Then
            SubIndex = 0

            '
            ' 表示対象がラジオボタン
            '
        ElseIf TypeOf sender Is RadioButton Then
            SubIndex = 1
            '
            ' 表示対象がコンボボックス
            '
        ElseIf TypeOf sender Is ComboBox Then
            SubIndex = 2
            '
            ' 表示対象がチェックボックス
            '
        ElseIf TypeOf sender Is CheckBox Then
            SubIndex = 3

            '
            ' 表示対象がグループボックス
            '
        ElseIf TypeOf sender Is GroupBox Then
            SubIndex = 4
            '
            ' 表示対象が文字
            '
        ElseIf TypeOf sender Is Button Then
            ' Every per-tab routine leaves code 5 without text, so buttons always receive an empty
            ' string even where the routine's case is labelled as a label.
            SubIndex = 5
        ElseIf TypeOf sender Is AEC_GRID Then
            ' No per-tab routine assigns text for code 6, so this sender type always ends with an
            ' empty string.
            SubIndex = 6
        End If

        ' On tab 5, text boxes and combo boxes are redirected to the tab 11 routine. Example: a
        ' ComboBox with TabIndex 5 and Index 1 reaches Disp_Msg_Hky with sw 2 and returns the
        ' material hint. As a result Disp_Msg_Dst only ever sees codes 1, 3, 4, 5 and 6.
        If (TabIndex = 5 AndAlso (SubIndex = 0 Or SubIndex = 2)) Then
            TabIndex = 11
        End If


        ' A TabIndex outside 0–11 matches no case and returns an empty string. TabIndex is ByVal,
        ' so the redirect above does not change the caller's value.
        Select Case TabIndex

            Case 0
                '※
                rv = Disp_Msg_khn(SubIndex, Index)
            Case 1
                '※
                rv = Disp_Msg_Hko(SubIndex, Index)
            Case 2
                '※
                rv = Disp_Msg_Jbk(SubIndex, Index)
            Case 3
                '※
                rv = Disp_Msg_Cwl(SubIndex, Index)
            Case 4
                '※
                rv = Disp_Msg_Kui(SubIndex, Index)
            Case 5
                '※
                rv = Disp_Msg_Dst(SubIndex, Index)
            Case 6
                '※
                rv = Disp_Msg_Dos(SubIndex, Index)
            Case 7
                '※
                rv = Disp_Msg_Gyk(SubIndex, Index)
            Case 8
                '※
                rv = Disp_Msg_Msk(SubIndex, Index)
            Case 9
                '※
                rv = Disp_Msg_Cal(SubIndex, Index)
            Case 10
                '※
                rv = Disp_Msg_Gnk(SubIndex, Index)
            Case 11
                '※
                rv = Disp_Msg_Hky(SubIndex, Index)

        End Select
        Disp_Msg = rv
    End Function

    ''' <summary>
    ''' Hint text for tab 0. sw is the control-type code from Disp_Msg and Index identifies the
    ''' control. Any pair without a case, including every check box (sw 3), returns an empty string.
    ''' </summary>
    Private Function Disp_Msg_khn(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw
            Case 0              ' テキストボックス
                ' The cases are disjoint, so their order does not matter; Case 43 sitting before
                ' 25 is harmless. Indices with no case, such as 19–23, 26–29 or 32–35, yield an
                ' empty string.
                Select Case Index
                    Case 0
                        rv = "業務名称を入力します（半角60文字まで）"
                    Case 1
                        rv = "上部工天端高（標高 m）を入力します"
                    Case 2
                        rv = "上部工下面高（標高 m）を入力します"
                    Case 3
                        rv = "ｶｰﾃﾝ版の下端高（標高 m）を入力します"
                    Case 4
                        rv = "ﾏｳﾝﾄﾞ天端高（標高 m）を入力します。ﾏｳﾝﾄﾞがなければ地盤高の値を入力します"
                    Case 5
                        rv = "波圧計算で使用する地盤高(標高 m)を入力します。各杭で地盤高が違う場合は1列目の杭の値を入力します"
                    Case 6
                        rv = "H.H.W.Lでの潮位を入力します"
                    Case 7
                        rv = "H.W.Lでの潮位を入力します"
                    Case 8
                        rv = "L.W.Lでの潮位を入力します"
                    Case 9
                        rv = "任意潮位を入力します"
                    Case 10
                        rv = "任意潮位の名称を入力します（半角８文字まで）"
                    Case 11, 12
                        rv = "鋼管頭部の許容変位量を入力します"
                    Case 13, 14
                        rv = "ｺﾝｸﾘｰﾄの基準強度を入力します"
                    Case 15
                        rv = "構造物の沈下量を入力します"
                    Case 16, 17, 18
                        rv = "鉄板の強度を入力します"
                    Case 24
                        rv = "波圧作用時の応力照査に用いる調整係数を入力します"

                    Case 43
                        rv = "揚圧力作用時の応力照査に用いる調整係数を入力します"
                    Case 25          ' ver12.0.0 基本条件  ﾚﾍﾞﾙ1地震時の断面強度用調整係数λｓを追加  2014.09.12
                        rv = "レベル1地震時の応力照査に用いる調整係数を入力します"
                    Case 30
                        rv = "波圧作用-押込時の支持力照査に用いる調整係数を入力します"
                    Case 31
                        rv = "レベル1地震-押込時の支持力照査に用いる調整係数を入力します"
                    Case 46
                        rv = "揚圧力作用-押込時の支持力照査に用いる調整係数を入力します"
                    Case 36
                        rv = "波圧作用-引抜時の支持力照査に用いる調整係数を入力します"
                    Case 37
                        rv = "レベル1地震-引抜時の支持力照査に用いる調整係数を入力します"
                    Case 49
                        rv = "揚圧力作用-引抜時の支持力照査に用いる調整係数を入力します"
                    Case 55
                        rv = "負の周面摩擦作用時の支持力照査に用いる調整係数を入力します"

                    Case 56
                        '   設計計算_中堀り鋼管杭対応    D.Ver12.3.0 2016.10
                        rv = "負の周面摩擦作用時の応力照査に用いる調整係数を入力します"
                End Select

            Case 1              ' ラジオボタン
                Select Case Index
                    ' Options of one radio-button group share an index range and get the same
                    ' hint. For example, indices 2–4 all return the pile-count text.
                    Case 0, 1
                        rv = "設計・検討を行う構造物を選択します"
                    Case 2 To 4
                        rv = "構造物に使用する杭本数を設定します"
                    Case 5, 6
                        rv = "構造物に使用する杭種類を設定します"
                    Case 7 To 9
                        rv = "設計基準を指定します　基準により波圧式、杭頭部の結合計算／カーテン版の断面計算、設計震度の算定方法等が変わります"
                    Case 10, 11
                        rv = "構造物の計算方法を指定します"
                    Case 12 To 14
                        rv = "構造物の計算方法を指定します（自立鋼管式防波堤）"
                    Case 15, 16
                        rv = "｢杭頭固定のみ｣では杭頭ピンの計算なし、｢杭頭固定／ピン｣では杭頭ピンの計算あり"
                    Case 17, 18
                        rv = "杭における波圧の作用を指定します"
                    Case 19, 20
                        rv = "杭の断面計算／支持力計算において、カーテン版の重量を考慮するかどうか指定します"
                    Case 21, 22
                        rv = "チャンの方法での自立鋼管式防波堤の変位量の計算方法を指定します"
                    Case 23, 24     ' 補強補修工追加 H.15.08.08 時点
                        rv = "杭に補強・補修をする/しないを選択します。計算条件が「変位法」「フレーム計算」の場合に設定できます。"
                    Case 25, 26
                        rv = "カーテン式防波堤でカーテン版の有無を選択します"

                End Select

            ' Every combo box on this tab gets the same hint, whatever its index.
            Case 2              ' コンボボックス
                rv = "検討パターンを選択します"

            Case 4              ' グループボックス
                Select Case Index
                    Case 0
                        rv = "業務名称を入力します"
                    Case 1
                        rv = "設計・検討を行う構造物を選択します"
                    Case 2
                        rv = "形状高さ（標高 m）を入力します"
                    Case 3
                        rv = "設計基準を指定します　基準により波圧式、杭頭部の結合計算／カーテン版の断面計算、設計震度の算定方法等が変わります"
                    Case 4
                        rv = "構造物に使用する杭本数を設定します"
                    Case 5
                        rv = "構造物に使用する杭種類を設定します"
                    Case 7
                        rv = "構造物の計算方法を指定します"
                    Case 8
                        rv = "鋼管頭部の許容変位量を入力します"
                    Case 9
                        rv = "ｺﾝｸﾘｰﾄの基準強度を入力します"
                    Case 10
                        rv = "｢杭頭固定のみ｣では杭頭ピンの計算なし、｢杭頭固定／ピン｣では杭頭ピンの計算あり"
                    Case 11
                        rv = "杭の断面計算／支持力計算において、カーテン版の重量を考慮するかどうか指定します"
                    Case 12
                        rv = "杭における波圧の作用を指定します"
                    Case 13
                        rv = "チャンの方法での変位量の計算方法を指定します"
                    Case 14 To 20
                        rv = "部分係数を入力します"
                    Case 21         ' 補強補修工追加 H.15.08.08 時点
                        rv = "鋼材にコンクリート被覆または鉄板被覆を設定します"
                End Select
            Case 5              ' ラベル              
                Select Case Index
                    ' The only case for labels is empty, so labels and buttons on this tab get an
                    ' empty string.
                    Case 0
                End Select
            Case 6              ' gardenia_grid
        End Select


        Return rv
    End Function

    ''' <summary>
    ''' Hint text for tab 1. Any text box on this tab gets the same λ hint regardless of Index.
    ''' Group box 3, combo boxes and check boxes return an empty string.
    ''' </summary>
    Private Function Disp_Msg_Hko(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw
            Case 0              ' テキストボックス

                rv = "波圧の補正係数λを入力します（合田式で使用）"

            Case 1              ' ラジオボタン

                Select Case Index
                    Case 0 To 2
                        rv = "波圧算定式を指定します"
                    Case 3 To 5
                        rv = "波圧作用範囲を指定します"
                    Case 6, 7
                        rv = "揚圧力算定を指定します"
                End Select
            Case 4              ' グループボックス

                Select Case Index
                    Case 0
                        rv = "波圧算定式を指定します"
                    Case 1
                        rv = "波圧作用範囲を指定します"
                    Case 2
                        rv = "波圧の補正係数λを入力します（合田式で使用）"
                    Case 4
                        rv = "揚圧力算定を指定します"
                End Select

            Case 5              ' ラベル              
            Case 6              ' gardenia_grid
        End Select
        Return rv
    End Function

    ''' <summary>
    ''' Hint text for tab 2. Text boxes share one unit-weight hint regardless of Index. Among group
    ''' boxes only index 1 has text.
    ''' </summary>
    Private Function Disp_Msg_Jbk(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw
            Case 0              ' テキストボックス
                rv = "単位体積重量(kN/m3)を入力します"

            Case 4              ' グループボックス
                Select Case Index
                    Case 1
                        rv = "単位体積重量(kN/m3)を入力します"
                End Select

            Case 5              ' ラベル              
            Case 6              ' gardenia_grid
        End Select
        Return rv
    End Function

    ''' <summary>
    ''' Hint text for tab 3. Text boxes and radio buttons are looked up by Index. Text-box ranges
    ''' 12–15 and 17–20 share the same rebar pitch and cover text.
    ''' </summary>
    Private Function Disp_Msg_Cwl(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw
            Case 0              ' テキストボックス
                Select Case Index
                    Case 0 To 7
                        rv = "各部の寸法を入力します"
                    Case 8, 9
                        rv = "単位体積重量(kN/m3)を入力します"
                    Case 10
                        rv = "使用鉄筋の引張降伏強度の特性値fyk(N/mm2)を入力します"
                    Case 11
                        rv = "使用鉄筋の引張強度の特性値fuk(N/mm2)を入力します"
                    Case 12 To 15
                        rv = "鉄筋ピッチ、鉄筋のかぶりを入力します"
                    Case 16
                        rv = "カーテン版の張り出し長を入力します"
                    Case 17 To 20
                        rv = "鉄筋ピッチ、鉄筋のかぶりを入力します"
                    Case 21
                        rv = "コンクリートの膨張率を入力します"
                    Case 22
                        rv = "モルタル厚を入力します"
                    Case 23
                        rv = "カーテン版の張り出し長（鉛直方向）を入力します"
                End Select

            Case 1              ' ラジオボタン
                Select Case Index
                    ' Indices 0–4 are the five shape-type options, and all five show the same
                    ' hint.
                    Case 0 To 4
                        rv = "形状タイプを指定します。type-1の場合、寸法ｄを自動計算します"
                    Case 5, 6
                        rv = "カーテン版の検討方法を指定します"
                    Case 7, 8
                        rv = "カーテン版の張り出し長の算定方法を指定します"
                    Case 9, 10
                        rv = "吊り上げ時の検討を指定します"
                    Case 11, 12
                        rv = "かぶり厚の考え方を指定します"
                    Case 13, 14
                        rv = "純かぶりの設定方法を指定します"
                    Case 15, 16
                        rv = "カーテン版の張り出し長（鉛直方向）の算定方法を指定します"
                    Case 17, 18
                        rv = "カーテン版計算での鉄筋径の設定を指定します"
                    Case 19, 20
                        rv = "鉄筋本数の算出するときの桁の考え方を指定します"
                End Select
            Case 4              ' グループボックス

                Select Case Index
                    Case 0
                        rv = "各部の寸法を入力します"
                    Case 1
                        rv = "単位体積重量(kN/m3)を入力します"
                    Case 3
                        rv = "鉄筋ピッチ、鉄筋のかぶりを入力します"
                    Case 4
                        rv = "吊り上げ時の検討を指定します"
                    Case 5
                        rv = "カーテン版の検討方法を指定します"
                    Case 6
                        rv = "カーテン版の張り出し長の算定方法を指定します"
                    Case 7
                        rv = "鉄筋ピッチ、鉄筋のかぶりを入力します"
                    Case 8
                        rv = "かぶり厚の考え方を指定します"
                    Case 9
                        rv = "純かぶりの設定方法を指定します"
                    Case 11
                        rv = "カーテン版の張り出し長（鉛直方向）の算定方法を指定します"
                    Case 12
                        rv = "カーテン版計算での鉄筋径の設定を指定します"
                    Case 13
                        rv = "鉄筋本数の算出するときの桁の考え方を指定します"
                End Select
            Case 5              ' ラベル              
            Case 6              ' gardenia_grid
        End Select
        Return rv
    End Function

    ''' <summary>
    ''' Hint text for tab 4. From index 1 on, the text-box hints repeat in blocks of 15: 1–15, 16–30
    ''' and 31–45 carry the same sequence. Example: 20 and 35 both give the pile-angle hint. Index 0
    ''' and 80–86 stand alone.
    ''' </summary>
    Private Function Disp_Msg_Kui(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw
            Case 0              ' テキストボックス
                Select Case Index
                    Case 0
                        rv = "杭の縦断方向の間隔を入力します"
                    Case 1, 16, 31
                        rv = "杭間隔を入力します"
                    Case 2, 17, 32
                        rv = "埋込み長を含む杭長を入力します"
                    Case 3, 18, 33
                        rv = "埋込み長を入力します"
                    Case 4, 19, 34
                        rv = "鉛直下方向より左回りを（－）とする角度を入力します"
                    Case 5, 20, 35
                        rv = "杭径(mm)を入力します"
                    Case 6, 21, 36
                        rv = "杭厚さ(mm)を入力します"
                    Case 7, 22, 37
                        rv = "継手位置以降の杭厚さを入力します（継手がなければ 0.0）"
                    Case 8, 23, 38
                        rv = "Ｈ形鋼の高さ(mm)を入力します"
                    Case 9, 24, 39
                        rv = "Ｈ形鋼の幅(mm)を入力します"
                    Case 10, 25, 40
                        rv = "Ｈ形鋼のウェブ幅(mm)を入力します"
                    Case 11, 26, 41
                        rv = "Ｈ形鋼のフランジ幅(mm)を入力します"
                    Case 12, 27, 42
                        rv = "上杭の長さを入力します（継手がなければ 0.0）"
                    Case 13, 28, 43
                        rv = "継手位置の応力計算で使用する応力度の低減率を入力します"
                    Case 14, 29, 44
                        rv = "断面諸元の低減率を入力します"
                    Case 15, 30, 45
                        rv = "継手位置以降の断面諸元の低減率を入力します"
                    Case 80
                        rv = "耐用年数を入力します"
                    Case 81
                        rv = "電気防食有効年数を入力します"
                    Case 82
                        rv = "電気防食率を入力します"
                    Case 85, 86
                        rv = "杭縦断方向間隔における杭本数を入力します"
                End Select

            Case 1              ' ラジオボタン
                ' Every radio button on this tab gets the same pile-head cut hint.
                rv = "上部工内の杭頭部を水平にカットするかどうか指定します。結合計算で考慮します"
            Case 2              ' コンボボックス
                ' These are separate Select blocks, not one. Their index sets do not overlap, so
                ' at most one of them assigns rv. The sequence repeats in steps of 12: 0–11, 12–23
                ' and 24–35. Example: Index 17 matches only "5, 17, 29" and gives the H-beam
                ' height hint. Indices 36–38 stand alone.
                Select Case Index
                    Case 0, 12, 24
                        rv = "杭の種類を指定します"
                End Select
                Select Case Index
                    Case 1, 13, 25
                        rv = "杭径(mm)を指定します"
                End Select
                Select Case Index
                    Case 2, 14, 26
                        rv = "杭厚さ(mm)を指定します"
                End Select
                Select Case Index
                    Case 3, 15, 27
                        rv = "継手位置以降の杭厚さを指定します"
                End Select
                Select Case Index
                    Case 4, 16, 28
                        rv = "継手位置以降の杭の種類を指定します"
                End Select
                Select Case Index
                    Case 5, 17, 29
                        rv = "Ｈ形鋼の高さ(mm)を指定します"
                End Select
                Select Case Index
                    Case 6, 18, 30
                        rv = "Ｈ形鋼の幅(mm)を指定します"
                End Select
                Select Case Index
                    Case 7, 19, 31
                        rv = "Ｈ形鋼のウェブ幅(mm)を指定します"
                End Select
                Select Case Index
                    Case 8, 20, 32
                        rv = "Ｈ形鋼のフランジ幅(mm)を指定します"
                End Select
                Select Case Index
                    Case 9, 21, 33
                        rv = "継手位置以降の杭の種類を指定します"
                End Select
                Select Case Index
                    Case 10, 22, 34
                        rv = "Ｈ形鋼の設置方向を指定します"
                End Select
                Select Case Index
                    Case 11, 23, 35
                        rv = "Ｈ形鋼の規格を指定します"
                End Select
                Select Case Index
                    Case 36 To 38
                        rv = "鋼管矢板の継手有効間隔を指定もしくは数値を直接入力(m)します"
                End Select
            ' Every check box on this tab gets the same catalogue-value hint.
            Case 3              ' チェックボックス
                rv = "カタログ値を使用するかどうか指定します"

            ' Group boxes on this tab have no text, so they return an empty string.
            Case 4              ' グループボックス

            Case 5              ' ラベル              
            Case 6              ' gardenia_grid
        End Select
        Return rv
    End Function
    ''' <summary>
    ''' Hint text for tab 5. Disp_Msg sends text boxes and combo boxes from this tab to Disp_Msg_Hky
    ''' instead, so only radio buttons and group boxes can produce text here.
    ''' </summary>
    Private Function Disp_Msg_Dst(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw

            Case 1              ' ラジオボタン
                Select Case Index
                    Case 0 To 4
                        rv = "打設工法を指定します（指定した工法により支持層データの入力項目が変更）"
                    ' Radio indices 5–19 and 26–29 have no case and return an empty string.
                    Case 20 To 25
                        '   設計計算_中堀り鋼管杭対応    D.Ver12.3.0 2016.10
                        rv = "中堀り鋼管杭（H24年道路橋示方書）の先端処理方式を指定します（杭先端の極限支持力度（ｑｄ）の算定法が切り替わる）"
                    Case 30
                        rv = "杭の最大周面摩擦力度を推定します　（道路橋示方書H8）"
                    Case 31
                        '   設計計算_中堀り鋼管杭対応    D.Ver12.3.0 2016.10
                        rv = "杭の最大周面摩擦力度を推定します　（道路橋示方書H24）"
                End Select
            Case 4              ' グループボックス
                Select Case Index
                    Case 0
                        rv = "打設工法を指定します（指定した工法により支持層データの入力項目が変更）"
                    Case 1
                        rv = "杭の軸方向バネ定数の算定方法を指定します"
                    Case 2
                        rv = "杭の軸方向バネ定数の算定方法を指定します"
                    Case 3
                        rv = "杭の最大周面摩擦力度を推定します"
                End Select

            ' Disp_Msg never calls this routine with sw 0, so this case is not reached.
            Case 0              ' テキストボックス
            Case 5              ' ラベル              
            Case 6              ' gardenia_grid

        End Select
        Return rv
    End Function
    ''' <summary>
    ''' Hint text for tab 6. Text boxes 0–6, radio buttons 0–4 and group boxes 0, 1 and 4 have text;
    ''' any other pair returns an empty string.
    ''' </summary>
    Private Function Disp_Msg_Dos(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw
            Case 0              ' テキストボックス
                Select Case Index
                    Case 0
                        rv = "通常 40.0 ～ 80.0 の値を入力します"
                    Case 1
                        rv = "C型地盤の場合はKc、S型地盤の場合はKsを入力します"
                    Case 2
                        rv = "平均N値を入力します"
                    Case 3
                        rv = "N値の増加率を入力します"
                    Case 4
                        rv = "地盤反力係数の推定に用いる係数α（N値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
                    Case 5
                        rv = "地盤反力係数の推定に用いる係数α（E0値→kh値）を入力します（0.0 の場合は道路橋示方書に従う）"
                    Case 6
                        rv = "粘土層の粘着力基準高（DL:m）を入力します"
                End Select

            Case 1              ' ラジオボタン
                Select Case Index
                    Case 0 To 2
                        rv = "C型・S型地盤での地盤反力係数の算定方法を指定します"
                    Case 3, 4
                        rv = "計算時でのN値の桁丸めを指定します"

                End Select
            Case 4              ' グループボックス
                Select Case Index
                    Case 0
                        rv = "C型・S型地盤での地盤反力係数の算定方法を指定・入力します"
                    Case 1
                        rv = "地盤反力係数の推定に用いる係数αを入力します（0.0 の場合は道路橋示方書に従う）"
                    Case 4
                        rv = "計算時でのN値の桁丸めを指定します"
                End Select
            Case 5              ' ラベル              
            Case 6              ' gardenia_grid
        End Select

        Return rv
    End Function
    ''' <summary>
    ''' Hint text for tab 7. Every branch is empty, so this routine returns an empty string for
    ''' every input.
    ''' </summary>
    Private Function Disp_Msg_Gyk(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw
            Case 0              ' テキストボックス

            Case 1              ' ラジオボタン

            Case 2              ' コンボボックス

            Case 3              ' チェックボックス

            Case 4              ' グループボックス

            Case 5              ' ラベル              
            Case 6              ' gardenia_grid
        End Select
        Return rv
    End Function
    ''' <summary>
    ''' Hint text for tab 8. As with tab 7, no branch assigns text, so the result is always an empty
    ''' string.
    ''' </summary>
    Private Function Disp_Msg_Msk(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw
            Case 0              ' テキストボックス

            Case 1              ' ラジオボタン

            Case 2              ' コンボボックス

            Case 3              ' チェックボックス

            Case 4              ' グループボックス

            Case 5              ' ラベル              
            Case 6              ' gardenia_grid
        End Select
        Return rv
    End Function

    ''' <summary>
    ''' Hint text for tab 9. Radio indices 14–17 and 22–26 have no case and yield an empty string.
    ''' </summary>
    Private Function Disp_Msg_Cal(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw
            Case 0              ' テキストボックス
                Select Case Index
                    Case 0
                        rv = "根入れ長の検討で使用する値Xを入力します"
                    Case 1
                        rv = "根入れ長の検討で使用する値Xを入力します（継手位置以降）"
                    Case 2 To 5
                        rv = "杭頭部の結合計算で使用する部材係数を入力します"
                    Case 6
                        rv = "無筋コンクリートでの支圧強度の上限値を入力します（0.0 の場合は6.0N/mm2が設定されます）"
                End Select

            Case 1              ' ラジオボタン
                Select Case Index
                    Case 0, 1
                        rv = "杭先端の支持条件（自由、ヒンジ）を指定します"
                    Case 2, 3
                        rv = "座屈長計算方法を指定します"
                    Case 4, 5
                        rv = "杭の応力照査の方法を指定します"
                    Case 6, 7
                        rv = "根入れ長の検討方法を指定します"
                    Case 8 To 11
                        rv = "支持力計算で使用する杭重量の考え方を指定します"
                    Case 12, 13
                        rv = "打込鋼管での杭先端N値の設定方法を指定します"
                    Case 18, 19
                        rv = "計算時の断面諸元を指定します"
                    Case 20, 21
                        rv = "応力照査時の断面諸元を指定します"
                    Case 27 To 29
                        rv = "杭の軸方向バネ定数の算定方法を指定します"
                    Case 30 To 33
                        '   設計計算_中堀り鋼管杭対応    D.Ver12.3.0 2016.10
                        rv = "中堀り鋼管杭（H29年道路橋示方書）の先端処理方式を指定します（杭先端の極限支持力度（ｑｄ）の算定法が切り替わる）"
                End Select

            Case 3              ' チェックボックス
                Select Case Index
                    ' Check boxes 0–3 share one joint-calculation hint; check box 4 has its own
                    ' text.
                    Case 0, 1, 2, 3
                        rv = "杭頭部の結合計算で検討する項目をチェックします"
                    Case 4
                        rv = "応力照査図を帳票に出力する場合はチェックします(変位法 or フレーム計算で有効)"
                End Select

            Case 4              ' グループボックス
                Select Case Index
                    Case 0
                        rv = "杭先端の支持条件（自由、ヒンジ）を指定します"
                    Case 1
                        rv = "座屈長計算方法を指定します"

                    Case 2
                        rv = "杭の応力照査の方法を指定します"
                    Case 3
                        rv = "根入れ長の検討方法を指定します"
                    Case 4
                        rv = "根入れ長の検討で使用する値Xを入力します"
                    Case 6 To 8
                        rv = "支持力計算で使用する杭重量の考え方を指定します"
                    Case 9
                        rv = "打込鋼管での杭先端N値の設定方法を指定します"
                    Case 17
                        rv = "応力照査時の断面諸元を指定します"
                    Case 18
                        rv = "応力計算及び支持力計算でカーテン版重量を考慮する場合に指定します。"
                    Case 19
                        rv = "断面計算におけるカーテン版、杭、充填材、補強補修材の重量の考慮を指定します。考慮した場合、カーテン版重量は必ず浮力が作用します"
                End Select

            Case 5              ' ラベル              
            Case 6              ' gardenia_grid

        End Select
        Return rv
    End Function
    ''' <summary>
    ''' Hint text for tab 10. Text-box indices 0–37 are grouped by factor type. Indices 38–49 and
    ''' 67–69 have no case, so they return an empty string.
    ''' </summary>
    Private Function Disp_Msg_Gnk(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw
            Case 0              ' テキストボックス
                Select Case Index
                    Case 0 To 19
                        rv = "各限界状態の荷重係数を入力します"
                    Case 20 To 25
                        rv = "各限界状態の材料係数を入力します"
                    Case 26 To 33
                        rv = "各限界状態の部材係数を入力します"
                    Case 34 To 37
                        rv = "各限界状態の構造物係数を入力します"

                    Case 50
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "コンクリートの乾燥収縮及びクリープによるひび割れを考慮するための係数を入力します"
                    Case 51
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "許容ひび割れ幅の係数を入力します"
                    Case 52
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "鉄筋応力度増加量の制限値を入力します"
                    Case 53
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "変動荷重の頻度の影響を考慮する係数を入力します"
                    Case 54
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "水セメント比を入力します"
                    Case 55
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "中性化深さの設計用値のばらつきを考慮した部分係数を入力します"
                    Case 56
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "環境作用の程度を表す係数を入力します"
                    Case 57
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "コンクリートの中性化速度係数の予測値の精度に関する安全係数を入力します"
                    Case 58
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "かぶりの設計値を入力します"
                    Case 59
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "中性化残りを入力します"
                    Case 60
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "鉄筋腐食発生限界濃度を入力します"
                    Case 61
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "表面塩化物イオン濃度を入力します"
                    Case 62
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "コンクリート中の塩化物イオンの移動に及ぼすひび割れの影響を表す定数を入力します"
                    Case 63
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "コンクリートの塩化物イオンに対する拡散係数の特性値を入力します"
                    Case 64
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "コンクリートの塩化物イオン濃度に対する拡散係数を算定するための換算係数を入力します"
                    Case 65
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "コンクリートの拡散係数の予測値の精度に関する安全係数を入力します"
                    Case 66
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "鋼材位置における塩化物イオン濃度の設計用値のばらつきを考慮した安全係数を入力します"
                    ' Two text boxes, 70 and 71, reuse the wave-pressure λ hint also shown on tab
                    ' 1.
                    Case 70, 71       ' 追加 H30/12/25時点     ver11,2
                        rv = "波圧の補正係数λを入力します（合田式で使用）"

                    Case 72
                        '   ver12.0.0 波圧計算対応 2015.02
                        rv = "疲労限界状態で検討する潮位を入力します"
                End Select

            Case 1              ' ラジオボタン
                Select Case Index
                    Case 0, 1
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "塩化物イオン濃度の照査方法を指定します"
                    Case 2, 3
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "塩化物イオンの拡散係数 Ddの算定方法を指定します"
                    Case 4, 5
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "使用するコンクリートの種類を指定します"
                    Case 6, 7
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "コンクリートの塩化物イオンに対する拡散係数の特性値 Dkの算定の指定及び諸元を入力します"
                    Case 8, 9
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "曲げひび割れの検討方法を指定します"
                End Select

            Case 4              ' グループボックス
                Select Case Index
                    Case 0
                        rv = "各限界状態の荷重係数を入力します"
                    Case 1
                        rv = "各限界状態の部材係数を入力します"
                    Case 2
                        rv = "各限界状態の構造物係数を入力します"
                    Case 3
                        rv = "各限界状態の材料係数を入力します"
                    Case 11
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "曲げひび割れの検討方法を指定します"
                    Case 24
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "塩化物イオンの拡散係数 Ddの算定方法を指定します"
                    Case 25
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "使用するコンクリートの種類を指定します"
                    Case 26
                        ' ver12.0.0 塩害対策 2014.08.20
                        rv = "コンクリートの塩化物イオンに対する拡散係数の特性値 Dkの算定の指定及び諸元を入力します"
                    Case 40     ' 追加 H30/12/25時点     ver11,2
                        rv = "波圧の補正係数λを入力します（合田式で使用）"
                    Case 41
                        '   ver12.0.0 波圧計算対応 2015.02
                        rv = "疲労限界状態で検討する潮位を入力します"

                End Select
            Case 5              ' ラベル              
            Case 6              ' gardenia_grid
        End Select

        Return rv
    End Function
    ''' <summary>
    ''' Hint text for tab 11. Disp_Msg also routes tab 5's text boxes and combo boxes here. Text-box
    ''' hints repeat in blocks of 13 (0–12, 13–25, 26–38). Example: Index 15 gives the Young's
    ''' modulus hint, the same as 2 and 28.
    ''' </summary>
    Private Function Disp_Msg_Hky(ByVal sw As Integer, ByVal Index As Integer) As String
        Dim rv As String = ""

        Select Case sw
            Case 0              ' テキストボックス
                Select Case Index
                    Case 0, 13, 26
                        rv = "補強材の上限位置を入力します"
                    Case 1, 14, 27
                        rv = "補強材の下限位置を入力します"
                    Case 2, 15, 28
                        rv = "補強材のヤング係数を入力します"
                    Case 3, 16, 29
                        rv = "補強材の単位体積重量を入力します"
                    Case 4, 17, 30
                        rv = "コンクリート厚を入力します"
                    Case 5, 18, 31
                        rv = "コンクリート内部の鉄筋本数を入力します"
                    Case 6, 19, 32
                        rv = "コンクリートの有効かぶりを入力します"
                    Case 7, 20, 33
                        rv = "スタッドの軸径を入力します"
                    Case 8, 21, 34
                        rv = "スタッドの高さを入力します"
                    Case 9, 22, 35
                        rv = "水セメント比を入力します"
                    Case 10, 23, 36
                        rv = "鉄板厚を入力します"
                    Case 11, 24, 37
                        rv = "溶接のど厚を入力します"
                    Case 12, 25, 38
                        rv = "溶接低減率を入力します"

                    Case 55
                        rv = "スタッドの引張応力を入力します"
                End Select

            Case 1              ' ラジオボタン
                Select Case Index
                    Case 0, 1
                        rv = "溶接長の照査に使用する必要溶接長を指定します"
                End Select
            Case 2              ' コンボボックス
                ' Combo boxes alternate by parity: even indices 0, 2 and 4 pick the reinforcement
                ' method, and odd indices 1, 3 and 5 pick the steel grade.
                Select Case Index
                    Case 0, 2, 4
                        rv = "鋼管杭の補強方法を指定します"
                    Case 1, 3, 5
                        rv = "鋼材の材質を指定します"
                End Select
            ' Check boxes, group boxes, labels and grids on this tab have no text, so they return
            ' an empty string.
            Case 3              ' チェックボックス

            Case 4              ' グループボックス

            Case 5              ' ラベル              
            Case 6              ' gardenia_grid

        End Select

        Return rv
    End Function

End Module
