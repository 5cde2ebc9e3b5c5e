' 上部工・土質条件・計算条件・補強・補修・杭ごとの補強・腐食のグリッド：画面を開いた時（SetTabData_*）と
' 離れた時（GetTabData_*）の値の行き来、計算条件の画像・ボタンのセル、土質 XML のドロップ、入力チェック（Chk_Data）。
Public Class GridInputTests

    ''' <summary>起動して新規作成した画面の組。継手なしにして、このままなら Chk_Data を通る入力にする。</summary>
    Private Shared Function Forms() As Global.VELNONIA.My.MyProject.MyForms
        ' Every test starts from a running main form and a new document before any screen is
        ' filled.
        StartMain()
        FILE_IO.FileNew()
        ' With this value the untouched new document passes Chk_Data, which
        ' ChkData_RefusesBadInput asserts before changing anything.
        Eltenia.kus.tl(0) = 0
        ' Selects the first pile on the soil tab, the one whose data sits in jib(0).
        Cmb_n(2) = 0                                            '土質条件で表示する杭
        Return Global.VELNONIA.My.MyProject.Forms
    End Function

    ''' <summary>腐食の帯 Fsk2(sw, j) を空にして画面を離れ（leave）、グリッドから元どおりに戻ることを確かめる。</summary>
    Private Shared Sub Fsk_ComesBack(ByVal sw As Integer, ByVal j As Integer, ByVal leave As Action)
        ' The band is copied first and then emptied with np = 0. Any values found afterwards can
        ' only have come back from the grid through leave.
        Dim fsk As New Fushoku_New : fsk.Init() : fsk.Copy(Eltenia.Fsk2(sw, j))
        Eltenia.Fsk2(sw, j).Init() : Eltenia.Fsk2(sw, j).np = 0
        leave()
        Assert.Equal(fsk.np, Eltenia.Fsk2(sw, j).np)
        ' Whole arrays are compared, so entries past np must match as well.
        Assert.Equal({fsk.StLv, fsk.Dval}, {Eltenia.Fsk2(sw, j).StLv, Eltenia.Fsk2(sw, j).Dval})
        Assert.Equal(fsk.Bsyk, Eltenia.Fsk2(sw, j).Bsyk)
    End Sub

    Private Shared Function First(ByVal arrs() As Array) As Double()
        ' Takes element 0 of each array, converted to Double, in the order the arrays were given.
        Return arrs.Select(Function(a) CDbl(a.GetValue(0))).ToArray()
    End Function

    <Fact>
    Public Sub Jbk_OutlineGrid_GivesBackItsPoints()
        Dim f = Forms().frmTabJbko
        Using w As New DialogWatcher()
            Dim xx() As Double = {0, 0, 1.5, 4.25, 4.25}, yy() As Double = {0, 3, 3.5, 3, 0}
            ' Five outline points; CopyTo writes them starting at index 0.
            Eltenia.jbk.np = 5 : xx.CopyTo(Eltenia.jbk.xx, 0) : yy.CopyTo(Eltenia.jbk.yy, 0)

            f.SetTabData_Jbk()
            ' Cells are indexed column first, then row. Column 0, row 3 is the fourth point's x,
            ' 4.25, shown with three decimals.
            Assert.Equal("4.250", f.GridofJbk(0, 3).Value)
            ' Clearing the model means GetTabData_Jbk must rebuild all five points from the grid.
            Eltenia.jbk.Init()
            f.GetTabData_Jbk()

            Assert.Equal(5, Eltenia.jbk.np)
            ' Take(5) ignores the unused tail of the point arrays.
            Assert.Equal(xx, Eltenia.jbk.xx.Take(5))
            Assert.Equal(yy, Eltenia.jbk.yy.Take(5))
        End Using
    End Sub

    <Fact>
    Public Sub Dos_SoilGrid_GivesBackItsLayers()
        Dim f = Forms().frmTabDos
        Using w As New DialogWatcher()
            Dim jib As New jiban : jib.Init()
            With jib
                .ns = 3 : .cokjn = -9.5
                .hh(0) = -9.5 : .hh(1) = -14.25 : .hh(2) = -21
                .c0(0) = 12.5 : .kk(0) = 1.25 : .nn(1) = 8 : .nn(2) = 50 : .kh(1) = 2500 : .ee(2) = 28000
                ' fsw and Ksw are set for each layer, so the restore must carry the choice columns
                ' as well as the numbers.
                .fsw(0) = 2 : .fsw(1) = 5 : .fsw(2) = 3 : .Ksw(0) = 3 : .Ksw(1) = 1 : .Ksw(2) = 7
            End With
            Eltenia.jib(0).Copy(jib)

            f.SetTabData_Dos()
            ' Column 3 shows each layer's fsw as text: 2 gives 支○負○, 5 gives 支×負○ and 3 gives
            ' 支持地盤.
            Assert.Equal({"支○負○", "支×負○", "支持地盤"}, {f.GridofDoso(3, 0).Value, f.GridofDoso(3, 1).Value, f.GridofDoso(3, 2).Value})
            Eltenia.jib(0).Init()
            f.GetTabData_Dos()

            Assert.Equal(3, Eltenia.jib(0).ns)
            Assert.Equal(-9.5, Eltenia.jib(0).cokjn)
            ' Each field is read by name with CallByName. Cast(Of Object).Take(3) compares only
            ' the three layers in use, whatever the element type.
            For Each a In {"hh", "c0", "kk", "fsw", "Ksw", "nn", "kh", "ee"}
                Assert.Equal(CType(CallByName(jib, a, CallType.Get), Array).Cast(Of Object).Take(3),
                             CType(CallByName(Eltenia.jib(0), a, CallType.Get), Array).Cast(Of Object).Take(3))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Dos_DroppedSoilXml_FillsTheGrid()
        Dim f = Forms().frmTabDos
        Using w As New DialogWatcher()
            f.SetTabData_Dos()
            Dim file As String = Path.Combine(Path.GetTempPath(), "soil_drop.xml")
            ' The file holds two samples. The second has no cohesion, so only the first fills the
            ' cohesion columns.
            IO.File.WriteAllText(file,
                "<ASSoilData xmlns=""http://example.com/ASSoilData""><Datasets><Dataset><Samples>" &
                "<Sample><ElevationTop>-10.5</ElevationTop><Cohesion_Co>12</Cohesion_Co><Cohesion_ReferenceElevation>-10.5</Cohesion_ReferenceElevation>" &
                "<SideFriction>支〇負×</SideFriction><Kh_CalcMethod>Kh = 1500・N</Kh_CalcMethod><Nvalue>8</Nvalue></Sample>" &
                "<Sample><ElevationTop>-18</ElevationTop><SideFriction>支持地盤</SideFriction>" &
                "<Kh_CalcMethod>E0値→Kh値（道路橋示方書）</Kh_CalcMethod><Nvalue>50</Nvalue><E0>28000</E0></Sample>" &
                "</Samples></Dataset></Datasets></ASSoilData>", Text.Encoding.UTF8)

            ' Builds a FileDrop data object carrying the XML path, the same form a real file drop
            ' delivers.
            Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {file}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
            ' OnDragDrop is protected, so it is called by reflection. It raises the grid's
            ' DragDrop event with these arguments.
            GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.GridofDoso, {drop})

            ' The last dialog title is 成功, so the import ended with neither a warning nor an
            ' error.
            Assert.Equal("成功", w.Seen.Last())                     '「XMLデータを正常に受け取りました。」の題（警告・エラーでない）
            Dim g = f.GridofDoso
            ' The first sample goes to row 0. Elevation and cohesion get three decimals, the Kh
            ' method "Kh = 1500・N" appears as 2 in column 4, and N gets one decimal.
            Assert.Equal({"-10.500", "12.000", "支○負×", "2", "8.0"}, {g(0, 0).Value, g(1, 0).Value, g(3, 0).Value, g(4, 0).Value, g(5, 0).Value})
            ' The second sample goes to row 1: support ground in column 3, the E0 method as 5 in
            ' column 4, and E0 28000 in column 7.
            Assert.Equal({"-18.000", "支持地盤", "5", "50.0", "28000.0"}, {g(0, 1).Value, g(3, 1).Value, g(4, 1).Value, g(5, 1).Value, g(7, 1).Value})
            ' There are only two samples, so row 2 stays empty.
            Assert.Equal("", g(0, 2).Value)
            ' The text box takes the first layer's top elevation.
            Assert.Equal("-10.500", f.Txt_gm0606.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Cal_Grids_GiveBackTheirValues()
        Dim f = Forms().frmTabCal
        Using w As New DialogWatcher()
            Dim arrs() As Array
            ' There are 22 arrays. Only element 0 of each is used, matched by position to v below.
            With Eltenia.kuk
                arrs = {.u_n1, .u_n2, .u_a1, .nk_kr, .nk_kn, .nk_n1, .nk_n2, .nk_qu, .ng_it, .ng_nn, .nk_kn_29,
                        Eltenia.kus.se, Eltenia.kus.sf, Eltenia.kus.sh, Eltenia.kus.si, Eltenia.kus.TKN_hi, Eltenia.kus.YK_Tks,
                        Eltenia.kus.SDN_As, Eltenia.kus.Lib_Nm, Eltenia.kus.Lib_Pt, Eltenia.kus.Lib_Hb, Eltenia.snd.ksu}
            End With
            Dim v() As Double = {25.5, 12, 0.85, 2.5, 30, 15, 40, 350.5, 1.25, 20, 35, 1.25, 0.75, 0.0025, 0.0125, 0.015, 0.85, 1.5, 4, 300, 150, 0.15}
            For i = 0 To arrs.Length - 1
                ' Convert.ChangeType stores each Double in the array's own element type, so the
                ' round trip holds only for values that type can keep.
                arrs(i).SetValue(Convert.ChangeType(v(i), arrs(i).GetType().GetElementType()), 0)
            Next
            ' ksu(2) is set apart from ksu(0), which is the last entry of arrs.
            Eltenia.snd.sw_snd = 1 : Eltenia.snd.khData = 0.125 : Eltenia.snd.ksu(2) = 0.8
            Eltenia.pD(0).np = 3 : Eltenia.pD(0).Dp(0) = -2.5 : Eltenia.pD(0).Dp(1) = -5 : Eltenia.pD(0).Dp(2) = -10.25

            f.SetTabData_Cal()
            ' The column counts fix the grid layout: 11 columns for the calculation conditions and
            ' 3 for each of the other three grids.
            Assert.Equal({11, 3, 3, 3}, {f.GridofCalJoken.ColumnCount, f.GridofKuiSeko.ColumnCount, f.GridofKuiTob.ColumnCount, f.GridofD_Pos.ColumnCount})
            Assert.Equal("係数より計算", f.GridofCalJoken(6, 0).Value)
            For Each a In arrs
                ' Everything is zeroed so that the values asserted below can only come back from
                ' the grids.
                a.SetValue(Convert.ChangeType(0, a.GetType().GetElementType()), 0)
            Next
            Eltenia.snd.sw_snd = 0 : Eltenia.snd.khData = 0 : Eltenia.snd.ksu(2) = 0 : Eltenia.pD(0).np = 0 : Eltenia.pD(0).Init()
            f.GetTabData_Cal()

            ' First(arrs) must return v exactly, value by value and in order.
            Assert.Equal(v, First(arrs))
            Assert.Equal({1, 0.125, 0.8}, {Eltenia.snd.sw_snd, Eltenia.snd.khData, Eltenia.snd.ksu(2)})
            Assert.Equal(3, Eltenia.pD(0).np)
            Assert.Equal({-2.5, -5, -10.25}, Eltenia.pD(0).Dp.Take(3))
        End Using
    End Sub

    ''' <summary>計算条件の設計震度：画像セル（列1）のクリックで、杭本数のボタン（列2）が押せる・押せないに切り替わる。</summary>
    <Fact>
    Public Sub CalJoken_ImageClick_TogglesThePileCountButton()
        Dim f = Forms().frmTabCal
        Using w As New DialogWatcher()
            f.SetTabData_Cal()
            Dim g = f.GridofCalJoken
            ' OnCellClick is protected, so reflection invokes it as a click on column 1, row 0.
            Dim click = Sub() GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                  Invoke(g, {New DataGridViewCellEventArgs(1, 0)})
            ' Starting from the current state, two clicks toggle the flag one way and back,
            ' leaving the grid as it was found.
            Dim was As Boolean = g.ImgValue(0, 1)
            For Each onFlg In {Not was, was}
                click()
                ' The image flags for columns 1 and 2 move together. Column 2 is editable only
                ' while the flag is on.
                Assert.Equal(onFlg, g.ImgValue(0, 1))
                Assert.Equal(onFlg, g.ImgValue(0, 2))
                Assert.Equal(Not onFlg, g(2, 0).ReadOnly)
                ' The image cell still holds a Bitmap after each click.
                Assert.IsType(Of Bitmap)(g(1, 0).Value)
            Next
        End Using
    End Sub

    ''' <summary>杭が1列で固有周期による算定を選ぶと、注意を出して直接入力に戻し、算定ボタンは押せないまま。</summary>
    <Fact>
    Public Sub CalJoken_SpectrumWithOnePile_IsRefused()
        Dim f = Forms().frmTabCal
        Using w As New DialogWatcher()
            ' This is the setting under which the one-row refusal appears; ChkData's Spectrum case
            ' uses it too.
            Eltenia.kjk.ssw = 2
            f.SetTabData_Cal()
            Dim g = f.GridofCalJoken
            ' Assigning the cell value runs the grid's change handling, which shows the warning
            ' and undoes the choice.
            g(3, 0).Value = "加速度応答スペクトルより計算"
            Assert.Contains("杭列数が１本の場合、固有周期による地震波形の算定はできません", String.Join("|", w.Seen))
            Assert.Equal("直接入力", g(3, 0).Value)
            ' The button flag in column 5 stays off.
            Assert.False(g.ImgValue(0, 5))
        End Using
    End Sub

    <Fact>
    Public Sub Hky_SummaryShowsEachPile_CorrosionGridGivesBack()
        Dim fm = Forms()
        Using w As New DialogWatcher()
            ' Two piles, so the summary grid has one row per pile.
            Eltenia.kjk.k_n = 2
            With Eltenia.Hky
                .Hky(0) = 1 : .Hyoko(0, 0) = 1.5 : .Hyoko(0, 1) = -8.25 : .sw_C_Kei(0) = 1 : .Kei(0) = 3
                .Hky(1) = 2 : .Atsu_S(1) = 9 : .Kzi(1) = 1
            End With
            With Eltenia.Fsk2(0, 1)
                .np = 2 : .StLv(0) = 2 : .StLv(1) = -3.5 : .Dval(0) = 0.1 : .Dval(1) = 0.35 : .Bsyk(1) = 1
            End With

            fm.frmTabHky.SetTabData_Hky()
            Dim g = fm.frmTabHky.GridofHkyChk
            ' Row 0: Hky(0) = 1 shows コンクリート, the two elevations get three decimals, and Kei(0) =
            ' 3 shows D22 in column 11.
            Assert.Equal({"コンクリート", "1.500", "-8.250", "D22"}, {g(0, 1).Value, g(0, 2).Value, g(0, 3).Value, g(0, 11).Value})
            ' Row 1: Hky(1) = 2 shows 鉄板, Atsu_S 9 appears without decimals, and Kzi(1) = 1 shows
            ' SM490.
            Assert.Equal({"鉄板", "9", "SM490"}, {g(1, 1).Value, g(1, 12).Value, g(1, 13).Value})
            ' Column 2 is hidden with these inputs.
            Assert.False(g.Columns(2).Visible)
            ' GetTabData_Hky must also restore the corrosion band Fsk2(0, 1) from its grid.
            Fsk_ComesBack(0, 1, AddressOf fm.frmTabHky.GetTabData_Hky)
        End Using
    End Sub

    ''' <summary>杭ごとの補強の画面：開いた時（Load）にスタッドとスリットのグリッドに出し、OK で戻す。</summary>
    <Fact>
    Public Sub HkyKui_StudAndSlitGrids_GiveBackTheirValues()
        Dim f = Forms().frmTabHky_Kui
        Using w As New DialogWatcher()
            ' Selects pile 0, the row the values below are written to.
            HKYKUINO = 0
            ' A function rather than a captured array, so each call reads the fields as they are
            ' at that moment, including after Hky.Init.
            Dim tables = Function() New Array() {Eltenia.Hky.TKDan, Eltenia.Hky.TKHon, Eltenia.Hky.Tb_Up, Eltenia.Hky.Tb_Dw, Eltenia.Hky.Slt_N, Eltenia.Hky.Slt_L, Eltenia.Hky.Slt_B}
            ' Fourteen values: two for each of the seven tables, all in row 0.
            Dim v() As Double = {3, 2, 8, 6, 150, 120, 50, 200, 4, 1, 300, 250, 25, 20}
            Dim row0 = Function() tables().SelectMany(Function(a) {CDbl(a.GetValue(0, 0)), CDbl(a.GetValue(0, 1))}).ToArray()
            For i = 0 To v.Length - 1
                Dim a = tables()(i \ 2)
                ' i \ 2 picks the table and i Mod 2 the column. For example, i = 9 puts 1 in Slt_N
                ' column 1, and i = 10 puts 300 in Slt_L column 0.
                a.SetValue(Convert.ChangeType(v(i), a.GetType().GetElementType()), 0, i Mod 2)
            Next

            ' Called in the same order as the form's Load: controls first, then the data.
            f.Set_Control_KuiHky() : f.Set_Kui_Hky_Data()
            ' Slt_L(0, 0) = 300 appears at column 0, row 1 as a whole number.
            Assert.Equal("300", f.GridofSlit(0, 1).Value)
            Eltenia.Hky.Init()
            ' After Init only the grids hold the values, so Get_Kui_Hky_Data must bring back all
            ' fourteen.
            f.Get_Kui_Hky_Data()

            Assert.Equal(v, row0())
        End Using
    End Sub

    <Fact>
    Public Sub Kui_CorrosionGrid_GivesBackItsBands()
        Dim f = Forms().frmTabKui
        Using w As New DialogWatcher()
            With Eltenia.Fsk2(1, 0)
                ' Three bands; Bsyk is set on the second and third.
                .np = 3 : .StLv(0) = 2 : .StLv(1) = -1.25 : .StLv(2) = -12 : .Dval(0) = 0.3 : .Dval(1) = 0.2 : .Dval(2) = 0.03 : .Bsyk(1) = 1 : .Bsyk(2) = 1
            End With

            f.SetTabData_Kui()
            ' Bsyk(1) = 1 shows 電気防食 in column 2, row 1.
            Assert.Equal("電気防食", f.GridofFsk10(2, 1).Value)
            Fsk_ComesBack(1, 0, AddressOf f.GetTabData_Kui)
        End Using
    End Sub

    <Fact>
    Public Sub Kui_ThirdSteelGrade_IsKept()
        Dim f = Forms().frmTabKui
        Using w As New DialogWatcher()
            ' tp(0) = 3 selects the item whose label the next assertion checks.
            Eltenia.kus.tp(0) = 3 : Eltenia.kus.tp2(0) = 4      ' SM490Y相当、継手 SM570相当
            f.SetTabData_Kui()
            Assert.Equal("SM490Y相当", f.Cmb_gm0400.Text)
            f.GetTabData_Kui()
            ' Both values must survive a set and a get without being reset to another grade.
            Assert.Equal({3, 4}, {Eltenia.kus.tp(0), Eltenia.kus.tp2(0)})
        End Using
    End Sub

    ''' <summary>計算の前のチェック（Chk_Data）が、上部工・杭・計算条件・腐食・土質・補強の誤った入力を断り、エラー画面に出す。</summary>
    <Theory>
    <InlineData("Jbk", "上部工構成点と原点位置が一致しません")>
    <InlineData("PileLength", "杭長が正しく入力されておりません")>
    <InlineData("Dsw", "適切な打設工法を選択してください")>
    <InlineData("Spectrum", "杭列数が１本の場合、固有周期による地震波形の算定はできません")>
    <InlineData("FskTop", "次の腐食速度の開始位置が上部工下面高と一致しません")>
    <InlineData("FskOrder", "次の腐食上限の標高が正しく入力されておりません")>
    <InlineData("NoSoil", "次の土質諸元が入力されておりません")>
    <InlineData("SoilOrder", "次の層上限の標高が正しく入力されておりません")>
    <InlineData("SoilValues", "次の層での土質諸元が入力されておりません")>
    <InlineData("Tip", "次の杭先端が最下層の土層を貫入しておりません")>
    <InlineData("Support", "次の杭の最下層に支持地盤が設定されていません")>
    <InlineData("SupportN", "次の杭の支持地盤にN値0以下が入力されています。")>
    <InlineData("HkyTop", "次の杭での補強・補修位置上限が上部工下端位置よりも大きな値になっています")>
    <InlineData("HkyBottom", "次の杭での補強・補修位置下限が土層最上限位置よりも小さな値になっています")>
    <InlineData("HkyOrder", "次の杭での補強・補修位置上限と補強・補修位置下限が正しく入力されておりません")>
    Public Sub ChkData_RefusesBadInput(ByVal bad As String, ByVal msg As String)
        Dim fm = Forms()
        Using w As New DialogWatcher()
            ' Precondition: the untouched document passes with 0, so a 1 below comes only from the
            ' single change each case makes.
            Assert.Equal(0, FILE_IO.Chk_Data(0))
            With Eltenia
                If bad.StartsWith("Hky") Then
                    ' For the Hky cases, reinforcement is switched on with the range 1 to -5, and
                    ' the pile's corrosion bands are copied into Fsk2(0, 0).
                    .kjk.sw_Hky = 1 : .Fsk2(0, 0).Copy(.Fsk2(1, 0))
                    .Hky.Hky(0) = 1 : .Hky.Hyoko(0, 0) = 1 : .Hky.Hyoko(0, 1) = -5
                End If
                Select Case bad
                    ' Raising the first and last y to 0.5 moves the outline off the origin.
                    Case "Jbk" : .jbk.yy(0) = 0.5 : .jbk.yy(.jbk.np - 1) = 0.5
                    Case "PileLength" : .kus.sb(0) = 0
                    Case "Dsw" : .kuk.dsw = 5
                    Case "Spectrum" : .kjk.ssw = 2 : .snd.sw_snd = 1
                    Case "FskTop" : .Fsk2(1, 0).StLv(0) = .kjk.lv(1) + 1
                    Case "FskOrder" : .Fsk2(1, 0).StLv(1) = .Fsk2(1, 0).StLv(0)
                    Case "NoSoil" : .jib(0).ns = 0
                    ' Equal tops for layers 0 and 1 break the downward order. FskOrder and
                    ' HkyOrder do the same with their own levels.
                    Case "SoilOrder" : .jib(0).hh(1) = .jib(0).hh(0)
                    Case "SoilValues" : .jib(0).Ksw(0) = 2 : .jib(0).nn(0) = 0 : .jib(0).c0(0) = 0 : .jib(0).kk(0) = 0
                    Case "Tip" : .jib(0).hh(1) = -40
                    Case "Support" : .jib(0).fsw(1) = 1
                    Case "SupportN" : .jib(0).nn(1) = -1
                    Case "HkyTop" : .Hky.Hyoko(0, 0) = .kjk.lv(1) + 1
                    Case "HkyBottom" : .Hky.Hyoko(0, 1) = .jib(0).hh(0) - 1
                    Case "HkyOrder" : .Hky.Hyoko(0, 1) = .Hky.Hyoko(0, 0)
                End Select
            End With

            Assert.Equal(1, FILE_IO.Chk_Data(0))
            ' Showing the error form lets the watcher capture its text. The last entry must
            ' contain the case's message.
            fm.frmMsgError.ShowDialog()
            Assert.Contains(msg, w.Seen.Last())
        End Using
    End Sub
End Class
