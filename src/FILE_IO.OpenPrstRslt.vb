' Loads a saved calculation result from a Shift-JIS text file made of fixed-width 8-column numeric
' fields. The data goes into the shared Eltenia.Prst structure, except the result-type and NG
' flags, which go into the caller's ps. The header gives the counts that size and drive every
' later loop. The file is then read strictly in sequence, one block per executed case, so the
' order of the ReadLine calls must match the file layout exactly.
Imports System.IO

Partial Module FILE_IO
    'Protected Friend And Public Sub/Function Only
    '＜プログラム説明＞
    '   結果読込み
    '
    '＜呼出し元＞    :
    '
    '＜備考＞          : 
    '
    '＜使用するテーブル＞
    '
    '＜使用するフォーム＞:
    '============================================================================================
    Public Sub Open_Prst_Rslt(ByVal FilePath As String, ByRef ps As Include.Prst_data)

        Dim MyStart As Date  '処理スタート時刻
        Dim MyEnd As Date    '処理終了時刻

        MyStart = Date.Now

        Dim i As Integer

        Try
            Dim dataArray As String
            ' The Using block closes the reader on normal exit and also when an exception leaves
            ' the block.
            Using reader As New StreamReader(FilePath, System.Text.Encoding.GetEncoding("Shift-JIS")) 'デフォルトでUTF-8なので、Shift-JISを指定

                Dim j, k As Integer

                'ヘッダーー
                dataArray = reader.ReadLine()   'ﾃﾞｰﾀﾊﾞｰｼﾞｮﾝ},ﾊﾞｰｼﾞｮﾝ 
                ' The data-version line and the title are read only to move past them; neither is
                ' stored.
                dataArray = reader.ReadLine()   'ﾀｲﾄﾙ
                dataArray = reader.ReadLine()   'ｹｰｽ数
                ' Each field is an 8-column slice taken with the 1-based Mid, and Val turns it
                ' into a number. For example, "      12" in columns 1–8 gives 12, and a blank or
                ' non-numeric slice gives 0.
                Eltenia.Prst.CalNum = Val(Mid(dataArray, 1, 8))
                dataArray = reader.ReadLine()   '計算数
                Eltenia.Prst.CalDoNum = Val(Mid(dataArray, 1, 8))
                dataArray = reader.ReadLine()   '縦ｽｷｰﾏ選択
                Eltenia.Prst.ski_sw = Val(Mid(dataArray, 1, 8))
                dataArray = reader.ReadLine()   '梁評価方法
                Eltenia.Prst.b_sw = Val(Mid(dataArray, 1, 8))
                dataArray = reader.ReadLine()   '断面数
                Eltenia.Prst.KuiNum = Val(Mid(dataArray, 1, 8))
                dataArray = reader.ReadLine()   '架構形状パターン数
                Eltenia.Prst.Kka_Ptn = Val(Mid(dataArray, 1, 8))
                dataArray = reader.ReadLine()   '部材形状パターン数
                Eltenia.Prst.Kt_Ptn = Val(Mid(dataArray, 1, 8))
                dataArray = reader.ReadLine()   '荷重ｹｰｽ数
                Eltenia.Prst.KeiNum = Val(Mid(dataArray, 1, 8))
                dataArray = reader.ReadLine()   '計選択（地震用）
                ' ReDim with an upper bound of KeiNum gives KeiNum+1 elements. The loop fills the
                ' first KeiNum of them from one line, so with KeiNum=3 it reads columns 1–8, 9–16
                ' and 17–24.
                ReDim Eltenia.Prst.Slct_Kei(Eltenia.Prst.KeiNum)
                For i = 0 To Eltenia.Prst.KeiNum - 1
                    Eltenia.Prst.Slct_Kei(i) = Val(Mid(dataArray, 1 + i * 8, 8))
                Next

                dataArray = reader.ReadLine()   '結果出力選択
                Eltenia.Prst.DspRsltFlg = Val(Mid(dataArray, 1, 8))

                dataArray = reader.ReadLine()   '表示する結果ケース
                Eltenia.Prst.ReadCaseNo = Val(Mid(dataArray, 1, 8))

                ' Cs gets CalNum+1 elements, and the loop initialises the first CalNum of them
                ' along with their nested result structures. The two Kt_Kwn entries per case are
                ' prepared here as well.
                ReDim Eltenia.Prst.Cs(Eltenia.Prst.CalNum)
                For i = 0 To Eltenia.Prst.CalNum - 1
                    Eltenia.Prst.Cs(i).Init()
                    Eltenia.Prst.Cs(i).Rst.Init()
                    Eltenia.Prst.Cs(i).Rst.Mx_KtGyo.Init()
                    Eltenia.Prst.Cs(i).Rst.Mx_KtKwn.Init()
                    For j = 0 To Eltenia.Prst.Kka_Ptn - 1
                        Eltenia.Prst.Cs(i).Rst.Ptn(j).Init()
                        Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).Init()
                    Next
                    For j = 0 To 2 - 1
                        Eltenia.Prst.Cs(i).Rst.Kt_Kwn(j).Init()
                    Next
                Next


                ' Cs(i) is written for every i below CalDoNum, so CalDoNum must stay within the
                ' bounds of Cs. A block has no length marker, so its size follows from the counts.
                ' With KuiNum=2, Kka_Ptn=3 and Kt_Ptn=1, a block has 7 lines before the branch. A
                ' CalFlg of 0 adds 6+2+2 lines for 17 in all, and any other value adds 1 line for
                ' 8.
                For i = 0 To Eltenia.Prst.CalDoNum - 1

                    ' The separator line is consumed without being checked.
                    dataArray = reader.ReadLine()   '***************************************************

                    dataArray = reader.ReadLine()   'ケース№
                    Eltenia.Prst.Cs(i).ID = Val(Mid(dataArray, 1, 8))
                    For j = 0 To Eltenia.Prst.KuiNum - 1
                        dataArray = reader.ReadLine()   '計連番          計(y))放        規制
                        ' Kei is overwritten on each of the KuiNum lines, so only the value on the
                        ' last line is kept.
                        Eltenia.Prst.Cs(i).Kei = Val(Mid(dataArray, 1, 8))
                        Eltenia.Prst.Cs(i).Atsu(j) = Val(Mid(dataArray, 9, 8))
                        Eltenia.Prst.Cs(i).ZaiFlg(j) = Val(Mid(dataArray, 17, 8))
                    Next

                    dataArray = reader.ReadLine()   '結果タイプ
                    ' The result type is stored in ps rather than in Eltenia.Prst, and the branch
                    ' below tests this copy. ps.Cs therefore needs an element at index i.
                    ps.Cs(i).Rst.CalFlg = Val(Mid(dataArray, 1, 8))

                    dataArray = reader.ReadLine()   'ケース№
                    Eltenia.Prst.Cs(i).Grid.ID = Val(Mid(dataArray, 1, 8))
                    Eltenia.Prst.Cs(i).Grid.RowNo = Val(Mid(dataArray, 9, 8))

                    dataArray = reader.ReadLine()   'NGタイプ
                    ps.Cs(i).Rst.NgFlg = Val(Mid(dataArray, 1, 8))
                    ' A CalFlg of 0 means a full result block follows. Any other value means the
                    ' block ends with a single error line.
                    If ps.Cs(i).Rst.CalFlg = 0 Then

                        For j = 0 To Eltenia.Prst.Kka_Ptn - 1

                            For k = 0 To Eltenia.Prst.KuiNum - 1
                                dataArray = reader.ReadLine()   '軸組荷重(x)        軸組変位(y)        指示荷重
                                Eltenia.Prst.Cs(i).Rst.Ptn(j).Oryk(k) = Val(Mid(dataArray, 1, 8))
                                ' Heni is a single value per pattern, so each of the KuiNum lines
                                ' overwrites it and the last line wins.
                                Eltenia.Prst.Cs(i).Rst.Ptn(j).Heni = Val(Mid(dataArray, 9, 8))
                                Eltenia.Prst.Cs(i).Rst.Ptn(j).Shiji(k) = Val(Mid(dataArray, 17, 8))
                            Next

                        Next

                        For j = 0 To Eltenia.Prst.KuiNum - 1
                            dataArray = reader.ReadLine()   '内摩擦角               F sw           摩擦（軸)           摩擦（梁)
                            Eltenia.Prst.Cs(i).Rst.Neire(j) = Val(Mid(dataArray, 1, 8))
                            Eltenia.Prst.Cs(i).Rst.F_sw(j) = Val(Mid(dataArray, 9, 8))
                            Eltenia.Prst.Cs(i).Rst.Frictn1(j) = Val(Mid(dataArray, 17, 8))
                            Eltenia.Prst.Cs(i).Rst.Frictn2(j) = Val(Mid(dataArray, 25, 8))
                        Next

                        ' ski_sw picks the result layout. With 0 there are Kt_Ptn blocks of
                        ' KuiNum lines with 12 fields each (96 columns). Otherwise there are
                        ' Kt_Ptn blocks with 10 fields each.
                        If Eltenia.Prst.ski_sw = 0 Then
                            ' In this layout the ksw switch columns sit between the values:
                            ' ksw(k,0) to ksw(k,3) come from columns 1, 41, 57 and 73. The lines
                            ' fill Kt_Gyo entries indexed from 0 to Kt_Ptn-1.
                            For j = 0 To Eltenia.Prst.Kt_Ptn - 1

                                For k = 0 To Eltenia.Prst.KuiNum - 1
                                    dataArray = reader.ReadLine()   '外端条件            内端条件           面内断面力          曲げモーメント                            面外断面力
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).ksw(k, 0) = Val(Mid(dataArray, 1, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).j_sw(k) = Val(Mid(dataArray, 9, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).sigc(k) = Val(Mid(dataArray, 17, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).tauv(k) = Val(Mid(dataArray, 25, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).tauvt(k) = Val(Mid(dataArray, 33, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).ksw(k, 1) = Val(Mid(dataArray, 41, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).Jiku(k) = Val(Mid(dataArray, 49, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).ksw(k, 2) = Val(Mid(dataArray, 57, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).Mom(k) = Val(Mid(dataArray, 65, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).ksw(k, 3) = Val(Mid(dataArray, 73, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).sigch(k) = Val(Mid(dataArray, 81, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Gyo(j).tauh(k) = Val(Mid(dataArray, 89, 8))
                                Next

                            Next

                        Else
                            For j = 0 To Eltenia.Prst.Kt_Ptn - 1

                                For k = 0 To Eltenia.Prst.KuiNum - 1
                                    dataArray = reader.ReadLine()   '外端条件         平均面内応力 (y)          方向選択            応力振幅  (y)
                                    ' In this layout the five ksw columns are at 1, 17, 33, 49 and
                                    ' 65, and each one comes just before the value it goes with.
                                    Eltenia.Prst.Cs(i).Rst.Kt_Kwn(j).ksw(k, 0) = Val(Mid(dataArray, 1, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Kwn(j).gisdv(k) = Val(Mid(dataArray, 9, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Kwn(j).ksw(k, 1) = Val(Mid(dataArray, 17, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Kwn(j).Jiku(k) = Val(Mid(dataArray, 25, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Kwn(j).ksw(k, 2) = Val(Mid(dataArray, 33, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Kwn(j).Mom(k) = Val(Mid(dataArray, 41, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Kwn(j).ksw(k, 3) = Val(Mid(dataArray, 49, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Kwn(j).gisdh(k) = Val(Mid(dataArray, 57, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Kwn(j).ksw(k, 4) = Val(Mid(dataArray, 65, 8))
                                    Eltenia.Prst.Cs(i).Rst.Kt_Kwn(j).gisdvt(k) = Val(Mid(dataArray, 73, 8))
                                Next

                            Next

                        End If
                    Else
                        ' The error line is stored whole as the message, without splitting it into
                        ' 8-column fields.
                        dataArray = reader.ReadLine()
                        ps.Cs(i).Rst.ErrMsg = dataArray

                    End If

                Next

            End Using

        Catch ex As Exception
            ' Any exception ends the load and is passed on to the caller. Values assigned before the failure stay as
            ' read.
            i = 1
            ' Throw with no argument rethrows the original exception with its stack trace.
            Throw
        End Try

    End Sub

End Module
