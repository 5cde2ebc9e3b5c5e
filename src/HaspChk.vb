' Handles licensing through a key file named AECPRO.KEY, read from the working directory.
' GetNetMode reads the key line and a count line, writes them back with the count normalized to a
' number, sets NetMode and SP_MODE, and builds Srial_No. funLogin rebuilds Srial_No from the
' file's first 12 characters and calls HaspLogIn only when basSrialChk.funChkSrial accepts it.
' funLogout passes SP_MODE, which is assigned only in GetNetMode, so that call must come first.
' key_tbl and Srial_No are shared with other code.
Option Compare Text

Module HaspChk

    '  const

    Public Const HaspType As Integer = 1    ' 1: ソフトウェア型
    Public Const ProgramNum = 204
    Public Const ProgramNum_old = 204

    Const pass1 = 0
    Const pass2 = 0
    Const SeedCode = 0
    Const RetValue1 = 0
    Const RetValue2 = 0
    Const RetValue3 = 0
    Const RetValue4 = 0

    '-----------------------------
    '   接続台数
    '-----------------------------
    Public NetMode As Integer

    '***************************************************************************
    '   ネットライセンス時の同時接続台数取得
    '***************************************************************************
    Public Sub GetNetMode()

        Dim KeyNo As String
        Dim vmax As String

        '   接続台数初期化
        NetMode = -1

        Select Case HaspType
            ' ＵＳＢキータイプ
            Case 0
                SP_MODE = 1
                ' ソフトウエアタイプ
            Case 1
                SP_MODE = -1
        End Select

        '   鍵ファイル有り？
        If My.Computer.FileSystem.FileExists("AECPRO.KEY") Then
            Dim reader As System.IO.StreamReader
            reader = My.Computer.FileSystem.OpenTextFileReader("AECPRO.KEY", System.Text.Encoding.GetEncoding("shift_jis"))
            Dim stBuf As String = reader.ReadLine
            KeyNo = stBuf
            stBuf = reader.ReadLine
            ' Comparing a string to Nothing with = treats Nothing as empty, so a missing or empty
            ' second line gives a count of 0. Val keeps only the leading number, so "12abc"
            ' becomes 12.
            If stBuf = Nothing Then
                vmax = 0
            Else
                vmax = Val(stBuf)
            End If

            reader.Close()
            Dim writer As System.IO.StreamWriter
            ' The file is rewritten with only the key line and the normalized count, and any
            ' further lines are dropped.
            writer = My.Computer.FileSystem.OpenTextFileWriter("AECPRO.KEY", False, System.Text.Encoding.GetEncoding("shift_jis"))
            writer.WriteLine(KeyNo)
            writer.WriteLine(vmax)
            writer.Close()

            '   ネットライセンス台数セット
            NetMode = Str(vmax)
            Dim i As Integer
            '	テーブル作成
            For i = 0 To 35
                key_tbl(i) = Mid("FJW3P12AYVRCXZ8IM9UGKQH7TLE0546ODNBS", i + 1, 1)
            Next i

            Dim KeyBufL(12) As String
            Dim KeyBufI(12) As String
            '	キーNo合致するか確認
            For i = 0 To 11
                KeyBufL(i) = ""
            Next
            Srial_No = ""
            '   キーを読み込み
            For i = 0 To 11
                KeyBufL(i) = Mid(KeyNo, i + 1, 1)
            Next
            ' Digits 0 to 9 index table entries 0 to 9, and capitals A to Z index entries 10 to
            ' 35; for example, B (Asc 66) gives index 11. Lowercase and other characters match
            ' neither range and set no KeyBufI entry for that position.
            If KeyNo <> "" Then
                For i = 0 To 11
                    If Asc(KeyBufL(i)) >= 48 And Asc(KeyBufL(i)) <= 57 Then
                        KeyBufI(i) = key_tbl(Asc(KeyBufL(i)) - 48)
                    End If
                    If Asc(KeyBufL(i)) >= 65 And Asc(KeyBufL(i)) <= 90 Then
                        KeyBufI(i) = key_tbl(Asc(KeyBufL(i)) - 55)
                    End If
                    If i = 0 Then
                        Srial_No = KeyBufI(i)
                    Else
                        Srial_No = Srial_No + KeyBufI(i)
                    End If
                Next i
            End If

        End If

    End Sub
    '***************************************************************************
    '   ＨＡＳＰ開錠
    '***************************************************************************
    Public Function funLogin() As Integer
        Dim i As Integer
        Dim Key(12) As String
        Dim Srialtmp As String
        Dim KeyBuf(12) As String

        '	テーブル作成
        For i = 0 To 35
            key_tbl(i) = Mid("FJW3P12AYVRCXZ8IM9UGKQH7TLE0546ODNBS", i + 1, 1)
        Next i

        Select Case HaspType
            ' ＵＳＢキータイプ
            Case 0
                funLogin = 1
                ' ソフトウエアタイプ
            Case 1
                funLogin = -1
        End Select

        '	キーNo合致するか確認
        For i = 0 To 11
            Key(i) = ""
        Next
        Srial_No = ""
        ' Dir returns an empty string when the file is absent, and funLogin then keeps its -1 or 1
        ' default.
        Srialtmp = Dir("AECPRO.KEY", FileAttribute.Normal)
        If Len(Srialtmp) <> 0 Then
            '   キーを読み込み
            Using sr As New System.IO.StreamReader("AECPRO.KEY")
                For i = 0 To 11
                    ' Characters are read one at a time from the start of the file, so the same
                    ' 12-character key line used by GetNetMode is mapped here.
                    Key(i) = Convert.ToChar(sr.Read())
                Next
                sr.Close()
            End Using
            For i = 0 To 11
                If Asc(Key(i)) >= 48 And Asc(Key(i)) <= 57 Then
                    KeyBuf(i) = key_tbl(Asc(Key(i)) - 48)
                End If
                If Asc(Key(i)) >= 65 And Asc(Key(i)) <= 90 Then
                    KeyBuf(i) = key_tbl(Asc(Key(i)) - 55)
                End If
                If i = 0 Then
                    Srial_No = KeyBuf(i)
                Else
                    Srial_No = Srial_No + KeyBuf(i)
                End If
            Next i

            ' HaspLogIn's result replaces the default only when the mapped serial passes the
            ' check. Otherwise the type-based default is returned.
            If basSrialChk.funChkSrial(Srial_No) <> False Then
                '   ＨＡＳＰドライバーオープン
                funLogin = HaspLogIn(SeedCode, ProgramNum, pass1, pass2, RetValue1, RetValue2, RetValue3, RetValue4)
            End If

        End If

    End Function

    '***************************************************************************
    '   ＨＡＳＰ閉鎖
    '***************************************************************************
    Public Function funLogout()

        Select Case HaspType
            ' ＵＳＢキータイプ
            Case 0
                funLogout = 1
                ' ソフトウエアタイプ
            Case 1
                funLogout = -1
        End Select

        ' This assignment replaces the value set by the Select above. The function has no declared
        ' type, so it returns an Object.
        funLogout = HaspLogOut(SeedCode, ProgramNum, pass1, pass2, RetValue1, RetValue2, RetValue3, RetValue4, SP_MODE)

    End Function

End Module
