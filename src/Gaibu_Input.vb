' Loads fixed-width Shift-JIS text files into the shared Eltenia.kus data and Hko_Flg, and copies
' the per-index arrays of one kui_sunpou into another. Read_KKui_Data fills Kt_Kui with a section
' table per entry. Read_H_ko_Data packs the members of several series one after another into a
' single Hk_Kui list. Each reader swallows every exception, so a missing or malformed file leaves
' the shared data unchanged or only partly filled, and no error reaches the caller.
Option Strict Off
Option Explicit On
Imports System.IO
Module Gaibu_Input

    '既設鋼桁データ
    Public Sub Read_KKui_Data(ByVal FileName As String)

        Dim i As Integer
        Dim j As Integer
        Dim tmpStr As String

        Try

            Using sr As New IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                tmpStr = sr.ReadLine()
                ' Val yields 0 for a blank or non-numeric line, and reading then continues with a
                ' count of 0.
                Eltenia.kus.Kt_Num = Val(tmpStr)

                ' ReDim to Kt_Num gives Kt_Num+1 entries, and the loop reads that many blocks; a
                ' count of 2 means three entry blocks follow.
                ReDim Eltenia.kus.Kt_Kui(Eltenia.kus.Kt_Num)
                For i = 0 To Eltenia.kus.Kt_Num
                    tmpStr = sr.ReadLine()
                    ' The entry header holds two 11-column fields at columns 1–11 and 12–22, the
                    ' second being the number of rows that follow.
                    Eltenia.kus.Kt_Kui(i).Kuikei = Val(Mid(tmpStr, 1, 11))
                    Eltenia.kus.Kt_Kui(i).ns = Val(Mid(tmpStr, 12, 11))

                    ' Arrays get ns+1 slots but only indices 0 to ns-1 are filled, so the last
                    ' slot stays 0.
                    ReDim Eltenia.kus.Kt_Kui(i).Atsu(Eltenia.kus.Kt_Kui(i).ns), Eltenia.kus.Kt_Kui(i).A(Eltenia.kus.Kt_Kui(i).ns), Eltenia.kus.Kt_Kui(i).Im(Eltenia.kus.Kt_Kui(i).ns), Eltenia.kus.Kt_Kui(i).Z(Eltenia.kus.Kt_Kui(i).ns), Eltenia.kus.Kt_Kui(i).r(Eltenia.kus.Kt_Kui(i).ns)
                    For j = 0 To Eltenia.kus.Kt_Kui(i).ns - 1
                        ' pos steps by 11, so the five row fields start at columns 1, 12, 23, 34
                        ' and 45.
                        Dim pos = 1
                        tmpStr = sr.ReadLine()
                        Eltenia.kus.Kt_Kui(i).Atsu(j) = Val(Mid(tmpStr, pos, 11))
                        pos += 11
                        Eltenia.kus.Kt_Kui(i).A(j) = Val(Mid(tmpStr, pos, 11))
                        pos += 11
                        Eltenia.kus.Kt_Kui(i).Im(j) = Val(Mid(tmpStr, pos, 11))
                        pos += 11
                        Eltenia.kus.Kt_Kui(i).Z(j) = Val(Mid(tmpStr, pos, 11))
                        pos += 11
                        Eltenia.kus.Kt_Kui(i).r(j) = Val(Mid(tmpStr, pos, 11))
                        pos += 11
                    Next
                Next
                sr.Close()
            End Using
        Catch ex As Exception
        End Try

    End Sub

    '既設鋼桁部材配置データ
    Public Sub Read_H_ko_Data(ByVal FileName As String)

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim t5 As Integer

        Dim tmpStr As String

        Dim kk As Integer = 0
        Dim listCleared As Boolean = False

        Try

            Using sr As New IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                tmpStr = sr.ReadLine()
                ' The first line gives the number of series, each of which has a header line with
                ' its member count.
                Dim t5total As Integer = Val(Mid(tmpStr, 1, 10))
                ' The list is fixed at 51 entries whatever the file says; a 52nd member throws,
                ' and the catch keeps the members of the series already completed.
                ReDim Eltenia.kus.Hk_Kui(50)
                ' Marks that the old list is gone, so the catch must reset Hk_Num to match the new
                ' one.
                listCleared = True

                For i = 0 To t5total - 1
                    tmpStr = sr.ReadLine()
                    t5 = Val(Mid(tmpStr, 1, 10))


                    For n = 0 To t5 - 1
                        tmpStr = sr.ReadLine()
                        ' kk is the number of members from earlier series, so series of 3 and then
                        ' 2 members fill indices 0–2 and then 3–4.
                        Eltenia.kus.Hk_Kui(n + kk).Sers = Trim(Mid(tmpStr, 1, 10))
                        j = Val(Mid(tmpStr, 11, 10))
                        Eltenia.kus.Hk_Kui(n + kk).ns = j

                        ' Each entry is new after the ReDim above, so Preserve keeps nothing here
                        ' and each array gets j+1 slots.
                        ReDim Preserve Eltenia.kus.Hk_Kui(n + kk).H(j), Eltenia.kus.Hk_Kui(n + kk).B(j), Eltenia.kus.Hk_Kui(n + kk).t1(j), Eltenia.kus.Hk_Kui(n + kk).t2(j), Eltenia.kus.Hk_Kui(n + kk).A(j), Eltenia.kus.Hk_Kui(n + kk).Ix(j), Eltenia.kus.Hk_Kui(n + kk).Iy(j), Eltenia.kus.Hk_Kui(n + kk).zx(j), Eltenia.kus.Hk_Kui(n + kk).zy(j)
                        For k = 0 To j - 1
                            tmpStr = sr.ReadLine()
                            Eltenia.kus.Hk_Kui(n + kk).H(k) = Val(Mid(tmpStr, 1, 10))
                            Eltenia.kus.Hk_Kui(n + kk).B(k) = Val(Mid(tmpStr, 11, 10))
                            Eltenia.kus.Hk_Kui(n + kk).t1(k) = Val(Mid(tmpStr, 21, 10))
                            Eltenia.kus.Hk_Kui(n + kk).t2(k) = Val(Mid(tmpStr, 31, 10))
                            ' Columns 41–50 of each row are skipped.
                            Eltenia.kus.Hk_Kui(n + kk).A(k) = Val(Mid(tmpStr, 51, 10))
                            Eltenia.kus.Hk_Kui(n + kk).Ix(k) = Val(Mid(tmpStr, 61, 10))
                            Eltenia.kus.Hk_Kui(n + kk).Iy(k) = Val(Mid(tmpStr, 71, 10))
                            Eltenia.kus.Hk_Kui(n + kk).zx(k) = Val(Mid(tmpStr, 81, 10))
                            Eltenia.kus.Hk_Kui(n + kk).zy(k) = Val(Mid(tmpStr, 91, 10))
                        Next

                    Next

                    ' kk moves on only after a whole series has been read.
                    kk = kk + t5

                Next

                sr.Close()
                ' A read that fails before the list is reallocated leaves Hk_Num at its previous
                ' value; after that, Hk_Num counts only the series read in full.
                Eltenia.kus.Hk_Num = kk

            End Using

        Catch ex As Exception
            If listCleared Then Eltenia.kus.Hk_Num = kk
        End Try

    End Sub

    Public Sub Read_Hko_name()
        Try
            ' Only the first 10 characters of the first line are kept; if the file cannot be
            ' opened, Hko_Flg keeps its previous value.
            Using sr As New IO.StreamReader(ELTENIA_PATH + "\Hko_name.dat", System.Text.Encoding.GetEncoding("Shift-JIS"))
                Hko_Flg = Mid(sr.ReadLine(), 1, 10)
                sr.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Copy_Kui_Sunpou_Data(ByVal Kus As kui_sunpou, ByRef Cks As kui_sunpou)
        Dim i As Integer

        ' Cks.tp sets the bound, so every other array in both arguments must be at least that
        ' long, or an uncaught index error stops the copy partway.
        For i = 0 To Cks.tp.Length - 1
            Cks.tp(i) = Kus.tp(i)
            Cks.sa(i) = Kus.sa(i)
            Cks.sb(i) = Kus.sb(i)
            Cks.sc(i) = Kus.sc(i)
            Cks.sd(i) = Kus.sd(i)
            Cks.se(i) = Kus.se(i)
            Cks.sf(i) = Kus.sf(i)
            Cks.sg(i) = Kus.sg(i)
            Cks.ta(i) = Kus.ta(i)
            Cks.tb(i) = Kus.tb(i)
            Cks.tl(i) = Kus.tl(i)
            Cks.sh(i) = Kus.sh(i)
            Cks.si(i) = Kus.si(i)

            Cks.tp2(i) = Kus.tp2(i)
            Cks.kou(i) = Kus.kou(i)
            Cks.y_sw(i) = Kus.y_sw(i)
            Cks.y_kk(i) = Kus.y_kk(i)
            Cks.ktlog(i) = Kus.ktlog(i)
            Cks.H(i) = Kus.H(i)
            Cks.B(i) = Kus.B(i)
            Cks.t1(i) = Kus.t1(i)
            Cks.t2(i) = Kus.t2(i)
            Cks.sHk(i) = Kus.sHk(i)

            Cks.kr(i) = Kus.kr(i)
            Cks.kr1(i) = Kus.kr1(i)
            Cks.kr2(i) = Kus.kr2(i)
            Cks.sTeign(i) = Kus.sTeign(i)
            Cks.sTegn2(i) = Kus.sTegn2(i)

        Next


    End Sub
End Module
