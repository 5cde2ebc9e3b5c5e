' Fills the result grids and reacts to the combo boxes and buttons that choose which results are
' shown. Set_Grid_Kui_Rslt_Data writes one row per Kka.N_Kui with ○, × or ── verdicts. These come
' from comparing values in Kek, KTk and KTg across the Kka.N_Ptn patterns, and Kka.GK_SW picks
' which checks fill cells 5–8. The Cmb_Lst05 handler stores its selection in Kka.D_ptg, and the
' Cmb_Edt00–02 handler reads it back when it redraws. The step buttons only move Cmb_Lst05's
' selection, which fires that handler. The edit handlers do nothing while P_sw is 0; otherwise
' they recompute through a Cal_* routine before calling the matching Dsp_Result_* routine.
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Judges rows 0 to N_Kui-1. A pass is ○ in white on DeepSkyBlue, a fail is × in white on
    ''' Tomato, and ── means not judged. Sw holds -1 for no applicable check, 0 for pass and 1 for
    ''' fail, and one failing pattern fails the cell. The grid needs at least N_Kui rows and 10
    ''' columns for Rows(j) and Cells(9) to exist.
    ''' </summary>
    Private Sub Set_Grid_Kui_Rslt_Data(ByVal Grid As AEC_GRID)
        Dim j As Integer
        Dim k As Integer, Sw As Integer, Izm As Integer
        Dim i0 As Integer, i1 As Integer
        For j = 0 To Kka.N_Kui - 1
            ' In cell 0, a pattern with Osw = 0, or any pattern when GK_SW = 2, compares Ofj with
            ' Off; other patterns compare Osgt with Osgba. The added 1e-6 makes equality fail: Ofj
            ' = 5.0 and Off = 5.0 give 5.000001 > 5.0, so ×, while Ofj = 4.99 passes.
            Sw = 0
            For k = 0 To Kka.N_Ptn - 1
                If Kek(k).Osw(j) = 0 Then
                    If Kek(k).Ofj(j) + 0.000001 > Kek(k).Off(j) Then Sw = 1
                Else
                    If Kka.GK_SW = 2 Then
                        If Kek(k).Ofj(j) + 0.000001 > Kek(k).Off(j) Then Sw = 1
                    Else
                        If Kek(k).Osgt(j) + 0.000001 > Kek(k).Osgba(j) Then Sw = 1
                    End If
                End If
            Next
            If Sw = 0 Then
                Grid.Rows(j).Cells(0).Value = "○"
                Grid.Rows(j).Cells(0).Style.ForeColor = Color.White
                Grid.Rows(j).Cells(0).Style.BackColor = Color.DeepSkyBlue
            Else
                Grid.Rows(j).Cells(0).Value = "×"
                Grid.Rows(j).Cells(0).Style.ForeColor = Color.White
                Grid.Rows(j).Cells(0).Style.BackColor = Color.Tomato
            End If

            ' Sw becomes 0 only if some pattern has Khi > 0, and patterns with Khi <= 0 are
            ' skipped. So with no positive Khi the cell shows ──. Example: Khi = 0.02 and Heni =
            ' -0.025 give 0.025001 > 0.02, so ×.
            Sw = -1
            For k = 0 To Kka.N_Ptn - 1
                If Kek(k).Khi > 0.0 Then Sw = 0
            Next
            For k = 0 To Kka.N_Ptn - 1
                If Kek(k).Khi > 0.0 Then
                    If Math.Abs(Kek(k).Heni(j)) + 0.000001 > Kek(k).Khi Then Sw = 1
                End If
            Next
            If Sw = 0 Then
                Grid.Rows(j).Cells(1).Value = "○"
                Grid.Rows(j).Cells(1).Style.ForeColor = Color.White
                Grid.Rows(j).Cells(1).Style.BackColor = Color.DeepSkyBlue
            ElseIf Sw > 0 Then
                Grid.Rows(j).Cells(1).Value = "×"
                Grid.Rows(j).Cells(1).Style.ForeColor = Color.White
                Grid.Rows(j).Cells(1).Style.BackColor = Color.Tomato
            Else
                ' The ── branches set the text but leave the cell's ForeColor and BackColor as
                ' they already were.
                Grid.Rows(j).Cells(1).Value = "──"
            End If

            ' Cell 2 passes only when Sra exceeds Snn by at least 1e-6 for every pattern; Sra
            ' equal to Snn gives ×.
            Sw = 0
            For k = 0 To Kka.N_Ptn - 1
                If Kek(k).Sra(j) < Kek(k).Snn(j) + 0.000001 Then Sw = 1
            Next
            If Sw = 0 Then
                Grid.Rows(j).Cells(2).Value = "○"
                Grid.Rows(j).Cells(2).Style.ForeColor = Color.White
                Grid.Rows(j).Cells(2).Style.BackColor = Color.DeepSkyBlue
            Else
                Grid.Rows(j).Cells(2).Value = "×"
                Grid.Rows(j).Cells(2).Style.ForeColor = Color.White
                Grid.Rows(j).Cells(2).Style.BackColor = Color.Tomato
            End If
            ' With yit_sw = 1 the text is replaced by ── after the check, so the color chosen just
            ' above stays on the cell.
            If Kka.yit_sw = 1 Then Grid.Rows(j).Cells(2).Value = "──"

            ' Cells 3, 4 and 9 read Kek(j), indexed by row rather than by pattern, so Kek needs at
            ' least N_Kui entries. In cell 3, f_sw = 0 shows ──. Otherwise ra must not exceed Uhn0
            ' or Uhn1, and equal values pass because no tolerance is added.
            If Kek(j).f_sw = 0 Then
                Grid.Rows(j).Cells(3).Value = "──"
            Else
                Sw = 0
                If Kek(j).ra > Kek(j).Uhn0 Then Sw = 1
                If Kek(j).ra > Kek(j).Uhn1 Then Sw = 1
                If Sw = 0 Then
                    Grid.Rows(j).Cells(3).Value = "○"
                    Grid.Rows(j).Cells(3).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(3).Style.BackColor = Color.DeepSkyBlue
                Else
                    Grid.Rows(j).Cells(3).Value = "×"
                    Grid.Rows(j).Cells(3).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(3).Style.BackColor = Color.Tomato
                End If
            End If

            ' Cell 4 fails when Lln < Len. When Hnk > 0 it also fails when Llg < Lng. Equal values
            ' pass.
            Sw = 0
            If Kek(j).Lln < Kek(j).Len Then Sw = 1
            If Kek(j).Hnk > 0 Then
                If Kek(j).Llg < Kek(j).Lng Then Sw = 1
            End If
            If Sw = 0 Then
                Grid.Rows(j).Cells(4).Value = "○"
                Grid.Rows(j).Cells(4).Style.ForeColor = Color.White
                Grid.Rows(j).Cells(4).Style.BackColor = Color.DeepSkyBlue
            Else
                Grid.Rows(j).Cells(4).Value = "×"
                Grid.Rows(j).Cells(4).Style.ForeColor = Color.White
                Grid.Rows(j).Cells(4).Style.BackColor = Color.Tomato
            End If

            ' Cell 9 is judged only when GK_SW = 2 and GNs.sw_hg(2) is not 1. The bound is
            ' inclusive: tgh = 1.0 passes and 1.0001 fails.
            If Not (Kka.GK_SW = 2) Or Eltenia.GNs.sw_hg(2) = 1 Then
                Grid.Rows(j).Cells(9).Value = "──"
            Else
                If Kek(j).tgh <= 1.0 Then
                    Sw = 0
                Else
                    Sw = 1
                End If
                If Sw = 0 Then
                    Grid.Rows(j).Cells(9).Value = "○"
                    Grid.Rows(j).Cells(9).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(9).Style.BackColor = Color.DeepSkyBlue
                Else
                    Grid.Rows(j).Cells(9).Value = "×"
                    Grid.Rows(j).Cells(9).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(9).Style.BackColor = Color.Tomato
                End If
            End If

            ' Cells 5–8 depend on GK_SW. A value of 0 uses per-pattern KTk data, and 1 compares
            ' KTg(0) and KTg(1) values directly. Any other value compares KTg ratios against 1.0.
            If Kka.GK_SW = 0 Then

                ' The switch enabling each check comes from KTk(j), the row's own entry. The
                ' compared values come from KTk(k) for each pattern k.
                If KTk(j).ksw(j, 0) Then
                    ' Sw leaves -1 once any pattern has j_sw = 1. Those patterns fail when sigca <
                    ' sigcv or taua < tauv.
                    Sw = -1
                    For k = 0 To Kka.N_Ptn - 1
                        If KTk(k).j_sw(j) = 1 Then Sw = 0
                    Next
                    For k = 0 To Kka.N_Ptn - 1
                        If KTk(k).j_sw(j) = 1 Then
                            If KTk(k).sigca(j) < KTk(k).sigcv(j) Then Sw = 1
                            If KTk(k).taua(j) < KTk(k).tauv(j) Then Sw = 1
                        End If
                    Next
                    ' If no pattern had j_sw = 1 but some pattern has another j_sw value, Sw moves
                    ' from -1 to 0 so the tauat/tauvt loop can decide. A failure already set is
                    ' kept, because this test needs Sw < 0.
                    For k = 0 To Kka.N_Ptn - 1
                        If Sw < 0 AndAlso Not KTk(k).j_sw(j) = 1 Then Sw = 0
                    Next
                    For k = 0 To Kka.N_Ptn - 1
                        If Not KTk(k).j_sw(j) = 1 Then
                            If KTk(k).tauat(j) < KTk(k).tauvt(j) Then Sw = 1
                        End If
                    Next
                    If Sw = 0 Then
                        Grid.Rows(j).Cells(5).Value = "○"
                        Grid.Rows(j).Cells(5).Style.ForeColor = Color.White
                        Grid.Rows(j).Cells(5).Style.BackColor = Color.DeepSkyBlue
                    ElseIf Sw > 0 Then
                        Grid.Rows(j).Cells(5).Value = "×"
                        Grid.Rows(j).Cells(5).Style.ForeColor = Color.White
                        Grid.Rows(j).Cells(5).Style.BackColor = Color.Tomato
                    Else
                        Grid.Rows(j).Cells(5).Value = "──"
                    End If
                Else
                    Grid.Rows(j).Cells(5).Value = "──"
                End If

                ' Cells 6 and 7 start Sw at 0, not -1, so their ── branch is not reached once ksw
                ' enables the check. Any pattern with lz below la (cell 6) or below lb (cell 7)
                ' gives ×.
                If KTk(j).ksw(j, 1) Then
                    Sw = 0
                    For k = 0 To Kka.N_Ptn - 1
                        If KTk(k).lz(j) < KTk(k).la(j) Then Sw = 1
                    Next
                    If Sw = 0 Then
                        Grid.Rows(j).Cells(6).Value = "○"
                        Grid.Rows(j).Cells(6).Style.ForeColor = Color.White
                        Grid.Rows(j).Cells(6).Style.BackColor = Color.DeepSkyBlue
                    ElseIf Sw > 0 Then
                        Grid.Rows(j).Cells(6).Value = "×"
                        Grid.Rows(j).Cells(6).Style.ForeColor = Color.White
                        Grid.Rows(j).Cells(6).Style.BackColor = Color.Tomato
                    Else
                        Grid.Rows(j).Cells(6).Value = "──"
                    End If
                Else
                    Grid.Rows(j).Cells(6).Value = "──"
                End If

                If KTk(j).ksw(j, 2) Then
                    Sw = 0
                    For k = 0 To Kka.N_Ptn - 1
                        If KTk(k).lz(j) < KTk(k).lb(j) Then Sw = 1
                    Next
                    If Sw = 0 Then
                        Grid.Rows(j).Cells(7).Value = "○"
                        Grid.Rows(j).Cells(7).Style.ForeColor = Color.White
                        Grid.Rows(j).Cells(7).Style.BackColor = Color.DeepSkyBlue
                    ElseIf Sw > 0 Then
                        Grid.Rows(j).Cells(7).Value = "×"
                        Grid.Rows(j).Cells(7).Style.ForeColor = Color.White
                        Grid.Rows(j).Cells(7).Style.BackColor = Color.Tomato
                    Else
                        Grid.Rows(j).Cells(7).Value = "──"
                    End If
                Else
                    Grid.Rows(j).Cells(7).Value = "──"
                End If

                ' Cell 8 is judged only when Jr_sw is 0 or 1, and it uses only patterns with j_sw
                ' = 1. With no such pattern it shows ○, since Sw starts at 0.
                If KTk(j).ksw(j, 3) Then
                    If Kka.Jr_sw = 0 Or Kka.Jr_sw = 1 Then
                        Sw = 0
                        For k = 0 To Kka.N_Ptn - 1
                            If KTk(k).j_sw(j) = 1 Then
                                If KTk(k).sigca(j) < KTk(k).sigch(j) Then Sw = 1
                                If KTk(k).taua(j) < KTk(k).tauh(j) Then Sw = 1
                            End If
                        Next
                        If Sw = 0 Then
                            Grid.Rows(j).Cells(8).Value = "○"
                            Grid.Rows(j).Cells(8).Style.ForeColor = Color.White
                            Grid.Rows(j).Cells(8).Style.BackColor = Color.DeepSkyBlue
                        ElseIf Sw > 0 Then
                            Grid.Rows(j).Cells(8).Value = "×"
                            Grid.Rows(j).Cells(8).Style.ForeColor = Color.White
                            Grid.Rows(j).Cells(8).Style.BackColor = Color.Tomato
                        Else
                            Grid.Rows(j).Cells(8).Value = "──"
                        End If
                    Else
                        Grid.Rows(j).Cells(8).Value = "──"
                    End If
                Else
                    Grid.Rows(j).Cells(8).Value = "──"
                End If
            ElseIf Kka.GK_SW = 1 Then
                ' Sw becomes 0 if either KTg(0) or KTg(1) enables ksw slot 0 or 4 for this row.
                ' Each enabled ratio above 1.0 fails: gisdv0 = 1.02 gives ×, and exactly 1.0 gives
                ' ○.
                Sw = -1
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 0) Or KTg(Izm).ksw(j, 4) Then Sw = 0
                Next
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 0) Then
                        If KTg(Izm).gisdv0(j) > 1.0 Then Sw = 1
                    End If
                    If KTg(Izm).ksw(j, 4) Then
                        If KTg(Izm).gisdv1(j) > 1.0 Then Sw = 1
                    End If
                Next
                If Sw = 0 Then
                    Grid.Rows(j).Cells(5).Value = "○"
                    Grid.Rows(j).Cells(5).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(5).Style.BackColor = Color.DeepSkyBlue
                ElseIf Sw > 0 Then
                    Grid.Rows(j).Cells(5).Value = "×"
                    Grid.Rows(j).Cells(5).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(5).Style.BackColor = Color.Tomato
                Else
                    Grid.Rows(j).Cells(5).Value = "──"
                End If

                ' Cells 6–8 here follow the same tri-state, with ksw slots 1, 2 and 3. A cell
                ' shows ── when neither KTg entry enables it. It shows × when la exceeds lz0, lb
                ' exceeds lz1 or tuh exceeds fpgb, with equality passing.
                Sw = -1
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 1) Then Sw = 0
                Next
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 1) Then
                        If KTg(Izm).la(j) > KTg(Izm).lz0(j) Then Sw = 1
                    End If
                Next
                If Sw = 0 Then
                    Grid.Rows(j).Cells(6).Value = "○"
                    Grid.Rows(j).Cells(6).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(6).Style.BackColor = Color.DeepSkyBlue
                ElseIf Sw > 0 Then
                    Grid.Rows(j).Cells(6).Value = "×"
                    Grid.Rows(j).Cells(6).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(6).Style.BackColor = Color.Tomato
                Else
                    Grid.Rows(j).Cells(6).Value = "──"
                End If

                Sw = -1
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 2) Then Sw = 0
                Next
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 2) Then
                        If KTg(Izm).lb(j) > KTg(Izm).lz1(j) Then Sw = 1
                    End If
                Next
                If Sw = 0 Then
                    Grid.Rows(j).Cells(7).Value = "○"
                    Grid.Rows(j).Cells(7).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(7).Style.BackColor = Color.DeepSkyBlue
                ElseIf Sw > 0 Then
                    Grid.Rows(j).Cells(7).Value = "×"
                    Grid.Rows(j).Cells(7).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(7).Style.BackColor = Color.Tomato
                Else
                    Grid.Rows(j).Cells(7).Value = "──"
                End If

                Sw = -1
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 3) Then Sw = 0
                Next
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 3) Then
                        If KTg(Izm).tuh(j) > KTg(Izm).fpgb(j) Then Sw = 1
                    End If
                Next
                If Sw = 0 Then
                    Grid.Rows(j).Cells(8).Value = "○"
                    Grid.Rows(j).Cells(8).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(8).Style.BackColor = Color.DeepSkyBlue
                ElseIf Sw > 0 Then
                    Grid.Rows(j).Cells(8).Value = "×"
                    Grid.Rows(j).Cells(8).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(8).Style.BackColor = Color.Tomato
                Else
                    Grid.Rows(j).Cells(8).Value = "──"
                End If
            Else
                ' This branch covers GK_SW values other than 0 and 1. It uses the same tri-state
                ' as GK_SW = 1, but compares the ratios giVdVpd0/1, giPdPud, giMdMud and giVdVud
                ' with 1.0, and exactly 1.0 passes.
                Sw = -1
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 0) Or KTg(Izm).ksw(j, 4) Then Sw = 0
                Next
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 0) Then
                        If KTg(Izm).giVdVpd0(j) > 1.0 Then Sw = 1
                    End If
                    If KTg(Izm).ksw(j, 4) Then
                        If KTg(Izm).giVdVpd1(j) > 1.0 Then Sw = 1
                    End If
                Next
                If Sw = 0 Then
                    Grid.Rows(j).Cells(5).Value = "○"
                    Grid.Rows(j).Cells(5).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(5).Style.BackColor = Color.DeepSkyBlue
                ElseIf Sw > 0 Then
                    Grid.Rows(j).Cells(5).Value = "×"
                    Grid.Rows(j).Cells(5).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(5).Style.BackColor = Color.Tomato
                Else
                    Grid.Rows(j).Cells(5).Value = "──"
                End If

                Sw = -1
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 1) Then Sw = 0
                Next
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 1) Then
                        If KTg(Izm).giPdPud(j) > 1.0 Then Sw = 1
                    End If
                Next
                If Sw = 0 Then
                    Grid.Rows(j).Cells(6).Value = "○"
                    Grid.Rows(j).Cells(6).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(6).Style.BackColor = Color.DeepSkyBlue
                ElseIf Sw > 0 Then
                    Grid.Rows(j).Cells(6).Value = "×"
                    Grid.Rows(j).Cells(6).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(6).Style.BackColor = Color.Tomato
                Else
                    Grid.Rows(j).Cells(6).Value = "──"
                End If

                Sw = -1
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 2) Then Sw = 0
                Next
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 2) Then
                        If KTg(Izm).giMdMud(j) > 1.0 Then Sw = 1
                    End If
                Next
                If Sw = 0 Then
                    Grid.Rows(j).Cells(7).Value = "○"
                    Grid.Rows(j).Cells(7).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(7).Style.BackColor = Color.DeepSkyBlue
                ElseIf Sw > 0 Then
                    Grid.Rows(j).Cells(7).Value = "×"
                    Grid.Rows(j).Cells(7).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(7).Style.BackColor = Color.Tomato
                Else
                    Grid.Rows(j).Cells(7).Value = "──"
                End If

                Sw = -1
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 3) Then Sw = 0
                Next
                For Izm = 0 To 1
                    If KTg(Izm).ksw(j, 3) Then
                        If KTg(Izm).giVdVud(j) > 1.0 Then Sw = 1
                    End If
                Next
                If Sw = 0 Then
                    Grid.Rows(j).Cells(8).Value = "○"
                    Grid.Rows(j).Cells(8).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(8).Style.BackColor = Color.DeepSkyBlue
                ElseIf Sw > 0 Then
                    Grid.Rows(j).Cells(8).Value = "×"
                    Grid.Rows(j).Cells(8).Style.ForeColor = Color.White
                    Grid.Rows(j).Cells(8).Style.BackColor = Color.Tomato
                Else
                    Grid.Rows(j).Cells(8).Value = "──"
                End If
            End If

        Next

        ' These loops run over Grid.Rows.Count and Grid.Columns.Count rather than N_Kui. Rows and
        ' columns beyond the judged ones are also centered and made read-only.
        For i0 = 0 To Grid.Rows.Count - 1
            For i1 = 0 To Grid.Columns.Count - 1
                Grid.Rows(i0).Cells(i1).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Grid.Rows(i0).Cells(i1).ReadOnly = True
            Next
        Next
    End Sub

