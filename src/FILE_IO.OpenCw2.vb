' Reads a Shift-JIS text data file line by line into the shared Eltenia structure and its
' sub-records. Most values sit in fixed-width columns parsed with Val(Mid(...)). Whole blocks are
' read or filled with defaults according to DATA_VER. The filename's last character gives a first
' guess at the version. Files of version 2000 and later then state their exact version on the
' first line, and older files get theirs refined from which trailing lines exist. Lines are
' consumed strictly in order, so every discarded ReadLine and every branch that does or does not
' read a line keeps the later fields aligned. After reading, it clears fields according to the
' ELTENIA_SW flags, blanks unused gai entries, loads G_KS.COF, copies the result into CWs,
' retitles the main form and converts pre-2000 data.
Option Compare Text

Imports System.IO

Partial Module FILE_IO
    ''' <summary>
    ''' Declared without a return type, so the 0 or 1 it returns comes back as Object. Callers must
    ''' compare the value rather than rely on a typed Integer.
    ''' </summary>
    Public Function OpenFile_cw2(OpenFileName As String)
        Dim i, j As Integer
        Dim buf As String
        ' pv0 is scratch space for three values that are later spread across several arrays. Only
        ' indices 0 to 2 are used. It starts as all zeros, which is what GNs.R0 to R2 receive when
        ' the version-2100 block is skipped.
        Dim pv0(10) As Double

        ' Provisional version taken from the filename alone. "A.cw2" gives 2000 and "A.cw1" gives
        ' 1000. For 2000-style files this value only decides whether the first line is read as the
        ' exact version.
        If Right(OpenFileName, 1) = "2" Then
            Include.DATA_VER = 2000
        Else
            Include.DATA_VER = 1000
        End If

        Try
            ' Using disposes the reader on every exit path, including when an exception jumps to
            ' the Catch below.
            Using rd As StreamReader = New StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' In 2000-style files the first line replaces the provisional version. For
                ' example, "2137" makes every check up to 2137 true, and 2144 and later false. A
                ' first line that does not start with a number makes Val return 0, so the file is
                ' then parsed with the oldest layout.
                If DATA_VER >= 2000 Then
                    buf = rd.ReadLine
                    Include.DATA_VER = Val(buf)
                End If
                ' These fields are not stored in the file, so they are reset here to fixed
                ' starting values before parsing. That keeps leftovers from a previously opened
                ' file from surviving the load.
                Eltenia.kjk.bsw = 0
                Eltenia.kjk.k_n = 2
                Eltenia.kjk.Kei_sw = 0
                Eltenia.kjk.jkt = 0
                Eltenia.kjk.kyh(0) = 5
                Eltenia.kjk.kyh(1) = 10
                Eltenia.fsk.dbk = 0
                Eltenia.fsk.dbn = 0
                Eltenia.cal.nre_sw = 0
                Eltenia.cal.Xb_nre(0) = 3
                Eltenia.cal.Xb_nre(1) = 2
                ' k_n was set to 2 just above, so this clears sw_C_Kei(0) and sw_C_Kei(1).
                For i = 0 To Eltenia.kjk.k_n - 1
                    Eltenia.Hky.sw_C_Kei(i) = 0
                Next
                Eltenia.Hky.Std_Kyd = 0
                Eltenia.Hky.Yst_cal_sw = 0
                Eltenia.Hky.Tpn_shgn_sw = 0
                Eltenia.cwl.ccl = 0 : Eltenia.cwl.l_cw = 0
                Eltenia.kus.ktlog(0) = 0 : Eltenia.kus.ktlog(1) = 0
                Eltenia.kus.sTeign(0) = 100
                Eltenia.kus.sTeign(1) = 100
                Eltenia.kus.sTegn2(0) = 100
                Eltenia.kus.sTegn2(1) = 100
                Eltenia.kjk.sw_Cwl = 0
                Eltenia.njk.yat = 0
                n_wv = 0 : C_n_wv = n_wv
                '
                buf = rd.ReadLine
                ' The discarded line just above takes up one slot in the layout. gmn is the next
                ' line, trimmed of surrounding spaces.
                Eltenia.kjk.gmn = Trim(rd.ReadLine)
                buf = rd.ReadLine
                buf = rd.ReadLine
                ' Single-value lines keep their number in the first 8 characters. Val skips spaces
                ' and stops at the first character it cannot parse, so "   12.5 x" gives 12.5. A
                ' line that is blank in those 8 characters gives 0.
                Eltenia.njk.kij = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.njk.swa = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.njk.swb = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                buf = rd.ReadLine
                Eltenia.kjk.lv(0) = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.kjk.lv(1) = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.kjk.lv(2) = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.kjk.lv(3) = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.kjk.lv(4) = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                buf = rd.ReadLine
                Eltenia.kjk.wtl(0) = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.kjk.wtl(1) = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.kjk.wtl(2) = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.kjk.wtl(3) = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.kjk.wnm = rd.ReadLine
                buf = rd.ReadLine
                buf = rd.ReadLine
                buf = rd.ReadLine
                ' Four 8-character columns on one line: column i starts at 1 + i*8, so i = 0 to 3
                ' start at 1, 9, 17 and 25. Mid returns only what exists, so a short line gives 0
                ' for its missing columns.
                For i = 0 To 3
                    Eltenia.kjk.Ksw(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                ' swa picks which array this one line fills: sw4 when swa is 1, otherwise hy. The
                ' array not chosen keeps whatever value it held before the load.
                If Eltenia.njk.swa = 1 Then
                    buf = rd.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.sw4(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                Else
                    buf = rd.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.hy(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                End If
                buf = rd.ReadLine
                For i = 0 To 3
                    Eltenia.njk.hd(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                buf = rd.ReadLine
                For i = 0 To 3
                    Eltenia.njk.sw1(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                buf = rd.ReadLine
                For i = 0 To 3
                    Eltenia.njk.tt(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                buf = rd.ReadLine
                For i = 0 To 3
                    Eltenia.njk.ll(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                buf = rd.ReadLine
                For i = 0 To 3
                    Eltenia.njk.bt(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                buf = rd.ReadLine
                For i = 0 To 3
                    Eltenia.njk.sw2(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                buf = rd.ReadLine
                For i = 0 To 3
                    Eltenia.njk.sw3(i) = Val(Mid(buf, 1 + i * 8, 8))
                Next
                ' The hb line exists in the file only when swa is 1. Otherwise hb is zeroed
                ' without consuming a line, so the layout after this point depends on swa.
                If Eltenia.njk.swa = 1 Then
                    buf = rd.ReadLine
                    For i = 0 To 3
                        Eltenia.njk.hb(i) = Val(Mid(buf, 1 + i * 8, 8))
                    Next
                Else
                    For i = 0 To 3
                        Eltenia.njk.hb(i) = 0
                    Next
                End If
                buf = rd.ReadLine
                ' Each name is trimmed and stored first in NM(0, 0). The loops below copy it into
                ' all eight (i, v_pos) slots of its gai record.
                Eltenia.gai(0).NM(0, 0) = Trim(rd.ReadLine)
                Eltenia.gai(1).NM(0, 0) = Trim(rd.ReadLine)
                buf = rd.ReadLine
                ' Each gai record takes one line holding four numbers, and the same four values go
                ' into all eight (i, v_pos) slots. From version 2144 on, the columns are 11
                ' characters wide, starting at 1, 12, 23 and 34.
                If DATA_VER >= 2144 Then
                    Dim v_pos As Integer
                    buf = rd.ReadLine
                    For i = 0 To 3
                        For v_pos = 0 To 1
                            Eltenia.gai(0).NM(i, v_pos) = Eltenia.gai(0).NM(0, 0)
                            Eltenia.gai(0).vv(i, v_pos) = Val(Mid(buf, 1, 11))
                            Eltenia.gai(0).xx(i, v_pos) = Val(Mid(buf, 1 + 11, 11))
                            Eltenia.gai(0).hh(i, v_pos) = Val(Mid(buf, 1 + 11 * 2, 11))
                            Eltenia.gai(0).yy(i, v_pos) = Val(Mid(buf, 1 + 11 * 3, 11))
                        Next
                    Next
                    buf = rd.ReadLine
                    For i = 0 To 3
                        For v_pos = 0 To 1
                            Eltenia.gai(1).NM(i, v_pos) = Eltenia.gai(1).NM(0, 0)
                            Eltenia.gai(1).vv(i, v_pos) = Val(Mid(buf, 1, 11))
                            Eltenia.gai(1).xx(i, v_pos) = Val(Mid(buf, 1 + 11, 11))
                            Eltenia.gai(1).hh(i, v_pos) = Val(Mid(buf, 1 + 11 * 2, 11))
                            Eltenia.gai(1).yy(i, v_pos) = Val(Mid(buf, 1 + 11 * 3, 11))
                        Next
                    Next
                Else
                    Dim v_pos As Integer

                    buf = rd.ReadLine
                    For i = 0 To 3
                        For v_pos = 0 To 1
                            Eltenia.gai(0).NM(i, v_pos) = Eltenia.gai(0).NM(0, 0)
                            ' Older layout with 8-character columns starting at 1, 9, 17 and 25.
                            Eltenia.gai(0).vv(i, v_pos) = Val(Mid(buf, 1, 8))
                            Eltenia.gai(0).xx(i, v_pos) = Val(Mid(buf, 1 + 8, 8))
                            Eltenia.gai(0).hh(i, v_pos) = Val(Mid(buf, 1 + 16, 8))
                            Eltenia.gai(0).yy(i, v_pos) = Val(Mid(buf, 1 + 24, 8))
                        Next
                    Next
                    buf = rd.ReadLine
                    For i = 0 To 3
                        For v_pos = 0 To 1
                            Eltenia.gai(1).NM(i, v_pos) = Eltenia.gai(1).NM(0, 0)
                            Eltenia.gai(1).vv(i, v_pos) = Val(Mid(buf, 1, 8))
                            Eltenia.gai(1).xx(i, v_pos) = Val(Mid(buf, 1 + 8, 8))
                            Eltenia.gai(1).hh(i, v_pos) = Val(Mid(buf, 1 + 16, 8))
                            Eltenia.gai(1).yy(i, v_pos) = Val(Mid(buf, 1 + 24, 8))
                        Next
                    Next
                End If
                buf = rd.ReadLine
                ' Up to and including 2144, kij decides the content of this line. With kij = 1 it
                ' holds three ksu values and sw_snd becomes 1; otherwise it holds khData and
                ' sw_snd becomes 0. A 2144 file takes this path, even though its gai lines used
                ' the 11-character layout.
                If DATA_VER <= 2144 Then
                    If Eltenia.njk.kij = 1 Then
                        buf = rd.ReadLine
                        Eltenia.snd.ksu(0) = Val(Mid(buf, 1, 8))
                        Eltenia.snd.ksu(1) = Val(Mid(buf, 9, 8))
                        Eltenia.snd.ksu(2) = Val(Mid(buf, 17, 8))
                        Eltenia.snd.sw_snd = 1
                    Else
                        buf = rd.ReadLine
                        Eltenia.snd.khData = Val(Mid(buf, 1, 8))
                        Eltenia.snd.sw_snd = 0
                    End If
                Else
                    ' After 2144, one line carries sw_snd itself followed by the three ksu values
                    ' and khData, in five 8-character columns starting at 1, 9, 17, 25 and 33.
                    buf = rd.ReadLine
                    Eltenia.snd.sw_snd = Val(Mid(buf, 1, 8))
                    Eltenia.snd.ksu(0) = Val(Mid(buf, 9, 8))
                    Eltenia.snd.ksu(1) = Val(Mid(buf, 17, 8))
                    Eltenia.snd.ksu(2) = Val(Mid(buf, 25, 8))
                    Eltenia.snd.khData = Val(Mid(buf, 33, 8))
                End If

                buf = rd.ReadLine
                ' Five consecutive lines, each holding one value in its first 8 characters, fill
                ' fsk(0) to fsk(4).
                For i = 0 To 4
                    buf = rd.ReadLine
                    Eltenia.fsk.fsk(i) = Val(Mid(buf, 1, 8))
                Next
                buf = rd.ReadLine
                Eltenia.fsk.bgh = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.fsk.nen = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.fsk.csw = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                buf = rd.ReadLine
                Eltenia.jbk.np = Val(Mid(buf, 1, 8))
                ' np gives the number of point lines that follow. If np is 0 or negative, no lines
                ' are read and the next read falls on the following section.
                For i = 0 To Eltenia.jbk.np - 1
                    buf = rd.ReadLine
                    Eltenia.jbk.xx(i) = Val(Mid(buf, 1, 8))
                    Eltenia.jbk.yy(i) = Val(Mid(buf, 1 + 8, 8))
                    ' Each yy is stored relative to lv(1), which was read near the top of the
                    ' file. For example, yy 12.0 with lv(1) 2.5 is stored as 9.5. lv(1) must
                    ' therefore be loaded before this loop.
                    Eltenia.jbk.yy(i) = Eltenia.jbk.yy(i) - Eltenia.kjk.lv(1)
                Next
                buf = rd.ReadLine
                buf = rd.ReadLine
                Eltenia.jbk.gm(0) = Val(Mid(buf, 1, 8))
                Eltenia.jbk.gm(1) = Val(Mid(buf, 1 + 8, 8))
                buf = rd.ReadLine
                buf = rd.ReadLine
                Eltenia.cwl.tp = Val(Mid(buf, 1, 8))
                For i = 0 To 5
                    buf = rd.ReadLine
                    Eltenia.cwl.sp(i) = Val(Mid(buf, 1, 8))
                Next
                buf = rd.ReadLine
                Eltenia.cwl.gm(0) = Val(Mid(buf, 1, 8))
                Eltenia.cwl.gm(1) = Val(Mid(buf, 1 + 8, 8))
                buf = rd.ReadLine
                Eltenia.cwl.pit(0) = Val(Mid(buf, 1, 8))
                Eltenia.kjk.ork = Val(Mid(buf, 1 + 8, 8))
                Eltenia.cwl.kab(0) = Val(Mid(buf, 1 + 16, 8))
                ' Only one pit and one kab value exist in the file. Index 1 mirrors index 0.
                Eltenia.cwl.pit(1) = Eltenia.cwl.pit(0)
                Eltenia.cwl.kab(1) = Eltenia.cwl.kab(0)
                buf = rd.ReadLine
                buf = rd.ReadLine
                ' This line uses 10-character columns, starting at 1 and 11.
                Eltenia.ckd.kkd(0) = Val(Mid(buf, 1, 10))
                Eltenia.ckd.kkd(1) = Val(Mid(buf, 1 + 10, 10))
                buf = rd.ReadLine

                Eltenia.kus.knk = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                ' Which pair receives this line depends on Kei_sw, which this function set to 0 at
                ' the start.
                If Eltenia.kjk.Kei_sw = 0 Then
                    Eltenia.kus.tp(0) = Val(Mid(buf, 1, 8))
                    Eltenia.kus.tp(1) = Val(Mid(buf, 1 + 8, 8))
                Else
                    Eltenia.kus.htp(0) = Val(Mid(buf, 1, 8))
                    Eltenia.kus.htp(1) = Val(Mid(buf, 1 + 8, 8))
                End If

                buf = rd.ReadLine
                Eltenia.kus.sa(0) = Val(Mid(buf, 1, 8))
                Eltenia.kus.sa(1) = Val(Mid(buf, 1 + 8, 8))
                buf = rd.ReadLine
                Eltenia.kus.sb(0) = Val(Mid(buf, 1, 8))
                Eltenia.kus.sb(1) = Val(Mid(buf, 1 + 8, 8))
                buf = rd.ReadLine
                Eltenia.kus.sc(0) = Val(Mid(buf, 1, 8))
                Eltenia.kus.sc(1) = Val(Mid(buf, 1 + 8, 8))
                buf = rd.ReadLine
                Eltenia.kus.sg(0) = Val(Mid(buf, 1, 8))
                Eltenia.kus.sg(1) = Val(Mid(buf, 1 + 8, 8))
                buf = rd.ReadLine
                Eltenia.kus.sd(0) = Val(Mid(buf, 1, 8))
                Eltenia.kus.sd(1) = Val(Mid(buf, 1 + 8, 8))
                buf = rd.ReadLine
                Eltenia.kus.se(0) = Val(Mid(buf, 1, 8))
                Eltenia.kus.se(1) = Val(Mid(buf, 1 + 8, 8))
                buf = rd.ReadLine
                Eltenia.kus.sf(0) = Val(Mid(buf, 1, 8))
                Eltenia.kus.sf(1) = Val(Mid(buf, 1 + 8, 8))
                buf = rd.ReadLine
                Eltenia.kus.ta(0) = Val(Mid(buf, 1, 8))
                Eltenia.kus.ta(1) = Val(Mid(buf, 1 + 8, 8))
                buf = rd.ReadLine
                Eltenia.kus.tb(0) = Val(Mid(buf, 1, 8))
                Eltenia.kus.tb(1) = Val(Mid(buf, 1 + 8, 8))
                buf = rd.ReadLine
                Eltenia.kus.tl(0) = Val(Mid(buf, 1, 8))
                Eltenia.kus.tl(1) = Val(Mid(buf, 1 + 8, 8))
                ' Jtn_N is not stored in the file and is cleared for both indices.
                Eltenia.kus.Jtn_N(0) = 0 : Eltenia.kus.Jtn_N(1) = 0
                buf = rd.ReadLine
                buf = rd.ReadLine
                Eltenia.kuk.dsw = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                Eltenia.cal.ssw = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                buf = rd.ReadLine
                ' dsw decides how many lines follow. With 1 or 3 it is three lines: one discarded
                ' and two with values. With 2 it is one discarded line, an nk_tp line and then
                ' two, one or no more lines depending on nk_tp. Any other dsw consumes nothing
                ' here.
                If Eltenia.kuk.dsw = 1 Then
                    buf = rd.ReadLine
                    buf = rd.ReadLine
                    ' The second column, index 1, exists only from version 2131. For older files,
                    ' index 1 is copied from index 0 later in the load.
                    Eltenia.kuk.u_n1(0) = Val(Mid(buf, 1, 8))
                    If DATA_VER >= 2131 Then
                        Eltenia.kuk.u_n1(1) = Val(Mid(buf, 9, 8))
                    End If
                    buf = rd.ReadLine
                    Eltenia.kuk.u_n2(0) = Val(Mid(buf, 1, 8))
                    If DATA_VER >= 2131 Then
                        Eltenia.kuk.u_n2(1) = Val(Mid(buf, 9, 8))
                    End If
                    ' u_a1 is not stored in the file. Both entries are set to 1 whenever dsw is 1.
                    Eltenia.kuk.u_a1(0) = 1
                    Eltenia.kuk.u_a1(1) = 1
                ElseIf Eltenia.kuk.dsw = 2 Then
                    ' An nk_tp of 1 is followed by two value lines, 2, 3 and 5 each by one line,
                    ' and any other value by none.
                    buf = rd.ReadLine
                    buf = rd.ReadLine
                    Eltenia.kuk.nk_tp = Val(Mid(buf, 1, 8))
                    If Eltenia.kuk.nk_tp = 1 Then
                        buf = rd.ReadLine
                        Eltenia.kuk.nk_kr(0) = Val(Mid(buf, 1, 8))
                        If DATA_VER >= 2131 Then
                            Eltenia.kuk.nk_kr(1) = Val(Mid(buf, 9, 8))
                        End If
                        buf = rd.ReadLine
                        Eltenia.kuk.nk_kn(0) = Val(Mid(buf, 1, 8))
                        If DATA_VER >= 2131 Then
                            Eltenia.kuk.nk_kn(1) = Val(Mid(buf, 9, 8))
                        End If
                    ElseIf Eltenia.kuk.nk_tp = 2 Then
                        buf = rd.ReadLine
                        Eltenia.kuk.nk_n1(0) = Val(Mid(buf, 1, 8))
                        If DATA_VER >= 2131 Then
                            Eltenia.kuk.nk_n1(1) = Val(Mid(buf, 9, 8))
                        End If
                    ElseIf Eltenia.kuk.nk_tp = 3 Then
                        buf = rd.ReadLine
                        Eltenia.kuk.nk_n2(0) = Val(Mid(buf, 1, 8))
                        If DATA_VER >= 2131 Then
                            Eltenia.kuk.nk_n2(1) = Val(Mid(buf, 9, 8))
                        End If
                    ElseIf Eltenia.kuk.nk_tp = 5 Then
                        buf = rd.ReadLine
                        Eltenia.kuk.nk_qu(0) = Val(Mid(buf, 1, 8))
                        If DATA_VER >= 2131 Then
                            Eltenia.kuk.nk_qu(1) = Val(Mid(buf, 9, 8))
                        End If
                    End If
                ElseIf Eltenia.kuk.dsw = 3 Then
                    ' dsw = 3 has the same shape as dsw = 1: a discarded line, then the ng_it and
                    ' ng_nn lines.
                    buf = rd.ReadLine
                    buf = rd.ReadLine
                    Eltenia.kuk.ng_it(0) = Val(Mid(buf, 1, 8))
                    If DATA_VER >= 2131 Then
                        Eltenia.kuk.ng_it(1) = Val(Mid(buf, 9, 8))
                    End If
                    buf = rd.ReadLine
                    Eltenia.kuk.ng_nn(0) = Val(Mid(buf, 1, 8))
                    If DATA_VER >= 2131 Then
                        Eltenia.kuk.ng_nn(1) = Val(Mid(buf, 9, 8))
                    End If
                End If
                Eltenia.Dos.sw_Nmm = 0
                buf = rd.ReadLine
                buf = rd.ReadLine
                ' ns gives the number of row lines that follow, after one discarded line. A value
                ' of 0 or less reads no rows.
                Eltenia.jib(0).ns = Val(Mid(buf, 1, 8))
                buf = rd.ReadLine
                For i = 0 To Eltenia.jib(0).ns - 1
                    buf = rd.ReadLine
                    Eltenia.jib(0).hh(i) = Val(Mid(buf, 1, 8))
                    Eltenia.jib(0).c0(i) = Val(Mid(buf, 1 + 8, 8))
                    Eltenia.jib(0).kk(i) = Val(Mid(buf, 1 + 8 * 2, 8))
                    ' Row layout: hh at 1, c0 at 9 and kk at 17, each 8 characters wide. fsw, Ksw
                    ' and nn follow at 25, 29 and 33, each 4 characters wide. The last value
                    ' starts at character 37.
                    Eltenia.jib(0).fsw(i) = Val(Mid(buf, 1 + 8 * 3, 4))
                    Eltenia.jib(0).Ksw(i) = Val(Mid(buf, 1 + 8 * 3 + 4, 4))
                    Eltenia.jib(0).nn(i) = Val(Mid(buf, 1 + 8 * 4, 4))
                    ' The value at character 37 goes to kh when Ksw is 1 and to ee when Ksw is 5.
                    ' For any other Ksw, both are 0. The field is 16 characters wide from version
                    ' 2000 and 8 characters wide before that.
                    If Eltenia.jib(0).Ksw(i) = 1 Then
                        If DATA_VER >= 2000 Then
                            Eltenia.jib(0).kh(i) = Val(Mid(buf, 1 + 8 * 4 + 4, 16))
                        Else
                            Eltenia.jib(0).kh(i) = Val(Mid(buf, 1 + 8 * 4 + 4, 8))
                        End If
                        Eltenia.jib(0).ee(i) = 0
                    ElseIf Eltenia.jib(0).Ksw(i) = 5 Then
                        Eltenia.jib(0).kh(i) = 0
                        If DATA_VER >= 2000 Then
                            Eltenia.jib(0).ee(i) = Val(Mid(buf, 1 + 8 * 4 + 4, 16))
                        Else
                            Eltenia.jib(0).ee(i) = Val(Mid(buf, 1 + 8 * 4 + 4, 8))
                        End If
                    Else
                        Eltenia.jib(0).kh(i) = 0
                        Eltenia.jib(0).ee(i) = 0
                    End If
                Next
                ' Pre-2000 files may end here or carry up to two optional trailing lines. Peek
                ' returns -1 at end of stream, and each outcome sets a finer version number. For
                ' example, both lines present gives 1101 and then 1104, while neither present
                ' gives 1100 and then 1103.
                If DATA_VER < 2000 Then
                    If rd.Peek <> -1 Then
                        buf = rd.ReadLine
                        Eltenia.kjk.Fix_Pin_Sw = Val(Mid(buf, 1, 8))
                        If DATA_VER < 2000 Then
                            DATA_VER = 1101
                        End If
                    Else
                        Eltenia.kjk.Fix_Pin_Sw = 0
                        DATA_VER = 1100
                    End If
                    ' This check runs on its own, regardless of the one before. A file missing the
                    ' first trailing line can still end at 1104 if the second one is read. Every
                    ' result stays below 2000, so the later version blocks are skipped and SI_Conv
                    ' runs at the end.
                    If rd.Peek <> -1 Then
                        buf = rd.ReadLine
                        Eltenia.kjk.Cw_jiku_Sw = Val(Mid(buf, 1, 8))
                        If DATA_VER < 2000 Then
                            DATA_VER = 1104
                        End If
                    Else
                        Eltenia.kjk.Cw_jiku_Sw = 0
                        DATA_VER = 1103
                    End If
                End If
                '
                If DATA_VER >= 2100 Then
                    ' Block read only from version 2100. The first two values go into pv0(0) and
                    ' pv0(1), and pv0(2) is fixed at 1. The Azk scale factors below are constants,
                    ' not read from the file.
                    buf = rd.ReadLine
                    Eltenia.kjk.Fix_Pin_Sw = Val(Mid(buf, 1, 8))
                    buf = rd.ReadLine
                    Eltenia.kjk.Cw_jiku_Sw = Val(Mid(buf, 1, 8))
                    buf = rd.ReadLine
                    pv0(0) = Val(Mid(buf, 1, 8))
                    pv0(1) = Val(Mid(buf, 1 + 8, 8))
                    pv0(2) = 1
                    Eltenia.Azk.Ga_s = 1
                    Eltenia.Azk.Gb_s = 1.3
                    Eltenia.Azk.Gc_s = 1
                    ' The shared pv0 values are copied into all four ram entries only for versions
                    ' below 15000. From that version on, the ram arrays keep their earlier
                    ' contents.
                    If DATA_VER < 15000 Then
                        For i = 0 To 3
                            Eltenia.njk.ram0(i) = pv0(0)
                            Eltenia.njk.ram1(i) = pv0(1)
                            Eltenia.njk.ram2(i) = pv0(2)
                        Next
                    End If
                    buf = rd.ReadLine
                    Eltenia.kjk.ssw = Val(Mid(buf, 1, 8))
                    buf = rd.ReadLine
                    Eltenia.Azk.Gmc(0) = Val(Mid(buf, 1, 8))
                    Eltenia.Azk.Gmc(1) = Val(Mid(buf, 1 + 8, 8))
                    Eltenia.Azk.Gmc(2) = Val(Mid(buf, 1 + 8 * 2, 8))
                    buf = rd.ReadLine
                    Eltenia.Azk.Gms(0) = Val(Mid(buf, 1, 8))
                    Eltenia.Azk.Gms(1) = Val(Mid(buf, 1 + 8, 8))
                    Eltenia.Azk.Gms(2) = Val(Mid(buf, 1 + 8 * 2, 8))
                    buf = rd.ReadLine
                    ' Four columns fill the matrix cells (0,0), (0,1), (1,0) and (2,0), in that
                    ' order. The eight lines through Gia all follow this pattern.
                    Eltenia.Azk.Gfa(0, 0) = Val(Mid(buf, 1, 8))
                    Eltenia.Azk.Gfa(0, 1) = Val(Mid(buf, 1 + 8, 8))
                    Eltenia.Azk.Gfa(1, 0) = Val(Mid(buf, 1 + 8 * 2, 8))
                    Eltenia.Azk.Gfa(2, 0) = Val(Mid(buf, 1 + 8 * 3, 8))
                    buf = rd.ReadLine
                    Eltenia.Azk.Gfb(0, 0) = Val(Mid(buf, 1, 8))
                    Eltenia.Azk.Gfb(0, 1) = Val(Mid(buf, 1 + 8, 8))
                    Eltenia.Azk.Gfb(1, 0) = Val(Mid(buf, 1 + 8 * 2, 8))
                    Eltenia.Azk.Gfb(2, 0) = Val(Mid(buf, 1 + 8 * 3, 8))
                    buf = rd.ReadLine
                    Eltenia.Azk.Gfc(0, 0) = Val(Mid(buf, 1, 8))
                    Eltenia.Azk.Gfc(0, 1) = Val(Mid(buf, 1 + 8, 8))
                    Eltenia.Azk.Gfc(1, 0) = Val(Mid(buf, 1 + 8 * 2, 8))
                    Eltenia.Azk.Gfc(2, 0) = Val(Mid(buf, 1 + 8 * 3, 8))
                    buf = rd.ReadLine
                    Eltenia.Azk.Gfd(0, 0) = Val(Mid(buf, 1, 8))
                    Eltenia.Azk.Gfd(0, 1) = Val(Mid(buf, 1 + 8, 8))
                    Eltenia.Azk.Gfd(1, 0) = Val(Mid(buf, 1 + 8 * 2, 8))
                    Eltenia.Azk.Gfd(2, 0) = Val(Mid(buf, 1 + 8 * 3, 8))
                    buf = rd.ReadLine
                    Eltenia.Azk.Gfe(0, 0) = Val(Mid(buf, 1, 8))
                    Eltenia.Azk.Gfe(0, 1) = Val(Mid(buf, 1 + 8, 8))
                    Eltenia.Azk.Gfe(1, 0) = Val(Mid(buf, 1 + 8 * 2, 8))
                    Eltenia.Azk.Gfe(2, 0) = Val(Mid(buf, 1 + 8 * 3, 8))
                    buf = rd.ReadLine
                    Eltenia.Azk.Gba(0, 0) = Val(Mid(buf, 1, 8))
                    Eltenia.Azk.Gba(0, 1) = Val(Mid(buf, 1 + 8, 8))
                    Eltenia.Azk.Gba(1, 0) = Val(Mid(buf, 1 + 8 * 2, 8))
                    Eltenia.Azk.Gba(2, 0) = Val(Mid(buf, 1 + 8 * 3, 8))
                    buf = rd.ReadLine
                    Eltenia.Azk.Gbb(0, 0) = Val(Mid(buf, 1, 8))
                    Eltenia.Azk.Gbb(0, 1) = Val(Mid(buf, 1 + 8, 8))
                    Eltenia.Azk.Gbb(1, 0) = Val(Mid(buf, 1 + 8 * 2, 8))
                    Eltenia.Azk.Gbb(2, 0) = Val(Mid(buf, 1 + 8 * 3, 8))
                    buf = rd.ReadLine
                    Eltenia.Azk.Gia(0, 0) = Val(Mid(buf, 1, 8))
                    Eltenia.Azk.Gia(0, 1) = Val(Mid(buf, 1 + 8, 8))
                    Eltenia.Azk.Gia(1, 0) = Val(Mid(buf, 1 + 8 * 2, 8))
                    Eltenia.Azk.Gia(2, 0) = Val(Mid(buf, 1 + 8 * 3, 8))
                    buf = rd.ReadLine
                    Eltenia.cal.Ksw(0) = Val(Mid(buf, 1, 8))
                    Eltenia.cal.Kgb(0) = Val(Mid(buf, 1 + 8, 8))
                    buf = rd.ReadLine
                    Eltenia.cal.Ksw(1) = Val(Mid(buf, 1, 8))
                    Eltenia.cal.Kgb(1) = Val(Mid(buf, 1 + 8, 8))
                    buf = rd.ReadLine
                    Eltenia.cal.Ksw(2) = Val(Mid(buf, 1, 8))
                    Eltenia.cal.Kgb(2) = Val(Mid(buf, 1 + 8, 8))
                    buf = rd.ReadLine
                    Eltenia.cal.Ksw(3) = Val(Mid(buf, 1, 8))
                    Eltenia.cal.Kgb(3) = Val(Mid(buf, 1 + 8, 8))
                    buf = rd.ReadLine
                    ' sh and si use 16-character columns, starting at 1 and 17.
                    Eltenia.kus.sh(0) = Val(Mid(buf, 1, 16))
                    Eltenia.kus.sh(1) = Val(Mid(buf, 1 + 16, 16))
                    buf = rd.ReadLine
                    Eltenia.kus.si(0) = Val(Mid(buf, 1, 16))
                    Eltenia.kus.si(1) = Val(Mid(buf, 1 + 16, 16))
                    buf = rd.ReadLine
                    Eltenia.kjk.fyk = Val(Mid(buf, 1, 8))
                    Eltenia.kjk.fuk = Val(Mid(buf, 1 + 8, 8))
                    buf = rd.ReadLine
                    Eltenia.GNm.Wl = Val(Mid(buf, 1, 8))
                    buf = rd.ReadLine
                    ' pv0 is reused with a new meaning. pv0(1) and pv0(2) come from this line and
                    ' pv0(0) is fixed at 1. These three values feed GNm.ram0 to ram2 below and
                    ' GNs.R0 to R2 further on.
                    pv0(1) = Val(Mid(buf, 1, 8))
                    pv0(2) = Val(Mid(buf, 1 + 8, 8))
                    pv0(0) = 1
                    buf = rd.ReadLine
                    Eltenia.GNm.np = Val(Mid(buf, 1, 8))
                    ' np gives the number of GNm rows. Each row has 8-character columns at 1 and
                    ' 9, two 4-character columns at 17 and 21, 8-character columns at 25, 33 and
                    ' 41, and 10-character columns at 49 and 59.
                    For i = 0 To Eltenia.GNm.np - 1
                        buf = rd.ReadLine
                        Eltenia.GNm.hd(i) = Val(Mid(buf, 1, 8))
                        Eltenia.GNm.hy(i) = Val(Mid(buf, 1 + 8, 8))
                        Eltenia.GNm.sw4(i) = Val(Mid(buf, 1 + 8 * 2, 4))
                        Eltenia.GNm.sw1(i) = Val(Mid(buf, 1 + 8 * 2 + 4, 4))
                        Eltenia.GNm.tt(i) = Val(Mid(buf, 1 + 8 * 3, 8))
                        Eltenia.GNm.ll(i) = Val(Mid(buf, 1 + 8 * 4, 8))
                        Eltenia.GNm.bt(i) = Val(Mid(buf, 1 + 8 * 5, 8))
                        Eltenia.GNm.hb(i) = Val(Mid(buf, 1 + 8 * 6, 10))
                        Eltenia.GNm.ni(i) = Val(Mid(buf, 1 + 8 * 6 + 10, 10))
                        Eltenia.GNm.ram0(i) = pv0(0)
                        Eltenia.GNm.ram1(i) = pv0(1)
                        Eltenia.GNm.ram2(i) = pv0(2)
                    Next
                    ' ni is scaled by 1000 after all rows are read. For example, 2.5 in the file
                    ' becomes 2500.
                    For i = 0 To Eltenia.GNm.np - 1
                        Eltenia.GNm.ni(i) = Eltenia.GNm.ni(i) * 1000
                    Next
                End If
                ' Wlim is not stored in the file and is set to this fixed value on every load.
                Eltenia.GNs.Wlim = 0.0035
                ' From version 2110, four GNs rows follow with the same column layout as the GNm
                ' rows, except that there is no ni column.
                If DATA_VER >= 2110 Then
                    For i = 0 To 3
                        buf = rd.ReadLine
                        Eltenia.GNs.hd(i) = Val(Mid(buf, 1, 8))
                        Eltenia.GNs.hy(i) = Val(Mid(buf, 1 + 8, 8))
                        Eltenia.GNs.sw4(i) = Val(Mid(buf, 1 + 8 * 2, 4))
                        Eltenia.GNs.sw1(i) = Val(Mid(buf, 1 + 8 * 2 + 4, 4))
                        Eltenia.GNs.tt(i) = Val(Mid(buf, 1 + 8 * 3, 8))
                        Eltenia.GNs.ll(i) = Val(Mid(buf, 1 + 8 * 4, 8))
                        Eltenia.GNs.bt(i) = Val(Mid(buf, 1 + 8 * 5, 8))
                        Eltenia.GNs.hb(i) = Val(Mid(buf, 1 + 8 * 6, 10))
                        Eltenia.GNs.R0(i) = pv0(0)
                        Eltenia.GNs.R1(i) = pv0(1)
                        Eltenia.GNs.R2(i) = pv0(2)
                    Next
                Else
                    ' Older files get zeroed GNs rows with sw1 set to 1 and sw4 set to 2. R0 to R2
                    ' come from pv0, which is still all zeros if the 2100 block was skipped.
                    For i = 0 To 3
                        Eltenia.GNs.hd(i) = 0
                        Eltenia.GNs.hy(i) = 0
                        Eltenia.GNs.tt(i) = 0
                        Eltenia.GNs.ll(i) = 0
                        Eltenia.GNs.bt(i) = 0
                        Eltenia.GNs.hb(i) = 0
                        Eltenia.GNs.sw1(i) = 1
                        Eltenia.GNs.sw4(i) = 2
                        Eltenia.GNs.R0(i) = pv0(0)
                        Eltenia.GNs.R1(i) = pv0(1)
                        Eltenia.GNs.R2(i) = pv0(2)
                    Next
                    ' Files between 2001 and 2109 are raised to 2110. This keeps every later gate
                    ' (2131 and up) false, as before. A file of exactly 2000 keeps 2000.
                    If DATA_VER > 2000 Then
                        DATA_VER = 2110
                    End If
                End If
                '
                If DATA_VER >= 2131 Then
                    ' From version 2131, a second jib table follows: one discarded line, the ns
                    ' line, another discarded line, then ns rows in the same layout as the first
                    ' table.
                    buf = rd.ReadLine
                    buf = rd.ReadLine
                    Eltenia.jib(1).ns = Val(Mid(buf, 1, 8))
                    buf = rd.ReadLine
                    For i = 0 To Eltenia.jib(1).ns - 1
                        buf = rd.ReadLine
                        Eltenia.jib(1).hh(i) = Val(Mid(buf, 1, 8))
                        Eltenia.jib(1).c0(i) = Val(Mid(buf, 1 + 8, 8))
                        Eltenia.jib(1).kk(i) = Val(Mid(buf, 1 + 8 * 2, 8))
                        Eltenia.jib(1).fsw(i) = Val(Mid(buf, 1 + 8 * 3, 4))
                        Eltenia.jib(1).Ksw(i) = Val(Mid(buf, 1 + 8 * 3 + 4, 4))
                        Eltenia.jib(1).nn(i) = Val(Mid(buf, 1 + 8 * 4, 4))
                        If Eltenia.jib(1).Ksw(i) = 1 Then
                            If DATA_VER >= 2000 Then
                                Eltenia.jib(1).kh(i) = Val(Mid(buf, 1 + 8 * 4 + 4, 16))
                            Else
                                Eltenia.jib(1).kh(i) = Val(Mid(buf, 1 + 8 * 4 + 4, 8))
                            End If
                            Eltenia.jib(1).ee(i) = 0
                        ElseIf Eltenia.jib(1).Ksw(i) = 5 Then
                            Eltenia.jib(1).kh(i) = 0
                            If DATA_VER >= 2000 Then
                                Eltenia.jib(1).ee(i) = Val(Mid(buf, 1 + 8 * 4 + 4, 16))
                            Else
                                Eltenia.jib(1).ee(i) = Val(Mid(buf, 1 + 8 * 4 + 4, 8))
                            End If
                        Else
                            Eltenia.jib(1).kh(i) = 0
                            Eltenia.jib(1).ee(i) = 0
                        End If
                    Next
                Else
                    ' For files before 2131, jib(1) is assigned from jib(0), and every index-1 kuk
                    ' value mirrors index 0.
                    Eltenia.jib(1) = Eltenia.jib(0)
                    Eltenia.kuk.u_n1(1) = Eltenia.kuk.u_n1(0)
                    Eltenia.kuk.u_n2(1) = Eltenia.kuk.u_n2(0)
                    Eltenia.kuk.nk_kr(1) = Eltenia.kuk.nk_kr(0)
                    Eltenia.kuk.nk_kn(1) = Eltenia.kuk.nk_kn(0)
                    Eltenia.kuk.nk_n1(1) = Eltenia.kuk.nk_n1(0)
                    Eltenia.kuk.nk_n2(1) = Eltenia.kuk.nk_n2(0)
                    Eltenia.kuk.nk_qu(1) = Eltenia.kuk.nk_qu(0)
                    Eltenia.kuk.ng_it(1) = Eltenia.kuk.ng_it(0)
                    Eltenia.kuk.ng_nn(1) = Eltenia.kuk.ng_nn(0)
                    ' A nonzero bgh is re-expressed against lv(4). For example, lv(4) = 10 and bgh
                    ' = 3 gives 7. A zero bgh stays 0.
                    If Eltenia.fsk.bgh <> 0 Then
                        Eltenia.fsk.bgh = Eltenia.kjk.lv(4) - Eltenia.fsk.bgh            '旧型ファイル修正
                    End If
                End If
                'レール継目位置,抵抗
                If DATA_VER >= 2132 Then
                    ' From version 2132, three lines follow. Without them, tp2 or htp2 copies tp
                    ' or htp, Teigen becomes 100 and kuijsw becomes 0.
                    buf = rd.ReadLine
                    If Eltenia.kjk.Kei_sw = 0 Then
                        Eltenia.kus.tp2(0) = Val(Mid(buf, 1, 8))
                        Eltenia.kus.tp2(1) = Val(Mid(buf, 1 + 8, 8))
                    Else
                        Eltenia.kus.htp2(0) = Val(Mid(buf, 1, 8))
                        Eltenia.kus.htp2(1) = Val(Mid(buf, 1 + 8, 8))
                    End If
                    buf = rd.ReadLine
                    Eltenia.kus.Teigen(0) = Val(Mid(buf, 1, 8))
                    Eltenia.kus.Teigen(1) = Val(Mid(buf, 1 + 8, 8))
                    buf = rd.ReadLine
                    Eltenia.cal.kuijsw(0) = Val(Mid(buf, 1, 8))
                    Eltenia.cal.kuijsw(1) = Val(Mid(buf, 1 + 8, 8))
                Else
                    If Eltenia.kjk.Kei_sw = 0 Then
                        Eltenia.kus.tp2(0) = Eltenia.kus.tp(0)
                        Eltenia.kus.tp2(1) = Eltenia.kus.tp(1)
                    Else
                        Eltenia.kus.htp2(0) = Eltenia.kus.htp(0)
                        Eltenia.kus.htp2(1) = Eltenia.kus.htp(1)
                    End If
                    Eltenia.kus.Teigen(0) = 100
                    Eltenia.kus.Teigen(1) = 100
                    Eltenia.cal.kuijsw(0) = 0
                    Eltenia.cal.kuijsw(1) = 0
                End If
                If DATA_VER >= 2133 Then
                    buf = rd.ReadLine
                    Eltenia.kus.CutSw = Val(Mid(buf, 1, 8))
                    buf = rd.ReadLine
                    Eltenia.kus.kou(0) = Val(Mid(buf, 1, 8))
                    Eltenia.kus.kou(1) = Val(Mid(buf, 1 + 8, 8))
                    buf = rd.ReadLine
                    Eltenia.kus.Tau = Val(Mid(buf, 1, 8))
                    ' The kou and Tau lines are still read so later fields stay aligned, but both
                    ' end at 0 in either branch. Only CutSw takes its value from the file.
                    Eltenia.kus.kou(0) = 0
                    Eltenia.kus.kou(1) = 0
                    Eltenia.kus.Tau = 0
                Else
                    Eltenia.kus.CutSw = 0
                    Eltenia.kus.kou(0) = 0
                    Eltenia.kus.kou(1) = 0
                    Eltenia.kus.Tau = 0
                End If
                ' From version 2136, two lines give ZktlSw, kGx and qu_Bunbo. Otherwise fixed
                ' values are used.
                If DATA_VER >= 2136 Then
                    buf = rd.ReadLine
                    Eltenia.cal.ZktlSw = Val(Mid(buf, 1, 8))
                    Eltenia.cwl.kGx = Val(Mid(buf, 1 + 8, 8))
                    buf = rd.ReadLine
                    Eltenia.Dos.qu_Bunbo = Val(Mid(buf, 1, 8))
                Else
                    Eltenia.cal.ZktlSw = 0
                    ' Without a stored value, kGx is the mean of sp(0) and sp(1). For example, 1.2
                    ' and 1.6 give 1.4.
                    Eltenia.cwl.kGx = (Eltenia.cwl.sp(0) + Eltenia.cwl.sp(1)) / 2
                    Eltenia.Dos.qu_Bunbo = 40
                End If
                ' From version 2137, Fsk2(1, 0) and Fsk2(1, 1) each get a count line followed by
                ' that many rows of two 10-character values. The sp(6) line comes after both
                ' groups.
                If DATA_VER >= 2137 Then
                    For j = 0 To 1
                        buf = rd.ReadLine
                        Eltenia.Fsk2(1, j).np = Val(Mid(buf, 1, 8))
                        For i = 0 To Eltenia.Fsk2(1, j).np - 1
                            buf = rd.ReadLine
                            Eltenia.Fsk2(1, j).StLv(i) = Val(Mid(buf, 1, 10))
                            Eltenia.Fsk2(1, j).Dval(i) = Val(Mid(buf, 1 + 10, 10))
                            Eltenia.Fsk2(1, j).Bsyk(i) = 0
                        Next
                    Next
                    buf = rd.ReadLine
                    Eltenia.cwl.sp(6) = Val(Mid(buf, 1, 8))
                Else
                    ' Older files have no Fsk2 lines, so FskDt_Conv is called instead and sp(6) is
                    ' set to 0.
                    FskDt_Conv()
                    Eltenia.cwl.sp(6) = 0
                End If
                ' Every line from here to the Close is read regardless of version. These values
                ' use 10-character fields.
                buf = rd.ReadLine
                buf = rd.ReadLine
                Eltenia.GNs.sw5 = Val(Mid(buf, 1, 10))
                buf = rd.ReadLine
                buf = rd.ReadLine
                Eltenia.GNs.sw_sg(2) = Val(Mid(buf, 1, 10))
                ' Only sw_sg(2) comes from the file. The other sw_sg, sw_eg and sw_hg entries are
                ' fixed values set on every load.
                Eltenia.GNs.sw_sg(1) = 2
                Eltenia.GNs.sw_sg(0) = 2
                Eltenia.GNs.sw_eg(0) = 2
                Eltenia.GNs.sw_eg(1) = 2
                Eltenia.GNs.sw_hg(0) = 2
                Eltenia.GNs.sw_hg(1) = 2
                Eltenia.GNs.sw_hg(2) = 1
                buf = rd.ReadLine
                Eltenia.GNs.Ganmacl = Val(Mid(buf, 1, 10))
                buf = rd.ReadLine
                Eltenia.GNs.Clim = Val(Mid(buf, 1, 10))
                buf = rd.ReadLine
                Eltenia.GNs.C0 = Val(Mid(buf, 1, 10))
                buf = rd.ReadLine
                Eltenia.GNs.Dk = Val(Mid(buf, 1, 10))
                buf = rd.ReadLine
                Eltenia.GNs.D0 = Val(Mid(buf, 1, 10))
                buf = rd.ReadLine
                buf = rd.ReadLine
                Eltenia.kuk.Bane = Val(Mid(buf, 1, 10))
                buf = rd.ReadLine
                Eltenia.Dos.Dalph(0) = Val(Mid(buf, 1, 10))
                Eltenia.Dos.Dalph(1) = Val(Mid(buf, 1 + 10, 10))
                buf = rd.ReadLine
                Eltenia.cal.cal_ork = Val(Mid(buf, 1, 10))
                buf = rd.ReadLine
                Eltenia.jib(0).cokjn = Val(Mid(buf, 1, 10))
                buf = rd.ReadLine
                Eltenia.jib(1).cokjn = Val(Mid(buf, 1, 10))

                ' The reader is closed once parsing ends. Everything below works only on the
                ' loaded data, and End Using disposes the already-closed reader.
                rd.Close()
                '
                If ELTENIA_SW(0) = 0 Then
                    ' ELTENIA_SW holds flags that this function does not read from the file. When
                    ' a flag is 0, the matching group of fields is cleared.
                    Eltenia.cwl.Tr_sw = 0 : Eltenia.cwl.ly_cw = 0 : Eltenia.cwl.B_Ritsu = 0 : Eltenia.cwl.Mr_Atsu = 0
                    For i = 0 To 1
                        Eltenia.cwl.yPit(i) = 0 : Eltenia.cwl.yKab(i) = 0
                    Next
                    Eltenia.cwl.Lyds = 0
                End If
                If ELTENIA_SW(1) = 0 Then
                    Eltenia.cwl.cl_kbr = 0 : Eltenia.cwl.sw_kbr = 0
                    Eltenia.cwl.st_kbr(0) = 0 : Eltenia.cwl.st_kbr(1) = 0
                End If
                If ELTENIA_SW(3) = 0 Then
                    Eltenia.cal.sw_Jbk_G = 0
                End If
                ' sw_Kui_Spc follows flag 7: 0 gives 0 and any other value gives 1.
                If ELTENIA_SW(7) = 0 Then
                    Eltenia.cal.sw_Kui_Spc = 0
                Else
                    Eltenia.cal.sw_Kui_Spc = 1
                End If
                ' Runs only after every field has been loaded and the flag-based clearing is done.
                Set_Hko_WPow(0)

                ' All 2 x 4 x 2 gai entries are checked, and each one is cleared unless it is
                ' enabled.
                For i = 0 To 1
                    For j = 0 To 3
                        For ii As Integer = 0 To 1
                            ' An entry is blanked when its sw is 0. For ii = 0 it is also blanked
                            ' when ny_sw(j) is 0, and for ii = 1 when nt_sw(j) is 0. None of these
                            ' switches are read in this function. For example, with sw(2, 0) = 1
                            ' and ny_sw(2) = 0, entry (2, 0) is cleared.
                            If Eltenia.gai(i).sw(j, ii) = 0 Or (ii = 0 And Eltenia.gai(i).ny_sw(j) = 0) Or (ii = 1 And Eltenia.gai(i).nt_sw(j) = 0) Then
                                Eltenia.gai(i).NM(j, ii) = ""
                                Eltenia.gai(i).vv(j, ii) = 0
                                Eltenia.gai(i).xx(j, ii) = 0
                                Eltenia.gai(i).hh(j, ii) = 0
                                Eltenia.gai(i).yy(j, ii) = 0
                            End If
                        Next
                    Next
                Next
                '
                Eltenia.blg.Gensui = 0.2
                ' These two blg values are fixed on each load. G_KS.COF is then read from
                ' ELTENIA_PATH with argument 0. If that read throws, the load ends in the Catch
                ' and the copy and title update below do not run.
                Eltenia.blg.Time_I = 0.01 : Read_B_KS_Data(ELTENIA_PATH & "\G_KS.COF", 0)
                ' CWs.Copy is called only after the file and G_KS.COF have both loaded without an
                ' exception.
                CWs.Copy(Eltenia)
                ' The last four characters of ELTENIA_FTitle are dropped, so "PLAN.cw2" shows as
                ' "PLAN". A title shorter than four characters makes the length negative, and Left
                ' throws into the Catch.
                frmMain.Text = Include.frmMainName + Microsoft.VisualBasic.Left(ELTENIA_FTitle, Len(ELTENIA_FTitle) - 4)
                ' Files below 2000, including the refined 1100 to 1104 versions, go through
                ' SI_Conv. FState.Dirty is then set to True right after the load.
                If DATA_VER < 2000 Then
                    SI_Conv()
                    FState.Dirty = True
                End If
            End Using
        Catch ex As Exception
            ' Any exception ends the load here and is shown to the user. Fields assigned before the
            ' failing line keep their new values, and the steps after it (copy, title, conversion)
            ' do not run. Val itself does not throw on non-numeric text.
            MsgBox("ファイルの読み込みに失敗しました。" & Chr(13) & ex.Message, MsgBoxStyle.Critical, "ファイルエラー")
            i = 1
            Return 1
        End Try

        ' Returns 0 when the load completed, and 1 when it stopped early.
        Return 0
    End Function

End Module
