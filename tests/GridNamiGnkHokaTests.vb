' 波条件・限界状態・他外力の画面のグリッド：画面を開いた時（SetTabData_*）と離れた時（GetTabData_*）の
' 値の行き来、グリッドの規則（Set_CellTVal による入力不可、値の範囲、行の挿入・削除）。
Public Class GridNamiGnkHokaTests

    ''' <summary>起動と新規作成の後の画面の組。</summary>
    Private Shared Function Forms() As Global.VELNONIA.My.MyProject.MyForms
        ' Starts the main form, creates a new document, then returns the shared form collection.
        StartMain()
        FILE_IO.FileNew()
        Return Global.VELNONIA.My.MyProject.Forms
    End Function

    ''' <summary>波条件の画面（波圧算定式 swa）。直接入力の荷重は H.H.W.L 波の山・1列目の杭。</summary>
    Private Shared Function Nami(ByVal swa As Integer, ByVal ci() As Double, ByVal Qi() As Double) As frmTabNami
        Dim f = Forms().frmTabNami
        ' Controls are set up before the data. Set_Hko_WPow(0) runs after swa is chosen, as when a
        ' file is read.
        f.Set_Control_Hko()
        Eltenia.njk.swa = swa
        Eltenia.kjk.Ksw(0) = 1
        Set_Hko_WPow(0)                                         'ファイルを読んだ時と同じ
        ' Selects the first pile, the one that holds gpw(0, 0).
        Cmb_n(1) = 0
        With Eltenia.gpw(0, 0).Kju
            ' ns is the number of load rows. ci and Qi are copied from index 0, so empty arrays
            ' leave ns = 0.
            .ns = ci.Length
            ci.CopyTo(.ci, 0) : Qi.CopyTo(.Qi, 0)
        End With
        Return f
    End Function

    <Fact>
    Public Sub Nami_WaveAndLoadGrids_GiveBackTheirValues()
        Dim f = Nami(1, {2, -3}, {10, 5})
        Using w As New DialogWatcher()
            With Eltenia.njk
                .kij = 1
                ' Each array has five entries, with the last left at 0.
                .hd = {1.5, 2.25, 3, 4.125, 0} : .tt = {8.5, 9, 10, 11, 0} : .ll = {90.125, 0, 0, 0, 0}
                .bt = {15, 0, 0, 0, 0} : .hb = {-12.5, 0, 0, 0, 0} : .Ho = {3.5, 0, 0, 0, 0}
                .sw1 = {1, 2, 2, 1, 0} : .sw2 = {1, 2, 1, 2, 0} : .sw3 = {2, 1, 1, 2, 0} : .sw4 = {1, 2, 2, 1, 0}
                .ram0 = {1.1, 1, 1, 1, 1} : .ram12_sw = {0, 1, 2, 0, 0} : .ram1 = {0.8, 1, 1, 1, 1} : .ram2 = {0.6, 1, 1, 1, 1}
            End With
            ' This copy, taken before SetTabData_Hko, is the reference for the comparison after
            ' the round trip.
            Dim njk As New nami_jyoken : njk.Copy(Eltenia.njk)

            f.SetTabData_Hko()
            Assert.Equal(14, f.GridofWave0.ColumnCount)
            ' Both structures are cleared, so GetTabData_Hko must rebuild them from the grids.
            Eltenia.njk.Init()
            Eltenia.gpw(0, 0).Kju.Init()
            f.GetTabData_Hko()

            For Each a In {"hd", "tt", "ll", "bt", "hb", "Ho", "sw1", "sw2", "sw3", "sw4", "ram0", "ram12_sw", "ram1", "ram2"}
                ' CallByName compares whole arrays, so all five entries must come back, including
                ' the unused fifth.
                Assert.Equal(CallByName(njk, a, CallType.Get), CallByName(Eltenia.njk, a, CallType.Get))
            Next
            Assert.Equal(2, Eltenia.gpw(0, 0).Kju.ns)
            ' The 0 in the third place shows that no extra row was read back.
            Assert.Equal({2.0, -3, 0}, Eltenia.gpw(0, 0).Kju.ci.Take(3))
            Assert.Equal({10.0, 5, 0}, Eltenia.gpw(0, 0).Kju.Qi.Take(3))
        End Using
    End Sub

    <Fact>
    Public Sub Gnk_LimitStateGrids_GiveBackTheirValues()
        Dim f = Forms().frmTabGnk
        Using w As New DialogWatcher()
            ' Controls are prepared before SetTabData_Gnk fills them.
            f.Set_Control_Gnk()
            Eltenia.njk.swa = 1
            With Eltenia.GNs
                .sw4 = {1, 2, 2, 1, 0} : .hd = {1.5, 2, 2.5, 3, 0} : .sw1 = {1, 2, 1, 2, 0} : .tt = {8, 9, 0, 0, 0}
                .ll = {0, 0, 70.5, 0, 0} : .bt = {10, 0, 0, 0, 0} : .hb = {-9, 0, 0, 0, 0}
                .R0 = {1, 1, 1, 1, 0} : .R1 = {0.9, 1, 1, 1, 0} : .R2 = {0.7, 1, 1, 1, 0}
            End With
            With Eltenia.GNm
                .np = 3
                .hd = {1.25, 2.5, 0.75} : .sw4 = {2, 1, 2} : .sw1 = {2, 2, 1} : .tt = {6.5, 0, 0} : .ll = {0, 55, 0}
                ' ni includes 1234567 to check that a large integer survives the grid.
                .bt = {0, 5, 0} : .hb = {-8, 0, 0} : .ram0 = {1, 1, 1} : .ram1 = {1, 1, 0.8} : .ram2 = {1, 1, 1} : .ni = {1234567, 0, 10}
            End With
            Dim GNs As New GK_nami_jkS : GNs.Copy(Eltenia.GNs)
            Dim GNm As New GK_nami_jk : GNm.Copy(Eltenia.GNm)

            f.SetTabData_Gnk()
            ' The two grids have 10 and 11 columns.
            Assert.Equal(10, f.GridofWsg0.ColumnCount)
            Assert.Equal(11, f.GridofWhg0.ColumnCount)
            Eltenia.GNs.Init()
            Eltenia.GNm.Init()
            f.GetTabData_Gnk()

            For Each a In {"sw4", "hd", "sw1", "tt", "ll", "bt", "hb", "R0", "R1", "R2"}
                Assert.Equal(CallByName(GNs, a, CallType.Get), CallByName(Eltenia.GNs, a, CallType.Get))
            Next
            Assert.Equal(3, Eltenia.GNm.np)
            For Each a In {"hd", "sw4", "sw1", "tt", "ll", "bt", "hb", "ram0", "ram1", "ram2", "ni"}
                ' GNm's arrays were given three entries, so only the first three of the restored
                ' arrays are compared.
                Assert.Equal(CType(CallByName(GNm, a, CallType.Get), Array).Cast(Of Object),
                             CType(CallByName(Eltenia.GNm, a, CallType.Get), Array).Cast(Of Object).Take(3))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Hoka_LoadGrids_GiveBackTheirValues()
        Dim f = Forms().frmTabHoka
        Using w As New DialogWatcher()
            f.Set_Control_Gyk()
            With Eltenia.gai(0)
                .NM(1, 0) = "防舷材" : .xx(1, 0) = 1.5 : .vv(1, 0) = -20 : .yy(1, 0) = 2.25 : .hh(1, 0) = 35.125 : .ny_sw(1) = 1
                .NM(3, 1) = "係船柱" : .hh(3, 1) = 7
            End With
            Eltenia.gai(1).NM(0, 0) = "地震時荷重" : Eltenia.gai(1).vv(0, 0) = 12.5 : Eltenia.gai(1).nt_sw(2) = 1
            Dim gai(1) As gairyoku
            For i = 0 To 1
                ' Each reference copy is taken after Init, so cells the test leaves unset must
                ' come back as Init leaves them.
                gai(i).Init() : gai(i).Copy(Eltenia.gai(i))
            Next

            f.SetTabData_Gyk()
            For i = 0 To 1
                Eltenia.gai(i).Init()
            Next
            f.GetTabData_Gyk()

            For i = 0 To 1
                For Each a In {"xx", "vv", "yy", "hh", "ny_sw", "nt_sw"}
                    ' Each array is compared whole, for both load cases.
                    Assert.Equal(CallByName(gai(i), a, CallType.Get), CallByName(Eltenia.gai(i), a, CallType.Get))
                Next
            Next
            ' The names are strings and are checked separately.
            Assert.Equal({"防舷材", "係船柱", "地震時荷重"}, {Eltenia.gai(0).NM(1, 0), Eltenia.gai(0).NM(3, 1), Eltenia.gai(1).NM(0, 0)})
        End Using
    End Sub

    <Fact>
    Public Sub WaveGrid_LocksTOrL_ByTheLengthChoice()
        Dim f = Nami(2, {}, {})
        Using w As New DialogWatcher()
            ' Row 0 uses direct input and row 1 uses T→L.
            Eltenia.njk.sw1 = {2, 1, 2, 2, 0}                   '2:直接入力 1:Ｔ→Ｌ
            f.SetTabData_Hko()
            Dim g = f.GridofWave1
            Assert.True(g(3, 0).ReadOnly)                       '直接入力: 周期Tは入力不可
            Assert.False(g(4, 0).ReadOnly)
            Assert.False(g(3, 1).ReadOnly)                      'Ｔ→Ｌ: 波長Lは入力不可
            Assert.True(g(4, 1).ReadOnly)
            ' Locked cells are also greyed out.
            Assert.Equal(Color.LightGray, g(4, 1).Style.BackColor)
            g(2, 0).Value = "Ｔ→Ｌ"                              '選び直すとその場で入れ替わる
            Assert.False(g(3, 0).ReadOnly)
            Assert.True(g(4, 0).ReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub TypedValue_OutOfRange_IsRefused_InRange_IsFormatted()
        Dim f = Forms().frmTabHoka
        Using w As New DialogWatcher()
            f.Set_Control_Gyk()
            Eltenia.gai(0).ny_sw(0) = 1                         '「波の山で作用」: 1行目に入力できる
            f.SetTabData_Gyk()
            f.Tab_C006.Visible = True                           '画面を表示（Set_Tool_Bt_Click と同じ）
            Dim g = f.GridofGPow0
            ' Typed values are limited to the range -100 to 100.
            g.AEC_Cell_MIN_Value = -100 : g.AEC_Cell_MAX_Value = 100
            g(2, 0).Value = "5.000"
            For Each typed In {"150", "-12.5"}
                ' Typing goes through the editing control and EndEdit, which is where the range
                ' check runs.
                g.CurrentCell = g(2, 0)
                g.BeginEdit(True)
                g.EditingControl.Text = typed
                g.EndEdit()
                ' 150 exceeds the maximum, so the cell keeps 5.000. -12.5 is accepted and shown
                ' with three decimals.
                Assert.Equal(If(typed = "150", "5.000", "-12.500"), g(2, 0).Value)
            Next
            ' Hides the tab again so later tests find it as before.
            f.Tab_C006.Visible = False
        End Using
    End Sub

    <Fact>
    Public Sub LoadRows_InsertAndDelete_ByTheRowMenu()
        Dim f = Nami(1, {3, 1, -2}, {10, 20, 30})
        Using w As New DialogWatcher()
            f.SetTabData_Hko()
            Dim g = f.GridofWPow
            Assert.False(g.AEC_LineMenuFlag)
            ' Inserting at row 1 pushes the rows down and leaves an empty row there. The fifth
            ' value is the empty bottom row.
            g.Line_Insert(1)
            Assert.Equal({"3.000", "", "1.000", "-2.000", ""}, Enumerable.Range(0, 5).Select(Function(r) CStr(g(0, r).Value)))
            g.Line_Delete(1)
            ' After the inserted row is deleted, the saved loads are the original three.
            f.GetTabData_Hko()
            Assert.Equal(3, Eltenia.gpw(0, 0).Kju.ns)
            Assert.Equal({3.0, 1, -2, 0}, Eltenia.gpw(0, 0).Kju.ci.Take(4))
            Assert.Equal({10.0, 20, 30, 0}, Eltenia.gpw(0, 0).Kju.Qi.Take(4))
        End Using
    End Sub
End Class
