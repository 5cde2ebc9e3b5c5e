''' <summary>
''' Reads and writes a Shift-JIS text file of numeric settings, moving each value between the shared
''' HkyKhn object and the KuiHky array, one space-separated line at a time in a fixed order. Both
''' loaders first reset HkyKhn and read the global lines. They then size KuiHky from kui_n and fill
''' each entry, plus n_ptn pattern entries for every entry flagged with sw_Hky = 1. HkyKhn.sw_CHky
''' is set to 1 only after a complete read. SaveFile_Hky writes the sequence OpenFile_Hky reads, so
''' the two must change together; OpenFile_Hky_kg reads a different, shorter layout. Each function
''' returns 0 on success and 1 when an exception is caught.
''' </summary>
Module FILE_IO_Hk

    ''' <summary>
    ''' Loads the shorter layout. Its second line has six values, and the Atsu line carries Sw_C_kei
    ''' as a fifth value. A flagged entry has no Rc or Ass lines and no lines chosen by GK_SW, and
    ''' each pattern ends after its sg line. No return type is declared, so the 0 or 1 comes back as
    ''' Object.
    ''' </summary>
    Public Function OpenFile_Hky_kg(ByVal OpenFileName As String)
        ' Init runs before the Try, so an exception it raises reaches the caller rather than
        ' becoming the result 1. A load that fails later leaves HkyKhn partly filled with the
        ' values read so far, not restored to its state before the call.
        HkyKhn.Init()
        Try
            ' The Using block disposes the reader even when a parse step throws and control jumps
            ' to the Catch.
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                Dim stArray() As String
                Dim i, j, k As Integer

                ' Each line is split on single spaces, so the indices below assume exactly one
                ' space between values. A line "1  2" splits into "1", "" and "2", and Val("")
                ' gives 0 for the second field. Val also reads only a leading number, so "3abc"
                ' becomes 3. At end of file ReadLine returns Nothing and Split throws, so a short
                ' file returns 1. A line with too few fields fails the same way through an index
                ' out of range.
                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.kozo_sw = Val(stArray(0))
                HkyKhn.GK_SW = Val(stArray(1))
                ' n_ptn must be known before the entry loop, because it sizes each entry's Hky
                ' array and bounds the pattern loop.
                HkyKhn.n_ptn = Val(stArray(2))

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.Taua = Val(stArray(0))
                HkyKhn.Sgca = Val(stArray(1))
                HkyKhn.Sgsa = Val(stArray(2))
                HkyKhn.fyk = Val(stArray(3))

                HkyKhn.fck = Val(stArray(4))
                HkyKhn.Std_Kyd = Val(stArray(5))

                ' Three groups follow, each made of one line with two values and then two lines
                ' with three values. Group i fills row i of the 3 x 2 arrays Gb_a, Gb_b and Gi_a,
                ' so this block takes nine lines in all.
                For i = 0 To 2
                    stArray = sr.ReadLine().Split(New Char() {" "c})
                    HkyKhn.Gm_c(i) = Val(stArray(0))
                    HkyKhn.Gm_s(i) = Val(stArray(1))
                    For j = 0 To 1
                        stArray = sr.ReadLine().Split(New Char() {" "c})
                        HkyKhn.Gb_a(i, j) = Val(stArray(0))
                        HkyKhn.Gb_b(i, j) = Val(stArray(1))
                        HkyKhn.Gi_a(i, j) = Val(stArray(2))
                    Next
                Next

                ' CalShgn is called only in this loader. It runs after the material values and the
                ' Gm, Gb and Gi arrays are set, and before the switch line is parsed.
                HkyKhn.CalShgn()

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.sw_CLCAL = Val(stArray(0))
                HkyKhn.sw_Ckval = Val(stArray(1))
                HkyKhn.sw_DDCAL = Val(stArray(2))
                HkyKhn.sw_DKCAL = Val(stArray(3))

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.W_C = Val(stArray(0))
                HkyKhn.mdK2 = Val(stArray(1))
                HkyKhn.TKsg = Val(stArray(2))
                HkyKhn.Wlim = Val(stArray(3))
                HkyKhn.Epsf = Val(stArray(4))

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.m_dBe = Val(stArray(0))
                HkyKhn.m_dGcb = Val(stArray(1))
                HkyKhn.m_dGcl = Val(stArray(2))
                HkyKhn.m_dGep = Val(stArray(3))
                HkyKhn.m_dGsp = Val(stArray(4))

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.Clim = Val(stArray(0))
                HkyKhn.C0 = Val(stArray(1))
                HkyKhn.D0 = Val(stArray(2))
                HkyKhn.Dk = Val(stArray(3))
                HkyKhn.ka = Val(stArray(4))

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.Cb_c = Val(stArray(0))
                HkyKhn.Cbr_ck = Val(stArray(1))
                HkyKhn.Ga_s = Val(stArray(2))
                HkyKhn.Gb_s = Val(stArray(3))
                HkyKhn.Gc_s = Val(stArray(4))

                ' kui_n sizes KuiHky below.
                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.kui_n = Val(stArray(0))
                ' ReDim without Preserve discards every entry left from an earlier load. kui_n = 0
                ' gives an empty array, and the loop does not run. kui_n = 3 gives entries 0 to 2.
                ReDim KuiHky(HkyKhn.kui_n - 1)
                For i = 0 To HkyKhn.kui_n - 1
                    KuiHky(i).Init()
                    ' Hky is sized to n_ptn for every entry, whether or not the entry has data in
                    ' the file.
                    ReDim KuiHky(i).Hky(HkyKhn.n_ptn - 1)
                    stArray = sr.ReadLine().Split(New Char() {" "c})
                    KuiHky(i).sw_Hky = Val(stArray(0))
                    ' Only entries with sw_Hky = 1 have more lines. For any other value the next
                    ' line already belongs to the following entry, so a wrong flag shifts every
                    ' later read.
                    If KuiHky(i).sw_Hky = 1 Then
                        stArray = sr.ReadLine().Split(New Char() {" "c})
                        KuiHky(i).dKei = Val(stArray(0))
                        KuiHky(i).dAts = Val(stArray(1))
                        stArray = sr.ReadLine().Split(New Char() {" "c})
                        KuiHky(i).Atsu = Val(stArray(0))
                        KuiHky(i).Hyoko_u = Val(stArray(1))
                        KuiHky(i).Hyoko_d = Val(stArray(2))
                        KuiHky(i).Ess = Val(stArray(3))
                        KuiHky(i).Sw_C_kei = Val(stArray(4))
                        stArray = sr.ReadLine().Split(New Char() {" "c})
                        KuiHky(i).TK_Num = Val(stArray(0))
                        KuiHky(i).TKK = Val(stArray(1))
                        KuiHky(i).Yk_Kbr = Val(stArray(2))
                        KuiHky(i).Std_jk = Val(stArray(3))
                        KuiHky(i).Std_tk = Val(stArray(4))
                        ' Two lines, one for each index j of the five STD arrays.
                        For j = 0 To 1
                            stArray = sr.ReadLine().Split(New Char() {" "c})
                            KuiHky(i).STDDan(j) = Val(stArray(0))
                            KuiHky(i).STDHon(j) = Val(stArray(1))
                            KuiHky(i).STDNum(j) = Val(stArray(2))
                            KuiHky(i).STD_Up(j) = Val(stArray(3))
                            KuiHky(i).STD_Dw(j) = Val(stArray(4))
                        Next
                        ' Each pattern takes five lines: flags and name, the eg line, two std
                        ' lines and the sg line. With n_ptn = 2 that is ten lines per flagged
                        ' entry.
                        For j = 0 To HkyKhn.n_ptn - 1
                            KuiHky(i).Hky(j).Init()
                            stArray = sr.ReadLine().Split(New Char() {" "c})
                            KuiHky(i).Hky(j).jsw = Val(stArray(0))
                            KuiHky(i).Hky(j).ksw = Val(stArray(1))
                            KuiHky(i).Hky(j).hsw = Val(stArray(2))
                            ' Wnm keeps the raw fourth token rather than going through Val. A name
                            ' must contain no space to be read back whole.
                            KuiHky(i).Hky(j).Wnm = stArray(3)
                            stArray = sr.ReadLine().Split(New Char() {" "c})
                            KuiHky(i).Hky(j).md_eg = Val(stArray(0))
                            KuiHky(i).Hky(j).sd_eg = Val(stArray(1))
                            KuiHky(i).Hky(j).vd_eg = Val(stArray(2))
                            For k = 0 To 1
                                stArray = sr.ReadLine().Split(New Char() {" "c})
                                KuiHky(i).Hky(j).md_std(k) = Val(stArray(0))
                                KuiHky(i).Hky(j).sd_std(k) = Val(stArray(1))
                                KuiHky(i).Hky(j).vd_std(k) = Val(stArray(2))
                            Next
                            stArray = sr.ReadLine().Split(New Char() {" "c})
                            KuiHky(i).Hky(j).md_sg = Val(stArray(0))
                            KuiHky(i).Hky(j).sd_sg = Val(stArray(1))
                            KuiHky(i).Hky(j).vd_sg = Val(stArray(2))
                        Next
                    End If

                Next

                sr.Close()
                ' Reached only after every line has been read; the Catch clears the flag, so
                ' sw_CHky = 1 marks a complete load.
                HkyKhn.sw_CHky = 1
            End Using

        Catch ex As Exception
            HkyKhn.sw_CHky = 0
            ' A missing file, a short file or a line with too few fields all end here. Each yields
            ' 1, and the exception itself is discarded.
            Return &H1
        End Try

        Return &H0

    End Function
    ''' <summary>
    ''' Loads the layout SaveFile_Hky writes. Some lines for each entry and pattern are chosen by
    ''' HkyKhn.GK_SW. That value comes from the file's own first line, so it is known before any
    ''' entry is parsed.
    ''' </summary>
    Public Function OpenFile_Hky(ByVal OpenFileName As String)
        HkyKhn.Init()
        Try
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                Dim stArray() As String
                Dim i, j, k As Integer

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.kozo_sw = Val(stArray(0))
                HkyKhn.GK_SW = Val(stArray(1))
                HkyKhn.n_ptn = Val(stArray(2))

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.Taua = Val(stArray(0))
                HkyKhn.Sgca = Val(stArray(1))
                HkyKhn.Sgsa = Val(stArray(2))
                HkyKhn.fyk = Val(stArray(3))
                HkyKhn.fck = Val(stArray(4))
                HkyKhn.Std_Kyd = Val(stArray(5))
                ' This line carries four more values than in the other loader: fcd and fyd at
                ' indices 0 and 1, read from positions 6 to 9.
                HkyKhn.fcd(0) = Val(stArray(6))
                HkyKhn.fcd(1) = Val(stArray(7))
                HkyKhn.fyd(0) = Val(stArray(8))
                HkyKhn.fyd(1) = Val(stArray(9))


                For i = 0 To 2
                    stArray = sr.ReadLine().Split(New Char() {" "c})
                    HkyKhn.Gm_c(i) = Val(stArray(0))
                    HkyKhn.Gm_s(i) = Val(stArray(1))
                    For j = 0 To 1
                        stArray = sr.ReadLine().Split(New Char() {" "c})
                        HkyKhn.Gb_a(i, j) = Val(stArray(0))
                        HkyKhn.Gb_b(i, j) = Val(stArray(1))
                        HkyKhn.Gi_a(i, j) = Val(stArray(2))
                    Next
                Next

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.sw_CLCAL = Val(stArray(0))
                HkyKhn.sw_Ckval = Val(stArray(1))
                HkyKhn.sw_DDCAL = Val(stArray(2))
                HkyKhn.sw_DKCAL = Val(stArray(3))

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.W_C = Val(stArray(0))
                HkyKhn.mdK2 = Val(stArray(1))
                HkyKhn.TKsg = Val(stArray(2))
                HkyKhn.Wlim = Val(stArray(3))
                HkyKhn.Epsf = Val(stArray(4))

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.m_dBe = Val(stArray(0))
                HkyKhn.m_dGcb = Val(stArray(1))
                HkyKhn.m_dGcl = Val(stArray(2))
                HkyKhn.m_dGep = Val(stArray(3))
                HkyKhn.m_dGsp = Val(stArray(4))

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.Clim = Val(stArray(0))
                HkyKhn.C0 = Val(stArray(1))
                HkyKhn.D0 = Val(stArray(2))
                HkyKhn.Dk = Val(stArray(3))
                HkyKhn.ka = Val(stArray(4))

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.Cb_c = Val(stArray(0))
                HkyKhn.Cbr_ck = Val(stArray(1))
                HkyKhn.Ga_s = Val(stArray(2))
                HkyKhn.Gb_s = Val(stArray(3))
                HkyKhn.Gc_s = Val(stArray(4))

                stArray = sr.ReadLine().Split(New Char() {" "c})
                HkyKhn.kui_n = Val(stArray(0))

                ' The array is rebuilt from scratch on each load, so entries never carry over from
                ' a previous file.
                ReDim KuiHky(HkyKhn.kui_n - 1)

                For i = 0 To HkyKhn.kui_n - 1

                    KuiHky(i).Init()
                    ReDim KuiHky(i).Hky(HkyKhn.n_ptn - 1)
                    stArray = sr.ReadLine().Split(New Char() {" "c})
                    KuiHky(i).sw_Hky = Val(stArray(0))
                    If KuiHky(i).sw_Hky = 1 Then
                        stArray = sr.ReadLine().Split(New Char() {" "c})
                        KuiHky(i).dKei = Val(stArray(0))
                        KuiHky(i).dAts = Val(stArray(1))
                        stArray = sr.ReadLine().Split(New Char() {" "c})
                        KuiHky(i).Atsu = Val(stArray(0))
                        KuiHky(i).Hyoko_u = Val(stArray(1))
                        KuiHky(i).Hyoko_d = Val(stArray(2))
                        KuiHky(i).Ess = Val(stArray(3))

                        stArray = sr.ReadLine().Split(New Char() {" "c})
                        KuiHky(i).TK_Num = Val(stArray(0))
                        KuiHky(i).TKK = Val(stArray(1))
                        KuiHky(i).Yk_Kbr = Val(stArray(2))
                        KuiHky(i).Std_jk = Val(stArray(3))
                        KuiHky(i).Std_tk = Val(stArray(4))

                        ' Two extra lines for each flagged entry, Rc to Rr and then Ass to Pww.
                        ' They are present whatever GK_SW holds.
                        stArray = sr.ReadLine().Split(New Char() {" "c})
                        KuiHky(i).Rc = Val(stArray(0))
                        KuiHky(i).Rt = Val(stArray(1))
                        KuiHky(i).Rp = Val(stArray(2))
                        KuiHky(i).Rr = Val(stArray(3))

                        stArray = sr.ReadLine().Split(New Char() {" "c})
                        KuiHky(i).Ass = Val(stArray(0))
                        KuiHky(i).Acs = Val(stArray(1))
                        KuiHky(i).Aks = Val(stArray(2))
                        KuiHky(i).Pww = Val(stArray(3))

                        ' GK_SW = 0 means one line of six values. Any other value means two lines,
                        ' the first with three values and the second with seven. SaveFile_Hky
                        ' makes the same test, so files it writes line up with this branch.
                        If HkyKhn.GK_SW = 0 Then
                            stArray = sr.ReadLine().Split(New Char() {" "c})
                            KuiHky(i).Mrc = Val(stArray(0))
                            KuiHky(i).Mrs = Val(stArray(1))
                            KuiHky(i).Mrr = Val(stArray(2))
                            KuiHky(i).AlpMgn = Val(stArray(3))
                            KuiHky(i).Std_kd = Val(stArray(4))
                            KuiHky(i).Stdksd = Val(stArray(5))
                        Else
                            stArray = sr.ReadLine().Split(New Char() {" "c})
                            KuiHky(i).k1 = Val(stArray(0))
                            KuiHky(i).k2 = Val(stArray(1))
                            KuiHky(i).k3 = Val(stArray(2))
                            stArray = sr.ReadLine().Split(New Char() {" "c})
                            KuiHky(i).c = Val(stArray(0))
                            KuiHky(i).cs = Val(stArray(1))
                            KuiHky(i).fai = Val(stArray(2))
                            KuiHky(i).Qyd = Val(stArray(3))
                            KuiHky(i).Qyd1 = Val(stArray(4))
                            KuiHky(i).Qyd2 = Val(stArray(5))
                            KuiHky(i).hsds = Val(stArray(6))
                        End If


                        For j = 0 To 1
                            stArray = sr.ReadLine().Split(New Char() {" "c})
                            KuiHky(i).STDDan(j) = Val(stArray(0))
                            KuiHky(i).STDHon(j) = Val(stArray(1))
                            KuiHky(i).STDNum(j) = Val(stArray(2))
                            KuiHky(i).STD_Up(j) = Val(stArray(3))
                            KuiHky(i).STD_Dw(j) = Val(stArray(4))
                        Next
                        For j = 0 To HkyKhn.n_ptn - 1
                            KuiHky(i).Hky(j).Init()
                            stArray = sr.ReadLine().Split(New Char() {" "c})
                            KuiHky(i).Hky(j).jsw = Val(stArray(0))
                            KuiHky(i).Hky(j).ksw = Val(stArray(1))
                            KuiHky(i).Hky(j).hsw = Val(stArray(2))

                            KuiHky(i).Hky(j).Wnm = stArray(3)
                            stArray = sr.ReadLine().Split(New Char() {" "c})
                            KuiHky(i).Hky(j).md_eg = Val(stArray(0))
                            KuiHky(i).Hky(j).sd_eg = Val(stArray(1))
                            KuiHky(i).Hky(j).vd_eg = Val(stArray(2))

                            For k = 0 To 1
                                stArray = sr.ReadLine().Split(New Char() {" "c})
                                KuiHky(i).Hky(j).md_std(k) = Val(stArray(0))
                                KuiHky(i).Hky(j).sd_std(k) = Val(stArray(1))
                                KuiHky(i).Hky(j).vd_std(k) = Val(stArray(2))
                            Next
                            stArray = sr.ReadLine().Split(New Char() {" "c})
                            KuiHky(i).Hky(j).md_sg = Val(stArray(0))
                            KuiHky(i).Hky(j).sd_sg = Val(stArray(1))
                            KuiHky(i).Hky(j).vd_sg = Val(stArray(2))
                            ' Each pattern's result lines follow the same GK_SW split: three lines
                            ' into Kyy when it is 0, or three lines into Gnk otherwise.
                            If HkyKhn.GK_SW = 0 Then
                                stArray = sr.ReadLine().Split(New Char() {" "c})
                                KuiHky(i).Hky(j).Kyy.csw = Val(stArray(0))
                                KuiHky(i).Hky(j).Kyy.Sgcl = Val(stArray(1))
                                KuiHky(i).Hky(j).Kyy.ee = Val(stArray(2))
                                KuiHky(i).Hky(j).Kyy.er = Val(stArray(3))
                                stArray = sr.ReadLine().Split(New Char() {" "c})
                                KuiHky(i).Hky(j).Kyy.Alph = Val(stArray(0))
                                KuiHky(i).Hky(j).Kyy.Sgm = Val(stArray(1))
                                KuiHky(i).Hky(j).Kyy.Sgc = Val(stArray(2))
                                KuiHky(i).Hky(j).Kyy.Sgs = Val(stArray(3))
                                stArray = sr.ReadLine().Split(New Char() {" "c})
                                ' Both Num_std values come from one line, at indices 0 and 1.
                                For k = 0 To 1
                                    KuiHky(i).Hky(j).Kyy.Num_std(k) = Val(stArray(k))
                                Next
                            Else
                                stArray = sr.ReadLine().Split(New Char() {" "c})
                                KuiHky(i).Hky(j).Gnk.xeg = Val(stArray(0))
                                KuiHky(i).Hky(j).Gnk.Nu = Val(stArray(1))
                                KuiHky(i).Hky(j).Gnk.Mu = Val(stArray(2))
                                KuiHky(i).Hky(j).Gnk.Mud = Val(stArray(3))
                                KuiHky(i).Hky(j).Gnk.giMdMud = Val(stArray(4))
                                ' xsg is optional. A line with only five values leaves it as
                                ' Hky(j).Init() left it, so files without the sixth value still
                                ' load.
                                If stArray.Length > 5 Then
                                    KuiHky(i).Hky(j).Gnk.xsg = Val(stArray(5))
                                End If
                                stArray = sr.ReadLine().Split(New Char() {" "c})
                                KuiHky(i).Hky(j).Gnk.Sgse = Val(stArray(0))
                                KuiHky(i).Hky(j).Gnk.w = Val(stArray(1))
                                KuiHky(i).Hky(j).Gnk.wlim = Val(stArray(2))
                                KuiHky(i).Hky(j).Gnk.giWWlim = Val(stArray(3))
                                stArray = sr.ReadLine().Split(New Char() {" "c})
                                For k = 0 To 1
                                    KuiHky(i).Hky(j).Gnk.Num_std(k) = Val(stArray(k))
                                Next
                            End If
                        Next
                    Else
                        ' Entries without data still have each of their n_ptn patterns passed
                        ' through Init, so the array sized above is filled for every entry.
                        For j = 0 To HkyKhn.n_ptn - 1
                            KuiHky(i).Hky(j).Init()
                        Next
                    End If
                Next

                sr.Close()
                ' Set only after the last entry has been parsed.
                HkyKhn.sw_CHky = 1
            End Using

        Catch ex As Exception
            HkyKhn.sw_CHky = 0
            ' Any exception from opening or parsing yields 1 and clears sw_CHky.
            Return &H1
        End Try

        Return &H0

    End Function

    ''' <summary>
    ''' Writes HkyKhn and KuiHky in the order OpenFile_Hky reads them, one F_WriteLine call per
    ''' line. The Atsu line has four values and Sw_C_kei is not written, so the layout differs from
    ''' the one OpenFile_Hky_kg expects. Unlike the loaders, it leaves sw_CHky unchanged.
    ''' </summary>
    Public Function SaveFile_Hky(ByVal SaveFileName As String)
        Try
            ' The same Num variable is passed to every F_WriteLine call in this save, starting at
            ' 0.
            Dim Num As Integer = 0
            ' False overwrites an existing file rather than appending. Shift-JIS matches the
            ' encoding the loaders decode with.
            Using sw As New System.IO.StreamWriter(SaveFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim i As Integer
                Dim j As Integer
                Dim k As Integer
                Dim Str As String

                ' The empty string adds nothing. Each line is built only from ValToStrB results,
                ' so any spacing between fields comes from ValToStrB, and the loaders split on
                ' single spaces.
                Str = ValToStrB(HkyKhn.kozo_sw, "0") & "" & ValToStrB(HkyKhn.GK_SW, "0") & ValToStrB(HkyKhn.n_ptn, "0")
                F_WriteLine(sw, Str, Num)

                ' Ten values in the order the loader indexes them from 0 to 9.
                Str = ValToStrB(HkyKhn.Taua, "##0.000000") & ValToStrB(HkyKhn.Sgca, "##0.000000") & ValToStrB(HkyKhn.Sgsa, "##0.000000") & ValToStrB(HkyKhn.fyk, "##0.000000") & ValToStrB(HkyKhn.fck, "##0.000000") & ValToStrB(HkyKhn.Std_Kyd, "##0.000000") & ValToStrB(HkyKhn.fcd(0), "##0.000000") & ValToStrB(HkyKhn.fcd(1), "##0.000000") & ValToStrB(HkyKhn.fyd(0), "##0.000000") & ValToStrB(HkyKhn.fyd(1), "##0.000000")
                F_WriteLine(sw, Str, Num)
                ' Writes the nine-line Gm, Gb and Gi block, in the same order that the loaders'
                ' nested loops read it.
                For i = 0 To 2
                    Str = ValToStrB(HkyKhn.Gm_c(i), "##0.00") & ValToStrB(HkyKhn.Gm_s(i), "##0.00")
                    F_WriteLine(sw, Str, Num)
                    For j = 0 To 1
                        Str = ValToStrB(HkyKhn.Gb_a(i, j), "##0.00") & ValToStrB(HkyKhn.Gb_b(i, j), "##0.00") & ValToStrB(HkyKhn.Gi_a(i, j), "##0.00")
                        F_WriteLine(sw, Str, Num)
                    Next
                Next

                Str = ValToStrB(HkyKhn.sw_CLCAL, "0") & ValToStrB(HkyKhn.sw_Ckval, "0") & ValToStrB(HkyKhn.sw_DDCAL, "0") & ValToStrB(HkyKhn.sw_DKCAL, "0")
                F_WriteLine(sw, Str, Num)

                ' Epsf is given a pattern with nine decimal places, three more than the other
                ' values on this line.
                Str = ValToStrB(HkyKhn.W_C, "##0.000000") & ValToStrB(HkyKhn.mdK2, "##0.000000") & ValToStrB(HkyKhn.TKsg, "##0.000000") & ValToStrB(HkyKhn.Wlim, "##0.000000") & ValToStrB(HkyKhn.Epsf, "##0.000000000")
                F_WriteLine(sw, Str, Num)
                Str = ValToStrB(HkyKhn.m_dBe, "##0.000000") & ValToStrB(HkyKhn.m_dGcb, "##0.000000") & ValToStrB(HkyKhn.m_dGcl, "##0.000000") & ValToStrB(HkyKhn.m_dGep, "##0.000000") & ValToStrB(HkyKhn.m_dGsp, "##0.000000")
                F_WriteLine(sw, Str, Num)
                Str = ValToStrB(HkyKhn.Clim, "##0.000000") & ValToStrB(HkyKhn.C0, "##0.000000") & ValToStrB(HkyKhn.D0, "##0.000000") & ValToStrB(HkyKhn.Dk, "##0.000000") & ValToStrB(HkyKhn.ka, "##0.000000")
                F_WriteLine(sw, Str, Num)
                ' Ga_s, Gb_s and Gc_s use a two-decimal pattern, unlike the six-decimal Cb_c and
                ' Cbr_ck.
                Str = ValToStrB(HkyKhn.Cb_c, "##0.000000") & ValToStrB(HkyKhn.Cbr_ck, "##0.000000") & ValToStrB(HkyKhn.Ga_s, "#0.00") & ValToStrB(HkyKhn.Gb_s, "#0.00") & ValToStrB(HkyKhn.Gc_s, "#0.00")
                F_WriteLine(sw, Str, Num)
                Str = ValToStrB(HkyKhn.kui_n, "0")
                F_WriteLine(sw, Str, Num)
                ' The loop runs to kui_n rather than to KuiHky's length. KuiHky must hold at least
                ' kui_n entries; otherwise the save throws part way through and returns 1.
                For i = 0 To HkyKhn.kui_n - 1

                    Str = ValToStrB(KuiHky(i).sw_Hky, "0")
                    F_WriteLine(sw, Str, Num)
                    ' Entries with sw_Hky other than 1 write only their flag line, matching the
                    ' loaders, which read nothing more for them.
                    If KuiHky(i).sw_Hky = 1 Then
                        Str = ValToStrB(KuiHky(i).dKei, "##0.000000") & ValToStrB(KuiHky(i).dAts, "##0.000000")
                        F_WriteLine(sw, Str, Num)
                        Str = ValToStrB(KuiHky(i).Atsu, "##0.000") & ValToStrB(KuiHky(i).Hyoko_u, "##0.000") & ValToStrB(KuiHky(i).Hyoko_d, "##0.000") & ValToStrB(KuiHky(i).Ess, "##0.000")
                        F_WriteLine(sw, Str, Num)
                        ' TK_Num and TKK use an integer pattern, and the loaders read them back
                        ' with Val.
                        Str = ValToStrB(KuiHky(i).TK_Num, "##0") & ValToStrB(KuiHky(i).TKK, "##0") & ValToStrB(KuiHky(i).Yk_Kbr, "##0.000") & ValToStrB(KuiHky(i).Std_jk, "##0.000") & ValToStrB(KuiHky(i).Std_tk, "##0.000")
                        F_WriteLine(sw, Str, Num)

                        Str = ValToStrB(KuiHky(i).Rc, "##0.000") & ValToStrB(KuiHky(i).Rt, "##0.000") & ValToStrB(KuiHky(i).Rp, "##0.000") & ValToStrB(KuiHky(i).Rr, "##0.000")
                        F_WriteLine(sw, Str, Num)
                        Str = ValToStrB(KuiHky(i).Ass, "##0.00000000") & ValToStrB(KuiHky(i).Acs, "##0.00000000") & ValToStrB(KuiHky(i).Aks, "##0.00000000") & ValToStrB(KuiHky(i).Pww, "##0.00000000")
                        F_WriteLine(sw, Str, Num)

                        ' Chooses the same one-line or two-line block that OpenFile_Hky reads for
                        ' the current GK_SW.
                        If HkyKhn.GK_SW = 0 Then
                            Str = ValToStrB(KuiHky(i).Mrc, "##0.000") & ValToStrB(KuiHky(i).Mrs, "##0.000") & ValToStrB(KuiHky(i).Mrr, "##0.000") & ValToStrB(KuiHky(i).AlpMgn, "##0.000000") & ValToStrB(KuiHky(i).Std_kd, "##0.000") & ValToStrB(KuiHky(i).Stdksd, "##0.000")
                            F_WriteLine(sw, Str, Num)
                        Else
                            Str = ValToStrB(KuiHky(i).k1, "##0.000") & ValToStrB(KuiHky(i).k2, "##0.000") & ValToStrB(KuiHky(i).k3, "##0.000")
                            F_WriteLine(sw, Str, Num)
                            Str = ValToStrB(KuiHky(i).c, "##0.000") & ValToStrB(KuiHky(i).cs, "##0.000") & ValToStrB(KuiHky(i).fai, "##0.000") & ValToStrB(KuiHky(i).Qyd, "##0.000") & ValToStrB(KuiHky(i).Qyd1, "##0.000") & ValToStrB(KuiHky(i).Qyd2, "##0.000") & ValToStrB(KuiHky(i).hsds, "##0.000")
                            F_WriteLine(sw, Str, Num)
                        End If
                        For j = 0 To 1
                            Str = ValToStrB(KuiHky(i).STDDan(j), "##0") & ValToStrB(KuiHky(i).STDHon(j), "##0") & ValToStrB(KuiHky(i).STDNum(j), "##0") & ValToStrB(KuiHky(i).STD_Up(j), "##0.000") & ValToStrB(KuiHky(i).STD_Dw(j), "##0.000")
                            F_WriteLine(sw, Str, Num)
                        Next
                        ' The loop runs to n_ptn, so every flagged entry's Hky array must hold at
                        ' least n_ptn patterns.
                        For j = 0 To HkyKhn.n_ptn - 1
                            ' Wnm is appended unformatted. What separates it from hsw depends on
                            ' ValToStrB's output, and a name containing a space loads back only up
                            ' to that space.
                            Str = ValToStrB(KuiHky(i).Hky(j).jsw, "0") & ValToStrB(KuiHky(i).Hky(j).ksw, "0") & ValToStrB(KuiHky(i).Hky(j).hsw, "0") & KuiHky(i).Hky(j).Wnm
                            F_WriteLine(sw, Str, Num)
                            Str = ValToStrB(KuiHky(i).Hky(j).md_eg, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).sd_eg, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).vd_eg, "##0.000000")
                            F_WriteLine(sw, Str, Num)
                            For k = 0 To 1
                                Str = ValToStrB(KuiHky(i).Hky(j).md_std(k), "##0.000000") & ValToStrB(KuiHky(i).Hky(j).sd_std(k), "##0.000000") & ValToStrB(KuiHky(i).Hky(j).vd_std(k), "##0.000000")
                                F_WriteLine(sw, Str, Num)
                            Next
                            Str = ValToStrB(KuiHky(i).Hky(j).md_sg, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).sd_sg, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).vd_sg, "##0.000000")
                            F_WriteLine(sw, Str, Num)
                            If HkyKhn.GK_SW = 0 Then
                                Str = ValToStrB(KuiHky(i).Hky(j).Kyy.csw, "0") & ValToStrB(KuiHky(i).Hky(j).Kyy.Sgcl, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).Kyy.ee, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).Kyy.er, "##0.000000")
                                F_WriteLine(sw, Str, Num)
                                Str = ValToStrB(KuiHky(i).Hky(j).Kyy.Alph, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).Kyy.Sgm, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).Kyy.Sgc, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).Kyy.Sgs, "##0.000000")
                                F_WriteLine(sw, Str, Num)
                                Str = ValToStrB(KuiHky(i).Hky(j).Kyy.Num_std(0), "##0.000000") & ValToStrB(KuiHky(i).Hky(j).Kyy.Num_std(1), "##0.000000")
                                F_WriteLine(sw, Str, Num)
                            Else
                                ' xsg is always written as a sixth value, so files saved here take
                                ' the Length > 5 branch when loaded.
                                Str = ValToStrB(KuiHky(i).Hky(j).Gnk.xeg, "##0.000") & ValToStrB(KuiHky(i).Hky(j).Gnk.Nu, "##0.000") & ValToStrB(KuiHky(i).Hky(j).Gnk.Mu, "##0.000") & ValToStrB(KuiHky(i).Hky(j).Gnk.Mud, "##0.000") & ValToStrB(KuiHky(i).Hky(j).Gnk.giMdMud, "##0.000") & ValToStrB(KuiHky(i).Hky(j).Gnk.xsg, "##0.000")
                                F_WriteLine(sw, Str, Num)
                                ' giWWlim uses a three-decimal pattern while the other three
                                ' values use six; the loader reads all four by position with Val.
                                Str = ValToStrB(KuiHky(i).Hky(j).Gnk.Sgse, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).Gnk.w, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).Gnk.wlim, "##0.000000") & ValToStrB(KuiHky(i).Hky(j).Gnk.giWWlim, "##0.000")
                                F_WriteLine(sw, Str, Num)
                                Str = ValToStrB(KuiHky(i).Hky(j).Gnk.Num_std(0), "##0.000000") & ValToStrB(KuiHky(i).Hky(j).Gnk.Num_std(1), "##0.000000")
                                F_WriteLine(sw, Str, Num)
                            End If
                        Next
                    End If

                Next
                sw.Close()
            End Using

        Catch ex As Exception
            ' Any exception while opening or writing yields 1. Lines already written may remain,
            ' so the file can then hold only part of the data.
            Return &H1
        End Try
        Return &H0

    End Function

End Module
