' Checks an attached protection key at startup, then provides reminder helpers for the key's
' expiry date and a set of geometry and math routines. Sp_Pro_Env reads a 12-character code from
' AECPRO.KEY and maps it through key_tbl. It matches the result against the serial stored on a
' connected unit, then checks the registration date, expiry date and daily usage count held in the
' unit's cells, and writes today's date back. It fills the shared strings LCDate, LMDate and
' TDDate, and sets SP_MODE to 1 only when every step passes; Expiry_Msg reads these strings, so
' Sp_Pro_Env must run first. CalTool's routines share no state except CalNode, which writes NodeX
' and NodeY; Option Compare Text makes every string comparison in this file ignore case.
Option Compare Text
Imports System.IO
Module AECPRO
    '================================================================================================================
    ' AECLicensingオブジェクトに関連する変数宣言
    Public oSuperPro As Superpro
    ''' <summary>
    ''' Every early Exit Sub leaves SP_MODE at -1 from the DemoMode block, so callers can detect
    ''' success only by SP_MODE being 1; most failures show a message box, but a missing key file
    ''' exits without one.
    ''' </summary>
    Public Sub Sp_Pro_Env()

        'SPメモリーバッファ及びシリアルナンバーバッファとしてそれぞれ13個づつのストリング変数を確保
        Dim RdData As Integer
        Dim my_vendor_code, my_write_pass, i, cnt, retry, RdVal As Integer
        Dim ComposedProKey(12) As String
        Dim RecomposedProKey(12) As String
        Dim SerialData(16) As String
        Dim SP_OK As Integer = 0

        'AECPRO.DLLをインスタンス化
        oSuperPro = New Superpro()

        'キー変換テーブルの作成
        For i = 0 To 35
            ' Fills key_tbl indexes 0 to 35 with one character each; the digit and letter mapping
            ' below uses all 36 positions.
            key_tbl(i) = Mid("YOUR_36_CHARACTER_KEY_TABLE_HERE_XXX", i + 1, 1)
        Next

        Dim my_return As Integer
        Dim RecomposedProKey_FIL, SerialNoChk As String
        Dim FindFlg, NgFlg As Integer
        Dim RegDate, SpDate, wDate As String
        Dim SpNum, TodayNum, wYY, wMM, wDD As Long

        '　　　　SP_MODEの初期化
        Dim DemoMode As Integer = 1
        ' DemoMode is fixed at 1, so SP_MODE starts at -1 here and is raised to 1 only after the
        ' final write succeeds.
        Select Case DemoMode
            Case 0
                SP_MODE = 1
            Case 1
                SP_MODE = -1
        End Select

        '----------------------------------------------------
        '  プロテクト情報の初期化
        '----------------------------------------------------
        my_return = oSuperPro.RNBOsproFormatPacket(1028)

        '-----------------------------------------------
        '　　　　初　期　化
        '  （処理内容）  ドライバとの通信を行い、初期化を行う。
        '-----------------------------------------------
        my_return = oSuperPro.RNBOsproInitialize()
        ' The driver calls in this routine treat any positive status as failure; a later SP_OK
        ' comparison requires exactly 0.
        If my_return > 0 Then
            MsgBox("Driver Initialization Error" & "  SP_STATUS=" & my_return & vbCrLf & "Sentinel System Driver が正しくインストールされているか確認して下さい。", , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
            Exit Sub
            '終了
        End If

        '   通信確認処理 '  SP_NO_NET_CONTACT設定
        my_return = oSuperPro.RNBOsproSetContactServer("no-net")
        If my_return > 0 Then
            MsgBox("SetContactServer Error" & "  SP_STATUS=" & my_return, , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
            SP_MODE = -1
            Exit Sub
        End If

        ' my_vendor_code limits which units FindFirstUnit returns; my_write_pass is passed to the
        ' later Decrement and Write calls.
        my_vendor_code = 28102
        my_write_pass = 62200

        '----------------------------------------------------------
        '
        'ファイル実在を診断
        '
        '----------------------------------------------------------
        For i = 0 To 11
            ComposedProKey(i) = ""
        Next
        SerialNoChk = ""
        ' The bare file name is resolved against the current working directory, not
        ' Application.StartupPath used by the reminder file; Dir$ returns an empty string when it
        ' is absent.
        RecomposedProKey_FIL = Dir$("AECPRO.KEY", FileAttribute.Normal)
        If Len(RecomposedProKey_FIL) = 0 Then
            Exit Sub
        End If

        Using sr As New System.IO.StreamReader("AECPRO.KEY")
            For i = 0 To 11
                ' Reads exactly 12 characters, one per Read call, so line breaks in the file count
                ' as characters.
                ComposedProKey(i) = Convert.ToChar(sr.Read())   ' メモリーの文字を読込
            Next
            sr.Close()
        End Using

        'AECPRO.KEYの読込んだ値を再度キー変換テーブルに従って変換する。
        '再度変換して出てきた値が、シリアルナンバーテーブルに一致したらセルアクセス権を与える

        For i = 0 To 11
            ' Digits 0 to 9 (codes 48 to 57) select key_tbl(0) to key_tbl(9), and A to Z (codes 65
            ' to 90) select key_tbl(10) to key_tbl(35); for example, A is 65 and 65 - 55 = 10. A
            ' character outside both ranges leaves its RecomposedProKey entry unset.
            If Asc(ComposedProKey(i)) >= 48 And Asc(ComposedProKey(i)) <= 57 Then
                RecomposedProKey(i) = key_tbl(Asc(ComposedProKey(i)) - 48)
            End If
            If Asc(ComposedProKey(i)) >= 65 And Asc(ComposedProKey(i)) <= 90 Then
                RecomposedProKey(i) = key_tbl(Asc(ComposedProKey(i)) - 55)
            End If
            If i = 0 Then
                SerialNoChk = RecomposedProKey(i)
            Else
                SerialNoChk = SerialNoChk + RecomposedProKey(i)
            End If
        Next 'ここまでで、フアイルから読込んだシリアルナンバーをkey_tbl変換

        'SerialNoチェック処理へ
        If funChkSrial(SerialNoChk) = False Then
            Exit Sub
        End If

        ' Statuses 12 and 59 get specific driver messages; any other nonzero status falls through
        ' to the generic not-connected message below.
        my_return = oSuperPro.RNBOsproFindFirstUnit(my_vendor_code)
        Select Case my_return
            Case 12
                '   Sentinel System Driverが未インストール状態
                MsgBox("Driver Initialization Error" & "  SP_STATUS=" & my_return & vbCrLf & "Sentinel System Driver が正しくインストールされているか確認して下さい。", , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                Exit Sub
                '終了
            Case 59
                '   Sentinel System Driverのバージョンが古い
                MsgBox("SP_FAIL_ON_DRIVER_COMM" & " SP_STATUS=" & my_return & vbCrLf & vbCrLf & "Sentinel System Driver が古い可能性があります。" & vbCrLf & "最新のドライバーをインストールして下さい。", , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                Exit Sub
                '終了
        End Select
        If my_return <> SP_OK Then
            MsgBox("SuperProが未接続です。" & " SP_STATUS=" & my_return, , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
            Exit Sub
            '終了
        End If

        'SuperProのシリアルナンバーと照合
        FindFlg = 0
        NgFlg = 0
        ' Up to 11 attempts. Each attempt reads cells 48 to 63 into SerialData and compares only
        ' the first 12 characters with RecomposedProKey. On the first mismatch it moves to the
        ' next unit with FindNextUnit and retries, and a failing FindNextUnit ends with the serial
        ' error. cnt reaching 12 means every character matched; because of Option Compare Text,
        ' the match ignores case.
        For retry = 0 To 10
            cnt = 0
            For i = 48 To 63
                my_return = oSuperPro.RNBOsproRead(i, RdData)
                If my_return <> SP_OK Then
                    MsgBox("読み込みエラー。" & " SP_STATUS=" & my_return, , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                    Exit Sub
                End If
                ' Each cell holds one character code, turned back into text with Chr.
                SerialData(cnt) = Chr(RdData)
                cnt = cnt + 1
            Next
            cnt = 0
            For i = 0 To 11
                If RecomposedProKey(i) <> SerialData(i) Then
                    my_return = oSuperPro.RNBOsproFindNextUnit()
                    If my_return <> SP_OK Then
                        MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ：SuperProを確認して下さい。", , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                        Exit Sub
                    End If
                    Exit For
                End If
                cnt = cnt + 1
            Next
            If cnt = 12 Then
                FindFlg = 1
                Exit For
            End If
        Next
        If FindFlg <> 1 Then
            If NgFlg <> 1 Then
                MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ：SuperProを確認して下さい。", , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
            Else
                MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ：ご使用のﾌﾟﾛﾃｸﾄｷｰでは、本ｼｽﾃﾑは動作しません.", , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
            End If
            Exit Sub
        End If

        '登録日付の読込み
        RegDate = ""
        RdVal = 0
        ' The registration date is stored as eight character codes in cells 8 to 15, then parsed
        ' by DateValue and reformatted as yyyy/MM/dd into LCDate.
        For i = 8 To 15
            my_return = oSuperPro.RNBOsproRead(i, RdVal)
            If my_return <> SP_OK Then
                MsgBox("登録日付が未設定です。", , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                Exit Sub
            End If
            RegDate = RegDate & Chr(RdVal)
        Next
        LCDate = Format(DateValue(RegDate), "yyyy/MM/dd")

        '使用期限のチェック
        RdVal = 0
        SpDate = ""
        wDate = ""
        ' The expiry check runs only when cell 25 holds 1; otherwise LMDate stays unset, and
        ' ymsChkFlag then fails in NetMode 0.
        my_return = oSuperPro.RNBOsproRead(25, RdVal)
        If my_return <> SP_OK Then
            MsgBox("読み込みエラー。" & " SP_STATUS=" & my_return, , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
            Exit Sub
        End If
        If RdVal = 1 Then
            For i = 16 To 23
                my_return = oSuperPro.RNBOsproRead(i, RdVal)
                If my_return <> SP_OK Then
                    MsgBox("読み込みエラー。" & " SP_STATUS=" & my_return, , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                    Exit Sub
                End If
                SpDate = SpDate & Chr(RdVal)
            Next
            ' The cells hold yy/MM/dd text, so year, month and day sit at positions 1, 4 and 7.
            ' Two-digit years 90 to 99 become 19xx and the rest 20xx. Packing as year*10000 +
            ' month*100 + day keeps numeric order equal to date order, because month 12 day 31
            ' adds only 1231, below the 10000 step of one year.
            wYY = CLng(Val(Mid(SpDate, 1, 2)))
            wMM = CLng(Val(Mid(SpDate, 4, 2)))
            wDD = CLng(Val(Mid(SpDate, 7, 2)))
            If wYY >= 90 Then
                SpNum = (1900 + wYY) * 10000
            Else
                SpNum = (2000 + wYY) * 10000
            End If
            SpNum = SpNum + wMM * 100 + wDD
            ' LMDate feeds the reminder in Expiry_Msg and the IsDate test in ymsChkFlag.
            LMDate = Format(DateSerial(CInt(wYY), CInt(wMM), CInt(wDD)), "yyyy/MM/dd")
            wDate = Format(Now, "yyyy/MM/dd")
            ' Dropping the first two characters turns yyyy/MM/dd into yy/MM/dd, so positions 1, 4
            ' and 7 line up with the stored format.
            wDate = Mid(wDate, 3)
            wYY = CLng(Val(Mid(wDate, 1, 2)))
            wMM = CLng(Val(Mid(wDate, 4, 2)))
            wDD = CLng(Val(Mid(wDate, 7, 2)))
            If wYY >= 90 Then
                TodayNum = (1900 + wYY) * 10000
            Else
                TodayNum = (2000 + wYY) * 10000
            End If
            TodayNum = TodayNum + wMM * 100 + wDD
            ' Only a strictly earlier expiry fails, so the expiry day itself still passes.
            If SpNum < TodayNum Then
                MsgBox("使用期限が過ぎています。", , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                Exit Sub
            End If
        End If

        '使用回数のチェック
        RdVal = 0
        SpDate = ""
        wDate = ""
        ' The usage count is checked only when cell 26 holds 1; cells 32 to 39 hold the last-use
        ' date that this routine writes at its end.
        my_return = oSuperPro.RNBOsproRead(26, RdVal)
        If my_return <> SP_OK Then
            MsgBox("読み込みエラー。" & " SP_STATUS=" & my_return, , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
            Exit Sub
        End If
        If RdVal = 1 Then
            For i = 32 To 39
                my_return = oSuperPro.RNBOsproRead(i, RdVal)
                If my_return <> SP_OK Then
                    MsgBox("読み込みエラー。" & " SP_STATUS=" & my_return, , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                    Exit Sub
                End If
                SpDate = SpDate & Chr(RdVal)
            Next
            wYY = CLng(Val(Mid(SpDate, 1, 2)))
            wMM = CLng(Val(Mid(SpDate, 4, 2)))
            wDD = CLng(Val(Mid(SpDate, 7, 2)))
            If wYY >= 90 Then
                SpNum = (1900 + wYY) * 10000
            Else
                SpNum = (2000 + wYY) * 10000
            End If
            SpNum = SpNum + wMM * 100 + wDD
            wDate = Format(Now, "yyyy/MM/dd")
            wDate = Mid(wDate, 3)
            wYY = CLng(Val(Mid(wDate, 1, 2)))
            wMM = CLng(Val(Mid(wDate, 4, 2)))
            wDD = CLng(Val(Mid(wDate, 7, 2)))
            If wYY >= 90 Then
                TodayNum = (1900 + wYY) * 10000
            Else
                TodayNum = (2000 + wYY) * 10000
            End If
            TodayNum = TodayNum + wMM * 100 + wDD
            ' Cell 24 is decremented only when today is later than the stored last-use date, so
            ' several starts on the same day cost a single count. A Decrement failure is reported
            ' as the count being used up.
            If TodayNum > SpNum Then
                my_return = oSuperPro.RNBOsproDecrement(my_write_pass, 24)
                If my_return <> SP_OK Then
                    MsgBox("使用回数が過ぎています。", , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                    Exit Sub
                End If
            End If
            ' A system date earlier than the recorded last use is rejected; an equal date passes
            ' without a decrement.
            If TodayNum < SpNum Then
                MsgBox("ｼｽﾃﾑ日付が正しくありません。", , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                Exit Sub
            End If
        End If

        'システム日付をSPに書込み
        cnt = 1
        ' Writes today's yy/MM/dd one character code per cell into 32 to 39, the layout the usage
        ' check reads next time; this runs even when cell 26 disables the count. TDDate keeps the
        ' full yyyy/MM/dd and is set only after all earlier checks passed.
        wDate = Format(Now, "yyyy/MM/dd")
        TDDate = wDate
        wDate = Mid(wDate, 3)
        For i = 32 To 39
            RdData = Asc(Mid(wDate, cnt, 1))
            my_return = oSuperPro.RNBOsproWrite(my_write_pass, CShort(i), RdData, 0)
            If my_return <> SP_OK Then
                MsgBox("書き込みエラー。" & " SP_STATUS=" & my_return, , "ﾌﾟﾛﾃｸﾄｴﾗｰ")
                Exit Sub
            End If
            cnt = cnt + 1
        Next
        ' oSuperPro is disposed on this success path before SP_MODE is set to 1.
        oSuperPro.Dispose()
        SP_MODE = 1
    End Sub
End Module
'''''''''''''''''''''''''''''''''''''''''''''''''''
'    DATE CHECK MODULE
'''''''''''''''''''''''''''''''''''''''''''''''''''
Module basYMSChk
    ''' <summary>
    ''' Filled by Sp_Pro_Env from cells 8 to 15.
    ''' </summary>
    Public LCDate As String         'SUPERPROに記録されている日付
    ''' <summary>
    ''' Filled by Sp_Pro_Env only when cell 25 enables the expiry check; Expiry_Msg counts the
    ''' remaining days against it.
    ''' </summary>
    Public LMDate As String         'プロテクト参照時に記録する日付
    ''' <summary>
    ''' Non-empty only once Sp_Pro_Env has passed every check, which is the condition Expiry_Msg
    ''' tests.
    ''' </summary>
    Public TDDate As String         'システム日付

    ''' <summary>
    ''' Expiry_Msg shows the reminder only while fewer than this many days remain.
    ''' </summary>
    Public Const LRDays As Integer = 30   '残り日数
    ''' <summary>
    ''' ymsChkFlag accepts NetMode 2 only when this equals 1.
    ''' </summary>
    Public g_ModeFlag As Integer    'モードフラグ

    ''' <summary>
    ''' The file lives in Application.StartupPath and holds "0" or "1", the state of the dialog's
    ''' checkbox.
    ''' </summary>
    Public Const ExpiryF As String = "exdmsg.txt"   '使用期限表示チェックボックス状態ファイル名

    '===============================================================================
    '   機能: 使用回数と使用期限のチェックを行う
    '  戻値:
    ' 　【全ての条件を満たす時TRUE 】
    '=========================================

    Public Function ymsChkFlag() As Boolean
        ' Starts False, so any NetMode other than 0 or 2 fails. NetMode 0 also needs LMDate to
        ' parse as a date and the tenth character of Srial_No to be R, which also matches r under
        ' Option Compare Text.
        ymsChkFlag = False

        Select Case NetMode
            Case 0  'Read_Only case
                If IsDate(LMDate) And Mid(Srial_No, 10, 1) = "R" Then   'プロテクトから読込み可能
                    ymsChkFlag = True
                End If
            Case 2  'Net Case
                If g_ModeFlag = 1 Then
                    ymsChkFlag = True
                End If
        End Select
    End Function

    '---------------------------------------------------------------------------------------
    ' プロシージャ      : Expiry_Set
    ' 作成日時          : 2020/06/26 - 14:46
    ' 機能              : チェックボックス状態ファイルを書き込み
    ' 戻り値    　    　: ブール値
    '---------------------------------------------------------------------------------------
    Public Function Expiry_Set(ByVal wSw As String) As Boolean

        ' Overwrites the file with wSw in Shift-JIS encoding, because append is False. On any
        ' exception it shows the message and returns False.
        Expiry_Set = True

        Try
            '使用期限表示チェックボックス状態ファイルを作成
            Dim myOut As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath & "\" + ExpiryF, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            myOut.Write(wSw)
            myOut.Close()
        Catch ex As Exception
            Expiry_Set = False
            Call System.Windows.Forms.MessageBox.Show("例外が発生しました。" + vbCrLf + ex.Message, "エラー(Expiry_Set)", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Function

    '---------------------------------------------------------------------------------------
    ' プロシージャ      : Expiry_Get
    ' 作成日時          : 2020/06/26 - 14:46
    ' 機能              : チェックボックス状態ファイルを読込み
    ' 戻り値    　    　: 文字列（0:チェックOFF、1:チェックON、E:エラー）
    '---------------------------------------------------------------------------------------
    Public Function Expiry_Get() As String

        ' A missing file returns "0", which lets the reminder show.
        If Dir(Application.StartupPath & "\" + ExpiryF, FileAttribute.Normal) <> "" Then
            ' Placeholder; every branch below overwrites it.
            Expiry_Get = ""

            Try

                Dim myIn As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(Application.StartupPath & "\" + ExpiryF, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim myLine As String = myIn.ReadLine()
                myIn.Close()

                ' Only the first line counts, and anything other than exactly "0" or "1" returns
                ' "E". That includes an empty file, where ReadLine gives Nothing.
                Select Case myLine
                    Case "0", "1"
                        Expiry_Get = myLine
                    Case Else
                        Expiry_Get = "E"
                End Select
            Catch ex As Exception
                Expiry_Get = "E"
            End Try
        Else
            Expiry_Get = "0"
        End If

    End Function

    '---------------------------------------------------------------------------------------
    ' プロシージャ      : Expiry_Kill
    ' 作成日時          : 2020/06/26 - 14:46
    ' 機能              : チェックボックス状態ファイルを消去
    ' 戻り値    　    　: ブール値
    '---------------------------------------------------------------------------------------
    Public Function Expiry_Kill() As Boolean

        ' Returns True only when the file existed and was deleted; when it is absent, the function
        ' ends with the Boolean default False.
        If Dir(Application.StartupPath & "\" + ExpiryF, FileAttribute.Normal) <> "" Then

            Try
                Kill(Application.StartupPath & "\" + ExpiryF)
                Expiry_Kill = True
            Catch ex As Exception
                Expiry_Kill = False
            End Try
        End If

    End Function

    '---------------------------------------------------------------------------------------
    ' プロシージャ      : Expiry_Msg
    ' 作成日時          : 2020/06/26 - 14:46
    ' 機能              : 使用期限表示
    ' 戻り値    　    　: non
    '---------------------------------------------------------------------------------------
    Public Sub Expiry_Msg(ByVal wOwner As System.Windows.Forms.Form)

        ' The reminder needs ymsChkFlag and a completed protection check, shown by TDDate being
        ' non-empty.
        If ymsChkFlag() = True Then
            If TDDate <> "" Then    'システム日付取得している

                ' Today counts as a remaining day. An expiry 10 days ahead gives 11 and an expiry
                ' today gives 1; an expiry yesterday gives 0, which still shows, and anything
                ' older gives a negative value and is skipped.
                Dim myLeft As Integer = DateDiff(DateInterval.Day, Today, DateValue(LMDate)) + 1
                If myLeft >= 0 Then
                    ' When 30 or more days remain, the state file is deleted, so an earlier "do
                    ' not show again" choice is reset before the next reminder window.
                    If myLeft < LRDays Then

                        Dim myChk As String = Expiry_Get()
                        If myChk <> "1" Then    '1:次回から非表示
                            ' An unreadable or invalid state file is removed before the dialog, so
                            ' the new choice is written fresh.
                            If myChk = "E" Then
                                Call Expiry_Kill()
                            End If

                            FrmExpiry.ShowDialog(wOwner, LMDate, myLeft, "0")

                            ' The checkbox is read after the modal dialog closes, and only Checked
                            ' is stored as "1".
                            Select Case FrmExpiry.ChkView.CheckState
                                Case CheckState.Checked
                                    myChk = "1"
                                Case Else
                                    myChk = "0"
                            End Select
                            ' If saving fails, the file is removed, so Expiry_Get returns "0" and
                            ' the reminder shows next time.
                            If Expiry_Set(myChk) = False Then
                                Call Expiry_Kill()
                            End If
                        End If

                    Else
                        Call Expiry_Kill()
                    End If
                End If

            End If


        End If

    End Sub


End Module

Module CalTool
    'パブリックな節点座標の取得値
    'ノードティースの歯先位置を計算
    'K1：内立上りの傾き
    'S1：内立上りのy切片
    'k2：内歯先の傾き
    's2：内歯先のy切片
    'X1、X2：計算範囲（X1<X2)交点がこの間にある事
    'Return -1：検索できず１：交点座標はNodeXYに入る
    Public NodeX, NodeY As Double
    ''' <summary>
    ''' Bisects on the difference between y = K1*x + s1 and y = k2*x + s2 over [X1, X2]. For
    ''' example, K1 = 1, s1 = 0, k2 = -1 and s2 = 2 on [0, 2] give a difference of -2 and 2 at the
    ''' ends; the first midpoint a1 = 1 has b1 = 0, so neither bound moves and NodeX = 1, NodeY = 1.
    ''' </summary>
    Function CalNode(ByVal K1 As Double, ByVal s1 As Double, ByVal k2 As Double, ByVal s2 As Double, ByVal X1 As Double, ByVal X2 As Double) As Integer
        'ノードティースの歯先位置を計算
        'K1：内立上り線の傾き
        'S1：内立上り線のｙ切片
        'k2：内歯先の線の傾き
        's2：内歯先の線のｙ切片
        'X1、X2：計算範囲（X1<X2)
        '戻り値 -1：検索できず１：交点座標はNodeXYに入る
        Dim i As Integer
        Dim a1, b1, c11, c21, x0, x3 As Double
        x3 = X1
        x0 = X2
        c11 = K1 * x3 + s1 - (k2 * x3 + s2)
        c21 = K1 * x0 + s1 - (k2 * x0 + s2)
        ' Two straight lines cross at most once unless they coincide, so the same sign at both
        ' ends means no crossing inside the range. A zero product, meaning an endpoint is the
        ' root, continues into the loop.
        If c11 * c21 > 0 Then
            CalNode = -1
            Exit Function
        End If

        ' Up to 500 halvings. Each pass keeps the half whose ends differ in sign and stops early
        ' once |b1| < 1e-7; when b1 is exactly 0, neither bound moves and a1 stays on the root.
        For i = 1 To 500
            a1 = (x3 + x0) / 2
            c11 = K1 * x3 + s1 - (k2 * x3 + s2)
            c21 = K1 * x0 + s1 - (k2 * x0 + s2)
            b1 = K1 * a1 + s1 - (k2 * a1 + s2)
            If c11 * b1 < 0 Then
                If System.Math.Abs(b1) < 0.0000001 Then Exit For
                x0 = a1
            ElseIf c21 * b1 < 0 Then
                If System.Math.Abs(b1) < 0.0000001 Then Exit For
                x3 = a1

            End If
        Next
        NodeX = a1
        ' NodeY comes from the first line; at the crossing both lines agree within the tolerance.
        NodeY = K1 * a1 + s1
        CalNode = 1
    End Function
    '2直線の交点を求める関数。戻り値はステータスでOK:0
    '戻り値とxk、yk（交点座標）
    'xa	直線1点目：X座標
    'ya	直線1点目：Y座標
    'xb	直線2点目：X座標
    'yb	直線2点目：Y座標
    'xc	直線3点目：X座標
    'yc	直線3点目：Y座標
    'xd	直線4点目：X座標
    'yd	直線4点目：Y座標
    'xk	交点：X座標
    'yk	交点：Y座標
    Function funCal_ktn(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, ByVal yc As Double, ByVal xd As Double, ByVal yd As Double, ByRef xk As Double, ByRef yk As Double) As Integer
        '戻り値	ステータス(0:Ok1:定差線2:垂線3:両方)
        Dim Sankaku1 As Double = funCal_vec2(xa, ya, xb, yb, xc, yc, xd, yd)
        ' Sankaku1 is the cross product AB x CD, and Sankaku3 / Sankaku1 gives the parameter along
        ' AB where the lines meet. Sankaku4 / Sankaku2 gives the same parameter along CD.
        Dim Sankaku2 As Double = funCal_vec2(xc, yc, xd, yd, xa, ya, xb, yb)
        Dim Sankaku3 As Double = funCal_vec2(xa, ya, xc, yc, xc, yc, xd, yd)
        Dim Sankaku4 As Double = funCal_vec2(xc, yc, xa, ya, xa, ya, xb, yb)
        ' A near-zero cross product means parallel lines or a zero-length segment, so -1 is
        ' returned and xk, yk are left untouched.
        If Math.Abs(Sankaku1) < 0.0000000001 Then         'div 0
            funCal_ktn = -1             '2つの直線が平行の場合 戻り値=-1:平行(div 0)
            Exit Function
        End If
        ' Example: A(0,0), B(2,0), C(1,-1) and D(1,1) give AB x CD = 4 and AC x CD = 2, so s_x1 =
        ' 0.5 and the point is (1,0).
        Dim s_x1 As Double = Sankaku3 / Sankaku1
        Dim d_xk2 As Double = Sankaku4 / Sankaku2
        ' The point is interpolated from whichever segment's parameter has the smaller magnitude.
        If Math.Abs(s_x1) <= Math.Abs(d_xk2) Then
            xk = xa * (1 - s_x1) + s_x1 * xb
            yk = ya * (1 - s_x1) + s_x1 * yb
        Else
            xk = xc * (1 - d_xk2) + d_xk2 * xd
            yk = yc * (1 - d_xk2) + d_xk2 * yd
        End If
        funCal_ktn = 0
        ' Adds 1 when the crossing lies outside segment AB and 2 when it lies outside CD, so 0
        ' means it lies on both segments.
        If s_x1 < 0.0# Or s_x1 > 1.0# Then funCal_ktn = funCal_ktn + 1
        If d_xk2 < 0.0# Or d_xk2 > 1.0# Then funCal_ktn = funCal_ktn + 2
    End Function
    '２点から垂線上の交点を求める関数
    'xa	直線1点目：X座標
    'ya	直線1点目：Y座標
    'xb	直線2点目：X座標
    'yb	直線2点目：Y座標
    'xc	直線3点目：X座標
    'yc	直線3点目：Y座標
    '戻り値	ステータス(0:垂線上,1:垂線上ではなく交点の座標はオーバー）
    'xk	交点：X座標
    'yk	交点：Y座標
    Function funCal_asi(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, ByVal yc As Double, ByRef xk As Double, ByRef yk As Double) As Integer
        Dim s_x As Double
        Dim bn_k As Double
        Dim bn_de As Double
        ' bn_k = (AB·AC) / |AB|^2 is the parameter of C's foot on line AB. For example, A(0,0),
        ' B(4,0) and C(1,3) give 4/16 = 0.25, so the foot is (1,0) and the status is 0.
        s_x = funCal_vec1(xa, ya, xb, yb, xa, ya, xc, yc)
        bn_de = (xa - xb) * (xa - xb) + (ya - yb) * (ya - yb)
        If Math.Abs(bn_de) < 0.0000000001 Then       'div 0
            funCal_asi = -1                      '戻り値=-1:div 0(xa,ya点とxb,yb点が同じ場所にある)
            Exit Function
        End If
        bn_k = s_x / bn_de
        xk = xa * (1.0# - bn_k) + bn_k * xb
        yk = ya * (1.0# - bn_k) + bn_k * yb
        If bn_k <= 1.0 And bn_k >= 0.0 Then
            funCal_asi = 0
        Else
            funCal_asi = 1
        End If
    End Function
    '直線と並行な直線に沿って移動した位置の交点を求める関数:hirozontal parallel shift
    'xa	直線1点目：X座標
    'ya	直線1点目：Y座標
    'xb	直線2点目：X座標
    'yb	直線2点目：Y座標
    'rl	直線と並行な移動距離
    '戻り値	ステータス(0:Ok)
    'xk	交点：X座標
    'yk	交点：Y座標
    Function funCal_hrz(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal rl As Double, ByRef xk As Double, ByRef yk As Double) As Integer
        Dim s_x As Double
        Dim len2 As Double = Math.Sqrt((xa - xb) * (xa - xb) + (ya - yb) * (ya - yb))
        If Math.Abs(len2) < 0.0000000001 Then
            funCal_hrz = -1 '戻り値=-1:div 0(xa,ya点とxb,yb点が同じ場所にある)
            Exit Function
        End If
        ' s_x places the point rl beyond B along the direction from A to B, and a negative rl
        ' moves it back toward A. For example, A(0,0), B(3,4) and rl = 5 give len 5 and s_x = 2,
        ' so the point is (6,8).
        s_x = (len2 + rl) / len2
        xk = xa * (1 - s_x) + s_x * xb
        yk = ya * (1 - s_x) + s_x * yb
        funCal_hrz = 0
    End Function
    '垂直方向に移動後の座標を求める関数:Vertical parallel shift
    'xa	直線1点目：X座標
    'ya	直線1点目：Y座標
    'xb	直線2点目：X座標
    'yb	直線2点目：Y座標
    'rl	直線と垂直方向の移動距離
    '戻り値	ステータス[0]
    'xk	交点：X座標
    'yk	交点：Y座標
    Function funCal_vrt(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal rl As Double, ByRef xk As Double, ByRef yk As Double) As Integer
        Dim len As Double
        Dim s_x As Double
        len = Math.Sqrt((xa - xb) * (xa - xb) + (ya - yb) * (ya - yb))
        If Math.Abs(len) < 0.0000000001 Then            'div 0
            funCal_vrt = -1
            Exit Function
        End If
        ' The result is B plus rl times the unit vector (ya - yb, xb - xa), which is AB turned 90
        ' degrees counterclockwise. For example, A(0,0), B(1,0) and rl = 2 give (1,2).
        s_x = rl / len
        xk = xb * (1.0# - s_x) + s_x * (xb - yb + ya)
        yk = yb * (1.0# - s_x) + s_x * (yb - xa + xb)
        funCal_vrt = 0
    End Function
    Function funCal_vec1(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, ByVal yc As Double, ByVal xd As Double, ByVal yd As Double) As Double
        ' Dot product of vectors AB and CD.
        funCal_vec1 = (xb - xa) * (xd - xc) + (yb - ya) * (yd - yc)
    End Function
    Function funCal_vec2(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, ByVal yc As Double, ByVal xd As Double, ByVal yd As Double) As Double
        ' Cross product AB x CD; it is positive when CD turns counterclockwise from AB and zero
        ' when they are parallel.
        funCal_vec2 = (xb - xa) * (yd - yc) - (yb - ya) * (xd - xc)
    End Function
    'c 点から直線ab 上に降ろした垂線の長さを求める
    Function funCal_vec3(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, ByVal yc As Double) As Double
        Dim len As Double
        len = Math.Sqrt((xb - xa) * (xb - xa) + (yb - ya) * (yb - ya))
        ' When A and B coincide, the plain distance from A to C is returned instead.
        If len < 1.0E-10 Then
            funCal_vec3 = Math.Sqrt((xc - xa) * (xc - xa) + (yc - ya) * (yc - ya))
            Exit Function
        End If
        ' Signed result: positive when C lies left of the direction from A to B.
        funCal_vec3 = funCal_vec2(xa, ya, xb, yb, xa, ya, xc, yc) / len
    End Function
    '回転と変倍、移動
    Function funCal_cvt(ByVal mx As Double, ByVal my As Double, ByVal zx As Double, ByVal zy As Double, ByVal cs As Double, ByVal sn As Double, ByVal scl As Double, ByVal kx As Double, ByVal ky As Double, ByRef ax As Double, ByRef ay As Double) As Integer
        ' Shifts the point by -(zx, zy), rotates it using the given cosine cs and sine sn, scales
        ' it by scl, then moves it to (kx, ky). For example, m = (1,0), z = (0,0), cs = 0, sn = 1,
        ' scl = 2 and k = (10,10) give (10,12).
        Dim sx As Double = mx - zx
        Dim sy As Double = my - zy
        Dim ssx As Double = sx * cs - sy * sn
        Dim ssy As Double = sx * sn + sy * cs
        ax = kx + ssx * scl
        ay = ky + ssy * scl
        funCal_cvt = 0
    End Function
    '直線と外枠の交点を求める
    Function funCal_lsoto(ByRef sx As Double, ByRef sy As Double, ByRef ex As Double, ByRef ey As Double, ByVal xmin As Double, ByVal ymin As Double, ByVal xmax As Double, ByVal ymax As Double) As Integer
        Dim pr_xs, pr_xe As Integer
        Dim cx(4), cy(4) As Double
        pr_xs = 0
        pr_xe = 0
        Dim n_counter As Integer = 0
        If sx > xmax Then pr_xs = 1
        If sx < xmin Then pr_xs = 1
        If sy > ymax Then pr_xs = 1
        If sy < ymin Then pr_xs = 1
        If ex > xmax Then pr_xe = 1
        If ex < xmin Then pr_xe = 1
        If ey > ymax Then pr_xe = 1
        If ey < ymin Then pr_xe = 1
        ' Clipping happens only when an endpoint lies outside the box; with both inside, the
        ' segment is unchanged and 0 is returned.
        If pr_xs <> 0 Or pr_xe <> 0 Then
            ' The edges are tried in the order left, top (ymax), right, bottom. A hit counts only
            ' when funCal_ktn returns 0, meaning the crossing lies on both the segment and the
            ' edge.
            If funCal_ktn(sx, sy, ex, ey, xmin, ymin, xmin, ymax, cx(n_counter), cy(n_counter)) = 0 Then
                n_counter = n_counter + 1
            End If
            If funCal_ktn(sx, sy, ex, ey, xmin, ymax, xmax, ymax, cx(n_counter), cy(n_counter)) = 0 Then
                n_counter = n_counter + 1
            End If
            If funCal_ktn(sx, sy, ex, ey, xmax, ymax, xmax, ymin, cx(n_counter), cy(n_counter)) = 0 Then
                n_counter = n_counter + 1
            End If
            If funCal_ktn(sx, sy, ex, ey, xmax, ymin, xmin, ymin, cx(n_counter), cy(n_counter)) = 0 Then
                n_counter = n_counter + 1
            End If
            ' No edge crossing means the segment misses the box, so 1 is returned and the
            ' endpoints are untouched.
            If n_counter = 0 Then
                funCal_lsoto = 1
                Exit Function
            End If

            ' Two hits replace both endpoints in edge order. One hit replaces the start when the
            ' start lies outside, otherwise the end.
            If n_counter = 2 Then
                sx = cx(0)
                ex = cx(1)
                sy = cy(0)
                ey = cy(1)
            ElseIf n_counter = 1 And pr_xs = 1 Then
                sx = cx(0)
                sy = cy(0)
            ElseIf n_counter = 1 And pr_xe = 1 Then
                ex = cx(0)
                ey = cy(0)
            End If
        End If
        funCal_lsoto = 0
    End Function
    Public Function erf(ByVal z As Double) As Double
        Dim k As Integer
        Dim myRet, h As Double
        Dim myX As Double = 0.0#
        myRet = 0.0#
        ' rnd455 of |z|*100 sets the interval count, which is forced even because each Simpson
        ' step covers two intervals of width h.
        Dim x1 As Double = rnd455(Math.Abs(z) * 100.0#, 0.0#, 0)
        If Int(x1) Mod 2 = 1 Then
            x1 += 1
        End If
        h = z / x1
        ' Simpson's rule for the integral of exp(-t^2) from 0 to z, scaled by 2/sqrt(pi). A
        ' negative z gives a negative h and therefore a negative result.
        For k = 0 To (x1 / 2) - 1 '*2 0,2,4....
            Dim y1 As Double = Math.Exp(-myX * myX)
            myX = myX + h
            Dim y2 As Double = Math.Exp(-myX * myX)
            myX = myX + h
            Dim y3 As Double = Math.Exp(-myX * myX)
            myRet = myRet + ((y1 + 4.0 * y2 + y3) * h / 3.0)
        Next
        myRet = myRet * 2.0 / Math.Sqrt(Math.PI)
        Return myRet
    End Function
    'Atn2関数相当の処理 for vb.net
    Function funAtn2(ByVal x As Double, ByVal y As Double) As Double
        Dim myret, myret1 As Double
        ' When both inputs are within 0.001 of zero, a message is shown and -100 is returned as a
        ' marker outside the normal range.
        If Math.Abs(x) <= 0.001 And Math.Abs(y) <= 0.001 Then
            MsgBox("in Function funAtn2 データが不正か座標が近すぎます", MsgBoxStyle.Exclamation)
            myret = -100.0      '定義外で東ずる
        Else
            ' Takes the arctangent of whichever ratio has magnitude at most 1, then shifts by pi
            ' to reach the right quadrant, so results fall in (-pi, pi]. For example, x = -1 and y
            ' = 1 give atan(-1) = -pi/4, plus pi, which is 3pi/4.
            If Math.Abs(x) >= Math.Abs(y) Then
                myret1 = Math.Atan(y / x)
                If x < 0.0 Then
                    If myret1 <= 0.0 Then
                        myret1 = myret1 + 3.14159265358979
                    Else
                        myret1 = myret1 - 3.14159265358979
                    End If
                End If
            Else
                ' For example, x = 0.5 and y = -2 give atan(-0.25) = -0.245; pi/2 minus that is
                ' 1.816, and subtracting pi gives -1.326.
                myret1 = Math.Atan(x / y)
                myret1 = 3.14159265358979 / 2.0 - myret1
                If y < 0.0 Then
                    If myret1 <= 0.0 Then
                        myret1 = myret1 + 3.14159265358979
                    Else
                        myret1 = myret1 - 3.14159265358979
                    End If
                End If
            End If
            myret = myret1
        End If
        Return myret
    End Function
    'フランジの不足面積As定数を定義する
    Public Function Set_As(ByVal kei As Integer) As Double
        ' Returns a fixed constant for each listed kei value; any other value, such as 20, returns
        ' 0.0.
        If kei = 13 Then
            Return 1.267
        ElseIf kei = 16 Then
            Return 1.986
        ElseIf kei = 19 Then
            Return 2.865
        ElseIf kei = 22 Then
            Return 3.871
        ElseIf kei = 25 Then
            Return 5.067
        ElseIf kei = 29 Then
            Return 6.424
        ElseIf kei = 32 Then
            Return 7.942
        ElseIf kei = 35 Then
            Return 9.556
        ElseIf kei = 38 Then
            Return 11.401
        ElseIf kei = 41 Then
            Return 13.396
        Else
            Return 0.0
        End If
    End Function

End Module