#Region "パネル-設定"

    ''' <summary>
    ''' Shapes the grid as one borderless, headerless cell 61 wide and 19 high. The control is sized
    ''' one pixel larger than the cell in each direction.
    ''' </summary>
    Private Sub Set_Grid_TKK(ByVal Grid As AEC_GRID)
        Grid.BorderStyle = BorderStyle.None
        Grid.Set_GridofRowCount_TxtAll(1)
        Grid.RowCount = 1
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False
        Grid.Rows(0).Height = 19
        Grid.Columns(0).Width = 61
        Grid.Width = Grid.Columns(0).Width + 1
        Grid.Height = Grid.Rows(0).Height + 1
    End Sub

    ''' <summary>
    ''' Rebuilds the list. The first item, the wave-pressure case, is the same in either GK_SW mode.
    ''' The second, earthquake item is added only when g_Cnt &gt;= 2, with its wording chosen by
    ''' GK_SW. Index 0 is valid because one item was just added.
    ''' </summary>
    Private Sub Set_Cmb_CWg(ByVal Cmb As System.Windows.Forms.ComboBox)
        Cmb.Items.Clear()
        If CWL.GK_SW = 2 Then
            Cmb.Items.Add("波圧作用時")
        Else
            Cmb.Items.Add("波圧作用時")
        End If
        If CWL.g_Cnt >= 2 Then
            If CWL.GK_SW = 2 Then
                Cmb.Items.Add("レベル1地震動")
            Else
                Cmb.Items.Add("地震時")
            End If
        End If
        Cmb.SelectedIndex = 0
    End Sub

#End Region

    ''' <summary>
    ''' Saves the chosen index in Kka.D_ptg, which the Cmb_Edt00 handler passes on later, and then
    ''' redraws. When cw_ccl = 0, panel 0 is drawn from data 0. Otherwise panels 1 and 2 are drawn
    ''' from data 0 and 1, the same one-step offset the Cmb_Edt00 handler uses.
    ''' </summary>
    Private Sub Cmb_Lst05_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Lst05.SelectedIndexChanged
        Dim Cmb As System.Windows.Forms.ComboBox
        Dim i As Integer

        Cmb = CType(sender, System.Windows.Forms.ComboBox)

        Kka.D_ptg = Cmb.SelectedIndex
        If CWL.cw_ccl = 0 Then
            Call Dsp_Result_CWg(0, 0, Kka.D_ptg)
        Else
            For i = 0 To 1
                Call Dsp_Result_CWg(i + 1, i, Kka.D_ptg)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Mid(Name, 9, 1) is "0" for Btn_gm500, which steps back, and "1" for Btn_gm501, which steps
    ''' forward. The index wraps: with 2 items at index 1, stepping forward gives 0. Setting
    ''' SelectedIndex to a new value raises Cmb_Lst05_SelectedIndexChanged, which redraws.
    ''' </summary>
    Private Sub Btn_gm500_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm500.Click, Btn_gm501.Click
        Dim cmb_idx As Integer = Cmb_Lst05.SelectedIndex
        Dim swUpdown As Integer = Val(Mid(CType(sender, Button).Name, 9, 1))
        Select Case swUpdown
            Case 0
                cmb_idx = cmb_idx - 1
                If cmb_idx < 0 Then
                    cmb_idx = Cmb_Lst05.Items.Count - 1
                End If
            Case 1
                cmb_idx = cmb_idx + 1
                If cmb_idx > Cmb_Lst05.Items.Count - 1 Then
                    cmb_idx = 0
                End If
        End Select
        Cmb_Lst05.SelectedIndex = cmb_idx
    End Sub

    ''' <summary>
    ''' Clamps TKD into 0..Count-1 of Cmb_TKK(Index). With 3 items, 5 becomes 2 and -1 becomes 0.
    ''' With no items i ends at -1, which clears the selection.
    ''' </summary>
    Private Sub Set_Cmb_TKK(ByVal Index As Integer, ByVal TKD As Integer) 'フーチングの場合のTkkでの初期値設定を行う
        Dim i As Integer

        i = TKD

        If i < 0 Then i = 0
        If i >= Me.Cmb_TKK(Index).Items.Count Then i = Me.Cmb_TKK(Index).Items.Count - 1

        Me.Cmb_TKK(Index).SelectedIndex = i
    End Sub

    ''' <summary>
    ''' Applies the same clamp to a ComboBox passed in directly instead of through an index into
    ''' Cmb_TKK.
    ''' </summary>
    Private Sub Set_Cmb_TKK(ByVal Cmb As ComboBox, ByVal TKD As Integer) 'フーチングの場合のTkkでの初期値設定を行う
        Dim i As Integer
        i = TKD

        If i < 0 Then i = 0
        If i >= Cmb.Items.Count Then i = Cmb.Items.Count - 1

        Cmb.SelectedIndex = i
    End Sub

    ''' <summary>
    ''' Three combos share this handler, and nothing is recomputed while P_sw is 0. Mid(Name, 8)
    ''' takes the digits after "Cmb_Edt", so Cmb_Edt02 gives 2. When cw_ccl is nonzero the data
    ''' index is one lower, so Cmb_Edt01 maps to entry 0 of CWk or CWg.
    ''' </summary>
    Private Sub Cmb_Edt00_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Edt00.SelectedIndexChanged, Cmb_Edt01.SelectedIndexChanged, Cmb_Edt02.SelectedIndexChanged
        Dim Cmb As ComboBox
        Dim swCmb As Integer, swKui As Integer, swKey As Integer

        If P_sw = 0 Then Exit Sub

        Cmb = CType(sender, ComboBox)

        swCmb = Val(Mid(Cmb.Name, 8))
        If CWL.cw_ccl = 0 Then
            swKui = swCmb - 0
        Else
            swKui = swCmb - 1
        End If
        swKey = Cmb.SelectedIndex

        ' Recalculation runs before display, so the panel shows results for the new key. GK_SW = 0
        ' uses CWk and Dsp_Result_CWk. Other values use CWg and redraw with the index last stored
        ' in Kka.D_ptg.
        If CWL.GK_SW = 0 Then
            Call Cal_CWL_Kyy_Kei(CWk(swKui), swKey)
            Call Dsp_Result_CWk(swCmb, swKui)
        Else
            Call Cal_CWL_Gnk_Kei(CWg(swKui), swKey)
            Call Dsp_Result_CWg(swCmb, swKui, Kka.D_ptg)
        End If
    End Sub


    ''' <summary>
    ''' Key is read before the P_sw guard but used only after it. The selected index of Cmb_Lst04 is
    ''' mapped through Kka.KNum, and the result goes to both the calculation and the display, with
    ''' Kka.D_ptc passed through unchanged.
    ''' </summary>
    Private Sub Cmb_Edt40_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Edt40.SelectedIndexChanged
        Dim Key As Integer
        Dim Cmb As System.Windows.Forms.ComboBox

        Cmb = CType(sender, System.Windows.Forms.ComboBox)
        Key = Cmb.SelectedIndex

        If P_sw = 0 Then Exit Sub
        If HkyKhn.GK_SW = 0 Then
            Call Cal_CKuiHky_Kyoy(Kka.KNum(Cmb_Lst04.SelectedIndex), Key)
            Call Dsp_Result_CHk(Kka.D_ptc, Kka.KNum(Cmb_Lst04.SelectedIndex))
        Else
            Call Cal_CKuiHky_Genk(Kka.KNum(Cmb_Lst04.SelectedIndex), Key)
            Call Dsp_Result_CHg(Kka.D_ptc, Kka.KNum(Cmb_Lst04.SelectedIndex))
        End If

    End Sub
End Class
