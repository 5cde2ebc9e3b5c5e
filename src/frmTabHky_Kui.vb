''' <summary>
''' Edits one reinforcement record of Eltenia.Hky, the slot picked by HKYKUINO, with twelve text
''' boxes, three radio buttons, a check box, two combo boxes and two up/down grids. On Load,
''' Set_Control_KuiHky builds the control arrays, combo lists, grid layouts and one bitmap with its
''' Graphics. Set_Kui_Hky_Data then copies the stored values into those controls. The radio buttons
''' choose one of three types and show or hide panels to match. OK copies the controls back through
''' Get_Kui_Hky_Data, refreshes frmTabHky's summary grid and closes; Cancel closes without writing,
''' and disposal releases the bitmap.
''' </summary>
Public Class frmTabHky_Kui

    ''' <summary>
    ''' Six panels whose visibility follows the chosen type; slot k holds Pnl_gm00k.
    ''' </summary>
    Private Pnl_Hky() As Panel          '補強材の各種パラメータのパネルグループ
    ''' <summary>
    ''' Slot k holds Txt_gm00k; Get_Kui_Hky_Data and Set_Kui_Hky_Data tie each slot to a fixed
    ''' Eltenia.Hky field by this index.
    ''' </summary>
    Private TxtAs() As As_CustomControl.As_TextBox
    Private Cmb_gm000() As ComboBox

    Private Pnl_Fsk0() As Panel
    Private Kui_n As Integer        '杭タイプナンバー
    Private Cw_sw As Integer

    Private nsw As Integer
    Private psw As Integer

    '「杭モデル寸法」用
    Private Pic_gm() As PictureBox
    ''' <summary>
    ''' Pic_bm(i) draws into the bitmap shown by Pic_gm(i); the two arrays are sized and released
    ''' together.
    ''' </summary>
    Private Pic_bm() As Graphics '<--ピクチャーボックスにアタッチ

    '---------------------
    '杭データロード処理
    '---------------------
    Private Sub frmTabHkyKui_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set_Control_KuiHky must run first, because Set_Kui_Hky_Data indexes TxtAs, Pnl_Hky and
        ' Pic_bm, which it creates.
        Call Set_Control_KuiHky()
        Call Set_Kui_Hky_Data()

    End Sub

    Private Sub frmTabHkyKui_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        Call Release_Pic()
    End Sub

    Private Sub Release_Pic()
        ' Returns early when the form is disposed before Load has built the arrays.
        If Pic_bm Is Nothing OrElse Pic_gm Is Nothing Then Return
        For i = 0 To Pic_bm.Length - 1
            If Pic_bm(i) IsNot Nothing Then Pic_bm(i).Dispose()
            If Pic_gm(i) IsNot Nothing AndAlso Pic_gm(i).Image IsNot Nothing Then
                ' The image is detached before it is disposed, so the picture box is never left
                ' holding a disposed bitmap it may try to paint.
                Dim img = Pic_gm(i).Image
                Pic_gm(i).Image = Nothing
                img.Dispose()
            End If
        Next i
    End Sub

    '---------------------------------------------
    '■杭諸元モジュール■
    Public Sub Set_Control_KuiHky()
        '配列の数
        ReDim TxtAs(12 - 1)
        'コンボボックス
        ReDim Cmb_gm000(11 - 1)
        'パネル
        ReDim Pnl_Hky(6 - 1)

        'ステータスバーテキストクリア
        tssl1.Text = ""

        '--テキストボックスグループ
        Dim i = 0
        ' Txt_gm_Enter recovers this same index from the control name, so slot and name number
        ' must stay equal.
        TxtAs(i) = Txt_gm000 : i += 1
        TxtAs(i) = Txt_gm001 : i += 1
        TxtAs(i) = Txt_gm002 : i += 1
        TxtAs(i) = Txt_gm003 : i += 1
        TxtAs(i) = Txt_gm004 : i += 1
        TxtAs(i) = Txt_gm005 : i += 1
        TxtAs(i) = Txt_gm006 : i += 1
        TxtAs(i) = Txt_gm007 : i += 1
        TxtAs(i) = Txt_gm008 : i += 1
        TxtAs(i) = Txt_gm009 : i += 1
        TxtAs(i) = Txt_gm010 : i += 1
        TxtAs(i) = Txt_gm011 : i += 1

        '--パネルグループ
        i = 0
        Pnl_Hky(i) = Pnl_gm000 : i += 1
        Pnl_Hky(i) = Pnl_gm001 : i += 1
        Pnl_Hky(i) = Pnl_gm002 : i += 1
        Pnl_Hky(i) = Pnl_gm003 : i += 1
        Pnl_Hky(i) = Pnl_gm004 : i += 1
        Pnl_Hky(i) = Pnl_gm005 : i += 1


        ' The stored values are SelectedIndex positions, so reordering or inserting items changes
        ' the meaning of saved data.
        Call Set_Cmb_TKK(Cmb_gm0500)
        Call Set_Cmb_Fsyu(Cmb_gm0501)

        Call Set_Grid_Hkyo_C(GridofStad)    'スタッドグリッド
        Call Set_Grid_Hkyo_S(GridofSlit)    'スリットグリッド


        '「杭モデル寸法」用
        Call Release_Pic()
        ReDim Pic_gm(1 - 1)
        ReDim Pic_bm(1 - 1)

        Pic_gm(0) = Pic_Hky_Kui

        For i = 0 To Pic_gm.Length - 1
            'ラインを描画するにはGraphicsオブジェクトが必要
            'ビットマップの作成
            Pic_gm(i).Image = New Bitmap(Pic_gm(i).ClientRectangle.Width, Pic_gm(i).ClientRectangle.Height)
            '新しいビットマップのGraphicsを作成
            Pic_bm(i) = Graphics.FromImage(Pic_gm(i).Image)
        Next i


    End Sub

    Private Sub Set_Cmb_TKK(ByVal Cmb As ComboBox)

        ' Clearing first keeps repeated setup from duplicating the entries.
        Cmb.Items.Clear()

        '鉄筋径
        Cmb.Items.Add("D13")

        Cmb.Items.Add("D16")

        Cmb.Items.Add("D19")

        Cmb.Items.Add("D22")

        Cmb.Items.Add("D25")

        Cmb.Items.Add("D29")

        Cmb.Items.Add("D32")

        Cmb.Items.Add("D35")

        Cmb.Items.Add("D38")

        Cmb.Items.Add("D41")

    End Sub

    Private Sub Set_Cmb_Fsyu(ByVal Cmb As ComboBox)

        Cmb.Items.Clear()

        '外板(鋼板)
        Cmb.Items.Add("SM400")
        Cmb.Items.Add("SM490")
        Cmb.Items.Add("SM520")

    End Sub

    ''' <summary>
    ''' Val turns text into a number from its leading numeric part, e.g. "12.5mm" gives 12.5 and
    ''' "abc" gives 0, so bad input is stored as 0 rather than rejected. If no radio button is
    ''' checked, the type is left as it was.
    ''' </summary>
    Public Sub Get_Kui_Hky_Data()

        With Eltenia.Hky
            '杭タイプ
            If Opt_gm000.Checked Then
                .Hky(HKYKUINO) = 0
            ElseIf Opt_gm001.Checked Then
                .Hky(HKYKUINO) = 1

            ElseIf Opt_gm002.Checked Then
                .Hky(HKYKUINO) = 2

            End If

            .Hyoko(HKYKUINO, 0) = Val(TxtAs(0).Text)
            .Hyoko(HKYKUINO, 1) = Val(TxtAs(1).Text)
            .m_dEss(HKYKUINO) = Val(TxtAs(2).Text)
            .H_Jiju(HKYKUINO) = Val(TxtAs(3).Text)
            .Atsu_C(HKYKUINO) = Val(TxtAs(4).Text)
            .TK_Num(HKYKUINO) = Val(TxtAs(5).Text)
            .YkKb(HKYKUINO) = Val(TxtAs(6).Text)
            .Std_j(HKYKUINO) = Val(TxtAs(7).Text)
            .Std_h(HKYKUINO) = Val(TxtAs(8).Text)
            If Chk_gm0500.Checked = False Then
                .sw_C_Kei(HKYKUINO) = 0
            Else
                .sw_C_Kei(HKYKUINO) = 1
            End If


            '鉄筋径
            .Kei(HKYKUINO) = Cmb_gm0500.SelectedIndex
            '鋼板厚
            .Atsu_S(HKYKUINO) = Val(TxtAs(9).Text)

            '鋼材種別
            .Kzi(HKYKUINO) = Cmb_gm0501.SelectedIndex
            .Yst_nd(HKYKUINO) = Val(TxtAs(10).Text)
            .YstTgn(HKYKUINO) = Val(TxtAs(11).Text)


            '上段
            Call Get_Grid_Hkyo_C_Data(GridofStad, HKYKUINO)
            '下段
            Call Get_Grid_Hkyo_S_Data(GridofSlit, HKYKUINO)

        End With
        '附属物諸元

        Call frmTabKui.Get_Grid_Fsk_Data(frmTabKui.GridofFsk(0, HKYKUINO), 0, HKYKUINO)

    End Sub

    Private Sub Get_Grid_Hkyo_C_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        ' EndEdit commits the cell still being edited; without it the last typed value would not
        ' yet be in Value and would be lost.
        Grid.EndEdit()

        ' Column 0 is the upper part and column 1 the lower, and each row feeds one field; this
        ' must match Set_Grid_Hkyo_C_Data.
        For i = 0 To 1

            With Eltenia.Hky

                .TKDan(Index, i) = Val(Grid.Rows(0).Cells(i).Value)
                .TKHon(Index, i) = Val(Grid.Rows(1).Cells(i).Value)
                .Tb_Up(Index, i) = Val(Grid.Rows(2).Cells(i).Value)
                .Tb_Dw(Index, i) = Val(Grid.Rows(3).Cells(i).Value)
            End With

        Next i

    End Sub

    Private Sub Get_Grid_Hkyo_S_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        Grid.EndEdit()

        For i = 0 To 1

            With Eltenia.Hky

                .Slt_N(Index, i) = Val(Grid.Rows(0).Cells(i).Value)
                .Slt_L(Index, i) = Val(Grid.Rows(1).Cells(i).Value)
                .Slt_B(Index, i) = Val(Grid.Rows(2).Cells(i).Value)

            End With

        Next i

    End Sub


    Public Sub Set_Kui_Hky_Data()
        frmMain.tssl1.Text = ""
        frmMain.tssl2.Text = ""

        '描画
        Call Dsp_GmnPic.Draw_Kui_Hokyo(Pic_bm(0), Pic_gm(0))

        With Eltenia.Hky

            ' Type 0 hides all six panels, type 1 shows panels 0, 1, 3 and 4, and any other value,
            ' 2 included, shows 0, 2, 3 and 5. Setting Checked raises Opt_gm000_CheckedChanged
            ' only when the state actually changes, and that handler also positions the panels.
            If .Hky(HKYKUINO) = 0 Then
                Opt_gm000.Checked = True
                '補強なしの場合は、その枠を消す。
                Pnl_Hky(0).Visible = False
                Pnl_Hky(1).Visible = False
                Pnl_Hky(2).Visible = False
                Pnl_Hky(3).Visible = False
                Pnl_Hky(4).Visible = False
                Pnl_Hky(5).Visible = False

            ElseIf .Hky(HKYKUINO) = 1 Then
                Opt_gm001.Checked = True
                Pnl_Hky(0).Visible = True
                Pnl_Hky(1).Visible = True
                Pnl_Hky(2).Visible = False
                Pnl_Hky(3).Visible = True
                Pnl_Hky(4).Visible = True
                Pnl_Hky(5).Visible = False

            Else
                Opt_gm002.Checked = True
                Pnl_Hky(0).Visible = True
                Pnl_Hky(1).Visible = False
                Pnl_Hky(2).Visible = True
                Pnl_Hky(3).Visible = True
                Pnl_Hky(4).Visible = False
                Pnl_Hky(5).Visible = True

            End If

            ' "##0.000" always gives three decimals, e.g. 1.5 becomes "1.500". "##0" rounds to a
            ' whole number, e.g. 12.6 becomes "13", so Get reads back the rounded value.
            TxtAs(0).Text = Format(.Hyoko(HKYKUINO, 0), "##0.000")
            TxtAs(1).Text = Format(.Hyoko(HKYKUINO, 1), "##0.000")
            TxtAs(2).Text = Format(.m_dEss(HKYKUINO), "##0.000")
            TxtAs(3).Text = Format(.H_Jiju(HKYKUINO), "##0.000")
            TxtAs(4).Text = Format(.Atsu_C(HKYKUINO), "##0")
            TxtAs(5).Text = Format(.TK_Num(HKYKUINO), "##0")
            TxtAs(6).Text = Format(.YkKb(HKYKUINO), "##0")
            TxtAs(7).Text = Format(.Std_j(HKYKUINO), "##0")
            TxtAs(8).Text = Format(.Std_h(HKYKUINO), "##0")
            If .sw_C_Kei(HKYKUINO) = 0 Then
                Chk_gm0500.Checked = False
            Else
                Chk_gm0500.Checked = True
            End If

            ' The index must be -1 or within the ten bar sizes, or the assignment throws; Kzi
            ' below likewise needs 0 to 2.
            Cmb_gm0500.SelectedIndex = .Kei(HKYKUINO)

            ' Set here directly, because Chk_gm0500_CheckedChanged_1 does not run when Checked
            ' keeps its current value.
            Cmb_gm0500.Enabled = Chk_gm0500.Checked
            TxtAs(9).Text = Format(.Atsu_S(HKYKUINO), "##0")


            Cmb_gm0501.SelectedIndex = .Kzi(HKYKUINO)
            TxtAs(10).Text = Format(.Yst_nd(HKYKUINO), "##0")
            ' One decimal, e.g. 2.25 is shown as "2.3" and read back as 2.3.
            TxtAs(11).Text = Format(.YstTgn(HKYKUINO), "##0.0")


        End With
        '上段
        Call Set_Grid_Hkyo_C_Data(GridofStad, HKYKUINO)
        '下段
        Call Set_Grid_Hkyo_S_Data(GridofSlit, HKYKUINO)

    End Sub
    ''' <summary>スタッド 4行 × 2列（上部・下部）。パネルの高さもグリッドに合わせる。</summary>
    Private Sub Set_Grid_Hkyo_C(ByVal Grid As AEC_GRID)
        Set_Grid_Hkyo_UpDw(Grid, {"スタッド段数", "1段当たり本数", "スタッド上限", "スタッド下限"})
    End Sub
    ''' <summary>スリット 3行 × 2列（上部・下部）。</summary>
    Private Sub Set_Grid_Hkyo_S(ByVal Grid As AEC_GRID)
        Set_Grid_Hkyo_UpDw(Grid, {"スリット数", "スリット長(mm)", "スリット幅(mm)"})
    End Sub
    Private Sub Set_Grid_Hkyo_UpDw(ByVal Grid As AEC_GRID, ByVal rowHeads() As String)
        ' The grid is sized to fit its rows. If rows are 20 high, the four-row stud grid becomes
        ' 22 + 80 + 2 = 104 and its parent panel 112. Rows(0) must exist, so rowHeads must not be
        ' empty.
        Grid.RowHeadersWidth = 154
        Set_Grid_Cols(Grid, {"上部", "下部"}, {60}, {"##0"}, rowHeads.Length, 20, rowHeads)
        Grid.ColumnHeadersHeight = 22
        Grid.AEC_LineMenuFlag = True
        Grid.Height = Grid.ColumnHeadersHeight + Grid.Rows(0).Height * rowHeads.Length + 2
        Grid.Parent.Height = Grid.Height + 8
    End Sub

    '鉄筋配置（上段）
    Private Sub Set_Grid_Hkyo_C_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)


        ' Writes text; Get_Grid_Hkyo_C_Data reads it back with Val from the same row and column
        ' pairs.
        For i = 0 To 1

            With Eltenia.Hky

                Grid.Rows(0).Cells(i).Value = Format(.TKDan(Index, i), "##0")
                Grid.Rows(1).Cells(i).Value = Format(.TKHon(Index, i), "##0")
                Grid.Rows(2).Cells(i).Value = Format(.Tb_Up(Index, i), "##0")
                Grid.Rows(3).Cells(i).Value = Format(.Tb_Dw(Index, i), "##0")

            End With

        Next i

    End Sub
    '鉄筋配置（下段）
    Private Sub Set_Grid_Hkyo_S_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        For i = 0 To 1

            With Eltenia.Hky

                Grid.Rows(0).Cells(i).Value = Format(.Slt_N(Index, i), "##0")
                Grid.Rows(1).Cells(i).Value = Format(.Slt_L(Index, i), "##0")
                Grid.Rows(2).Cells(i).Value = Format(.Slt_B(Index, i), "##0")

            End With

        Next i


    End Sub
    '----------------------------------------
    ' 杭の選択項目によってコントール表示の変更
    '----------------------------------------
    Private Sub Opt_gm000_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm000.CheckedChanged, Opt_gm001.CheckedChanged, Opt_gm002.CheckedChanged
        Dim Index As Integer

        ' Takes the name from its eighth character, so "Opt_gm002" gives "02" and then 2; renaming
        ' a button breaks this mapping.
        Index = Val(Mid(CType(sender, RadioButton).Name, 8))

        Select Case Index
            Case 0
                '補強なし
                Pnl_Hky(0).Visible = False
                Pnl_Hky(1).Visible = False
                Pnl_Hky(2).Visible = False
                Pnl_Hky(3).Visible = False
                Pnl_Hky(4).Visible = False
                Pnl_Hky(5).Visible = False
                '共通項目

                Pnl_Hky_Stad.Visible = False
                ' Both bottom panels are placed at the same point, and in each case at most one of
                ' them is visible.
                Pnl_Hky_Stad.Location = New Point(31, 328)
                Pnl_Hky_Slit.Visible = False
                Pnl_Hky_Slit.Location = New Point(31, 328)

            Case 1
                Pnl_Hky(0).Visible = True
                Pnl_Hky(1).Visible = True
                ' Panels 1 and 2 share (365, 228) and panels 4 and 5 share (594, 228), so each
                ' type shows its own panel in the same slot.
                Pnl_Hky(1).Location = New Point(365, 228)
                Pnl_Hky(2).Visible = False
                Pnl_Hky(3).Visible = True
                Pnl_Hky(4).Visible = True
                Pnl_Hky(4).Location = New Point(594, 228)
                Pnl_Hky(5).Visible = False

                '共通項目

                Pnl_Hky_Stad.Visible = True
                Pnl_Hky_Stad.Location = New Point(31, 328)
                Pnl_Hky_Slit.Visible = False
                Pnl_Hky_Slit.Location = New Point(31, 328)

            Case 2
                Pnl_Hky(0).Visible = True
                Pnl_Hky(1).Visible = False
                Pnl_Hky(2).Visible = True
                Pnl_Hky(2).Location = New Point(365, 228)
                Pnl_Hky(3).Visible = True
                Pnl_Hky(4).Visible = False
                Pnl_Hky(5).Visible = True
                Pnl_Hky(5).Location = New Point(594, 228)

                '共通項目
                Pnl_Hky_Stad.Visible = False
                Pnl_Hky_Stad.Location = New Point(31, 328)
                Pnl_Hky_Slit.Visible = True
                Pnl_Hky_Slit.Location = New Point(31, 328)

            ' An index outside 0 to 2 leaves the layout untouched.
            Case Else

        End Select

    End Sub

    '-------------------
    ' 杭グリッドのエンター
    '------------------
    Private Sub GridofStad_Enter(sender As Object, e As EventArgs) Handles GridofStad.Enter

        '描画
        Call Dsp_GmnPic.Draw_Kui_Hokyo_Stad(Pic_bm(0), Pic_gm(0))

    End Sub
    ''' <summary>
    ''' Entering either grid redraws the picture for that part, on the same shared bitmap that the
    ''' text boxes use.
    ''' </summary>
    Private Sub GridofSlit_Enter(sender As Object, e As EventArgs) Handles GridofSlit.Enter
        '描画
        Call Dsp_GmnPic.Draw_Kui_Hokyo_Slit(Pic_bm(0), Pic_gm(0))

    End Sub


    Private Sub Chk_gm0500_CheckedChanged_1(sender As Object, e As EventArgs) Handles Chk_gm0500.CheckedChanged
        ' The bar size can be chosen only while the check box is ticked; its saved index is kept
        ' either way.
        Cmb_gm0500.Enabled = Chk_gm0500.Checked
    End Sub

    '-----------------
    ' OKボタン
    ' データ書き込み
    '-----------------
    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        ' Values are written to Eltenia.Hky before the summary grid is refreshed, so that grid reads
        ' the new entries.
        Call Get_Kui_Hky_Data()

        '補強杭の数
        Call frmTabHky.Set_Grid_HkyChk_Data(frmTabHky.GridofHkyChk)

        'フォームを閉じる
        Me.Close()


    End Sub
    '-----------------
    ' キャンセルボタン
    '-----------------
    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        'フォームを閉じる
        Me.Close()

    End Sub
    '------------------------------------------
    'テキストボックスのフォーカス処理
    '------------------------------------------
    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) Handles _
        Txt_gm000.Enter, Txt_gm001.Enter, Txt_gm002.Enter, Txt_gm003.Enter, Txt_gm004.Enter, Txt_gm005.Enter _
        , Txt_gm006.Enter, Txt_gm007.Enter, Txt_gm008.Enter, Txt_gm009.Enter, Txt_gm010.Enter, Txt_gm011.Enter
        Dim txt_Work As TextBox
        Dim Index As Integer

        txt_Work = CType(sender, System.Windows.Forms.TextBox)
        ' Clearing the shared flag on Enter makes the first click after entering a box select all
        ' of its text.
        MD_TXT_SEL_FLG = False
        ' Reads three digits from the seventh character, e.g. "Txt_gm005" gives 5. Boxes 0–3, 4–6,
        ' 7–8 and 9–11 each choose a different drawing.
        Index = Val(Mid(txt_Work.Name, 7, 3))

        If Index >= 0 AndAlso Index <= 3 Then
            '描画
            Call Dsp_GmnPic.Draw_Kui_Hokyo(Pic_bm(0), Pic_gm(0))

        ElseIf Index >= 4 AndAlso Index <= 6 Then

            '描画
            Call Dsp_GmnPic.Draw_Kokan_Keijo(Pic_bm(0), Pic_gm(0), 0, Val(Txt_gm005.Text))


        ElseIf Index >= 7 AndAlso Index <= 8 Then

            Call Dsp_GmnPic.Draw_Kui_Hokyo_Stad(Pic_bm(0), Pic_gm(0))

        ElseIf Index >= 9 AndAlso Index <= 11 Then

            '描画
            Call Dsp_GmnPic.Draw_Kokan_Keijo(Pic_bm(0), Pic_gm(0), 1, 0)
        End If


    End Sub
    '============================================================
    '処理　：マウスクリックで選択
    '　　　：クリックごとに　全選択、選択クリア
    '戻り値： なし
    '============================================================
    Private Sub Txt_gm_MouseDown(sender As Object, e As MouseEventArgs) Handles _
        Txt_gm000.MouseDown, Txt_gm001.MouseDown, Txt_gm002.MouseDown, Txt_gm003.MouseDown, Txt_gm004.MouseDown, Txt_gm005.MouseDown _
        , Txt_gm006.MouseDown, Txt_gm007.MouseDown, Txt_gm008.MouseDown, Txt_gm009.MouseDown, Txt_gm010.MouseDown, Txt_gm011.MouseDown

        Dim txt_Work As System.Windows.Forms.TextBox

        txt_Work = CType(sender, System.Windows.Forms.TextBox)

        '開始処理
        If MD_TXT_SEL_FLG = False Then
            'フラグを立てる
            MD_TXT_SEL_FLG = True
        Else
            'フラグをさげる
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then
            txt_Work.SelectAll()

        End If

    End Sub
End Class
