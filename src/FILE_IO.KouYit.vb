' Reads and writes the program's Shift-JIS text settings files, storing what it reads into shared
' state. A switch file supplies eight integers to ELTENIA_SW. Sheet pile data is written by
' Wrt_KouYit and read back by Read_KOUYIT in the same fixed line layout, through the shared
' Eltenia.kus and Eltenia.YIT fields. OpenFileAs_CHK compares the version number on the first line
' of two files and then their remaining lines, returning a status code. Option Compare Text makes
' every string comparison here ignore case.
Option Compare Text

Partial Module FILE_IO
    Structure FormState
        Dim Cal As Integer      'F*.frm  Calculation status/ 計算ステータス
        Dim Dirty As Integer     'F*.frm  modified input data/計 算に影響を与えるデータを変更したら真
    End Structure


    '----------------------------------------------------------------------
    '	[機能]	スイッチファイル読込
    '	[戻値]	
    '----------------------------------------------------------------------
    Public Function Read_ELTENIA_SW() As Integer
        ' Changes the process's current drive and folder so the relative name "ELTENIA_SW" opens from
        ' ELTENIA_PATH. The change stays after return.
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        Try
            Dim Fst As String

            ' ファイルを1行ずつ読み込む

            Using sr As New IO.StreamReader("ELTENIA_SW", System.Text.Encoding.GetEncoding("Shift-JIS"))
                Fst = sr.ReadLine()      'データ
                ' Each line holds one integer in its first 11 columns. Val skips spaces and stops
                ' at the first other character, so "          7  $x" gives 7. CInt rounds any
                ' fraction and throws beyond Integer range, which sends control to the Catch.
                ELTENIA_SW(0) = CInt(Val(Mid(Fst, 1, 11)))
                Fst = sr.ReadLine()      'データ
                ELTENIA_SW(1) = CInt(Val(Mid(Fst, 1, 11)))
                Fst = sr.ReadLine()      'データ
                ELTENIA_SW(2) = CInt(Val(Mid(Fst, 1, 11)))
                Fst = sr.ReadLine()      'データ
                ELTENIA_SW(3) = CInt(Val(Mid(Fst, 1, 11)))
                Fst = sr.ReadLine()      'データ
                ELTENIA_SW(4) = CInt(Val(Mid(Fst, 1, 11)))
                Fst = sr.ReadLine()      'データ
                ELTENIA_SW(5) = CInt(Val(Mid(Fst, 1, 11)))
                Fst = sr.ReadLine()      'データ
                ELTENIA_SW(6) = CInt(Val(Mid(Fst, 1, 11)))
                Fst = sr.ReadLine()      'データ
                ELTENIA_SW(7) = CInt(Val(Mid(Fst, 1, 11)))

                sr.Close()
            End Using
        Catch ex As Exception
            ' Any failure, including a missing file, zeroes all eight switches, even those already
            ' read, and returns 1.
            ELTENIA_SW(0) = 0
            ELTENIA_SW(1) = 0
            ELTENIA_SW(2) = 0
            ELTENIA_SW(3) = 0
            ELTENIA_SW(4) = 0
            ELTENIA_SW(5) = 0
            ELTENIA_SW(6) = 0
            ELTENIA_SW(7) = 0
            Return 1
        End Try
        ' Reached only after a full read, so this flag is reset on success alone.
        sw_CK_Jtn = 0   '新規登録
        Return 0
    End Function

    '----------------------------------------------------------------------
    '	[機能]鋼矢板データ読込
    '	[戻値]	
    '----------------------------------------------------------------------
    Public Function Read_KOUYIT(Moji As String) As Integer
        Dim i As Integer

        Dim Direchtotol = System.IO.Path.GetDirectoryName(Moji)
        Dim Filename = System.IO.Path.GetFileNameWithoutExtension(Moji)

        ' The file read is always a .kyt4 file beside the given path, whatever its extension, e.g.
        ' C:\w\job.dat gives C:\w\job.kyt4.
        Dim YFilename As String = Direchtotol & "\" & Filename & ".kyt4"

        Dim Fst As String

        '変数を使い回す事を避ける為にnewを使用してインスタンスを生成します。
        Try

            ' ファイルを1行ずつ読み込む

            Using sr As New IO.StreamReader(YFilename, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Read order must match Wrt_KouYit line for line: switch, two label lines, name,
                ' five section values, count, then np rows.
                Fst = sr.ReadLine()      'データ
                'スイッチ
                Eltenia.kus.kyit = CInt(Val(Mid(Fst, 1, 8)))
                ' The two label lines are discarded; the name line is read directly into name with
                ' surrounding spaces trimmed.
                Fst = sr.ReadLine()      'データせつめい
                Fst = sr.ReadLine()      'データ
                Eltenia.YIT.name = Trim(sr.ReadLine())
                Fst = sr.ReadLine()      'データ
                ' These values take Val's result without CInt, so a fraction such as 12.5 is not
                ' rounded here.
                Eltenia.YIT.I = Val(Mid(Fst, 1, 8))
                Fst = sr.ReadLine()      'データ
                Eltenia.YIT.Z = Val(Mid(Fst, 1, 8))
                Fst = sr.ReadLine()      'データ
                Eltenia.YIT.A = Val(Mid(Fst, 1, 8))
                Fst = sr.ReadLine()      'データ
                Eltenia.YIT.kyoyou = Val(Mid(Fst, 1, 8))
                Fst = sr.ReadLine()      'データ
                Eltenia.YIT.koufk = Val(Mid(Fst, 1, 8))
                Fst = sr.ReadLine()      'データ
                ' When np is zero or less, no level rows are read. Any read or index failure
                ' leaves the fields read so far with their new values and the rest unchanged, and
                ' 1 is returned.
                Eltenia.YIT.np = CInt(Val(Mid(Fst, 1, 8)))
                For i = 0 To Eltenia.YIT.np - 1
                    Fst = sr.ReadLine()      'データ
                    ' Each row holds the level in columns 1 to 8 and the ita value in columns 9 to
                    ' 16.
                    Eltenia.YIT.Lv(i) = Val(Mid(Fst, 1, 8))
                    Eltenia.YIT.ita(i) = Val(Mid(Fst, 9, 8))
                Next
            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

    '----------------------------------------------------------------------
    '	[機能]鋼矢板データ出力
    '	[戻値]	
    '----------------------------------------------------------------------
    Public Function Wrt_KouYit(Filename As String) As Integer
        Dim i As Integer
        Dim s1 As String
        ' Kaisuu starts at 0 and is passed to every F_WriteLine call of this write.
        Dim Kaisuu As Integer = 0


        ' The writer is opened with append set to False, so an existing file is replaced.
        Try

            ' ファイルを1行ずつ書き込む
            Using sw As New IO.StreamWriter(Filename, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                'スイッチ
                s1 = ValToStr(Eltenia.kus.kyit, "#0", 8) & "                    $鋼矢板を使用する  0：使用しない  1:使用する"
                F_WriteLine(sw, s1, Kaisuu)

                ' These two label lines must stay, because Read_KOUYIT skips exactly two lines
                ' before the name.
                s1 = "$鋼矢板の設定"
                F_WriteLine(sw, s1, Kaisuu)
                s1 = "$矢板名称"
                F_WriteLine(sw, s1, Kaisuu)
                ' Written with no trailing comment, because the reader takes the whole line as the
                ' name.
                s1 = Eltenia.YIT.name
                F_WriteLine(sw, s1, Kaisuu)
                s1 = ValToStr(Eltenia.YIT.I, "#0", 8) & "                    $断面二次モーメント"
                F_WriteLine(sw, s1, Kaisuu)
                s1 = ValToStr(Eltenia.YIT.Z, "#0", 8) & "                    $断面係数"
                F_WriteLine(sw, s1, Kaisuu)
                s1 = ValToStr(Eltenia.YIT.A, "#0.0", 8) & "                    $断面積"
                F_WriteLine(sw, s1, Kaisuu)
                s1 = ValToStr(Eltenia.YIT.kyoyou, "#0.0", 8) & "                    $許容応力度"
                F_WriteLine(sw, s1, Kaisuu)
                s1 = ValToStr(Eltenia.YIT.koufk, "#0.0", 8) & "                    $降伏応力度"
                F_WriteLine(sw, s1, Kaisuu)
                ' The reader takes the first 8 columns of this line as its row count for the loop
                ' that follows.
                s1 = ValToStr(Eltenia.YIT.np, "#0", 8) & "                    $低減係数設定数"
                F_WriteLine(sw, s1, Kaisuu)
                For i = 0 To Eltenia.YIT.np - 1
                    ' The two fields are joined with no separator, and the reader splits them at
                    ' column 9, so the level text has to fill the first 8 columns.
                    s1 = ValToStr(Eltenia.YIT.Lv(i), "#0.000", 8) & ValToStr(Eltenia.YIT.ita(i), "#0", 8)
                    F_WriteLine(sw, s1, Kaisuu)
                Next
            End Using

        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function

End Module

Module FILE_IO_CK
    ''' <summary>
    ''' Set by OpenFileAs_CHK; the values stay in these fields after it returns, including when it
    ''' returns 3 or 4 after the first lines were read.
    ''' </summary>
    Public CAL_SYS_VER As Integer
    Public CHK_SYS_VER As Integer 'チェック用変数

    '----------------------------------------------------------------------
    '	[機能]	ファイルを読み込んでバージョンチェックを行なう
    '	[戻値]	同じなら0 帰る、
    '                   CHKのほうのバージョンが新しい場合は1　帰る、
    '                   CHKのほうのバージョンが古い場合は2　帰る、
    '                   ファイルの内容が違う場合は3　帰る、
    '                   プログラムエラーの時は4　帰る、
    '	  		
    '                   Read_strFileName1  チェック用ファイル
    '                   Read_strFileName2  バージョン比較用ファイル
    '
    '----------------------------------------------------------------------
    Public Function OpenFileAs_CHK(ByVal Read_strFileName1 As String, ByVal Read_strFileName2 As String)
        ' Starts at 0, meaning equal versions. Later steps overwrite it, so a content mismatch (3)
        ' or an error (4) replaces a newer or older result.
        Dim Chk_Old_NewFile_ver As Object = 0
        Dim Read_Count As Integer
        Dim Read_intFileHandle1 As Integer
        Dim Read_intFileHandle2 As Integer

        Dim strDataLine1 As String
        Dim strDataLine2 As String

        ' Fixed file numbers are used; if either is already open, FileOpen throws and the result
        ' is 4.
        Read_intFileHandle1 = 10
        Read_intFileHandle2 = 20
        Read_Count = 0
        Try
            'チェック用ファイルを開く
            FileOpen(Read_intFileHandle1, Read_strFileName1, OpenMode.Input)
            'バージョン比較用ファイルを開く
            FileOpen(Read_intFileHandle2, Read_strFileName2, OpenMode.Input)

            strDataLine1 = LineInput(Read_intFileHandle1)      'データ()
            CHK_SYS_VER = CInt(Val(strDataLine1))      'データ

            strDataLine2 = LineInput(Read_intFileHandle2)      'データ()
            CAL_SYS_VER = CInt(Val(strDataLine2))            'データ

            ' Only the first lines are compared as versions, e.g. a check file version of 105
            ' against 103 gives 1, and 103 against 105 gives 2.
            If CHK_SYS_VER > CAL_SYS_VER Then
                'チェックファイルのバージョンの方が新しい場合
                Chk_Old_NewFile_ver = 1
            ElseIf CHK_SYS_VER < CAL_SYS_VER Then
                'チェックファイルのバージョンの方が古い場合
                Chk_Old_NewFile_ver = 2
            End If
            ' The loop ends only at the check file's end. Extra lines in the comparison file are
            ' ignored, while a shorter comparison file makes LineInput throw, giving 4.
            Do While Not EOF(Read_intFileHandle1)
                ' Read_Count counts lines after the version line, so a count of 4 marks the fifth
                ' line of each file.
                Read_Count = Read_Count + 1
                strDataLine1 = LineInput(Read_intFileHandle1)      'データ()
                strDataLine2 = LineInput(Read_intFileHandle2)      'データ
                If (strDataLine1 <> strDataLine2) Then
                    If Read_Count <> 4 Then
                        'チェックファイルが違う場合
                        Chk_Old_NewFile_ver = 3
                        Exit Do
                    Else
                        ' On that line only the first 24 characters must match, and any difference
                        ' further along is allowed.
                        If Mid(strDataLine1, 1, 24) <> Mid(strDataLine2, 1, 24) Then
                            'チェックファイルが違う場合
                            Chk_Old_NewFile_ver = 3
                            Exit Do
                        End If
                    End If
                End If
            Loop

            FileClose(Read_intFileHandle1)
            FileClose(Read_intFileHandle2)

        Catch ex As Exception
            FileClose(Read_intFileHandle1)
            FileClose(Read_intFileHandle2)
            Chk_Old_NewFile_ver = 4            'プログラムエラー
        End Try
        ' Returned as Object, because the function declares no return type.
        Return Chk_Old_NewFile_ver
    End Function

End Module
