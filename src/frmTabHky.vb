''' <summary>
''' Shows and collects the pile reinforcement and repair settings held in Eltenia.Hky for up to
''' three pile columns, and Eltenia.kjk.k_n decides how many columns, buttons and panels are
''' visible. Set_Control_Hky must run first, because it fills the Btn_Kui and Pnl_Fsk arrays that
''' the display code indexes by column. SetTabData_Hky lays out the read-only summary grid from the
''' positions of the buttons, fills it from Eltenia.Hky, restores the text box and option buttons,
''' and has frmTabKui fill each column's panel grid. GetTabData_Hky moves the same values back.
''' Per-column details are edited through the frmTabHky_Kui dialog, which is opened with the chosen
''' column stored in HKYKUINO.
''' </summary>
Public Class frmTabHky

    Private Pnl_gm000() As Panel
    Private Txt_gm000() As TextBox
    Private Cmb_gm000() As ComboBox
    Private Pnl_Fsk() As Panel
    Private Btn_Kui() As Button
    Private Tab_Slit_Stad() As TabPage
    Private Cw_sw As Integer
    Private nsw As Integer
    Private psw As Integer
    Private Pic_gm() As PictureBox
    Private Pic_bm() As Graphics

#Region "  補強補修  "

#Region "  共通　"

    Private Sub frmTabHkyMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Fills the grid on load; Btn_Kui must already have been filled by Set_Control_Hky,
        ' because the fill loop indexes it for every column.
        Set_Grid_HkyChk_Data(GridofHkyChk)
    End Sub
    ''' <summary>
    ''' コントロール制御
    ''' </summary>
    Public Sub Set_Control_Hky()

        ' The arrays let the other methods address buttons and panels by pile column index 0 to 2,
        ' so the designer controls must be assigned in this order.
        ReDim Btn_Kui(2)
        Btn_Kui(0) = Btn_Kui0
        Btn_Kui(1) = Btn_Kui1
        Btn_Kui(2) = Btn_Kui2

        ReDim Pnl_Fsk(2)
        Pnl_Fsk(0) = Pnl_gm1120
        Pnl_Fsk(1) = Pnl_Hky_Fsk1
        Pnl_Fsk(2) = Pnl_Hky_Fsk2

        Set_Grid_Hkyo_Check(GridofHkyChk, Eltenia.kjk.k_n)

    End Sub

    ''' <summary>
    ''' 杭補強補修の一覧 16行 × 3列（杭列、k_n 列を表示）。行0 は「設定」ボタン（Btn_Kui）の段、
    ''' 行1～15 の名前と列見出し左の「杭列」は Panel5 のラベルが行見出しの上に重なって示すので、
    ''' 升目はボタンとラベルの位置から決める（220 + 3×85、24 + 23 + 15×20）。
    ''' </summary>
    Private Sub Set_Grid_Hkyo_Check(ByVal Grid As AEC_GRID, ByVal k_n As Integer)
        ' Row headers reach up to the first button, so column 0 starts under Btn_Kui0. Each column
        ' is as wide as the gap between two buttons and each row as tall as the gap between Panel7
        ' and Panel8, so the cells line up with the labels around the grid.
        Grid.RowHeadersWidth = Btn_Kui0.Left - Grid.Left
        Grid.EnableHeadersVisualStyles = False
        Set_Grid_Cols(Grid, {"1列目", "2列目", "3列目"}, {Btn_Kui1.Left - Btn_Kui0.Left}, {""}, 16, Panel8.Top - Panel7.Top)
        Grid.ColumnHeadersHeight = Btn_Kui0.Top - Grid.Top
        ' Row 0 holds the buttons, so it is one pixel taller than a button; the total height then
        ' covers the header, row 0 and the 15 data rows.
        Grid.Rows(0).Height = Btn_Kui0.Height + 1
        Grid.Height = Grid.ColumnHeadersHeight + Grid.Rows(0).Height + 15 * Grid.Rows(1).Height
        ' Hides unused columns: with k_n = 2 only column 2 is hidden, with k_n = 1 columns 1 and 2
        ' are hidden, and with k_n = 3 the loop does not run.
        For j As Integer = k_n To 2
            Grid.Columns(j).Visible = False
        Next
        Grid.AEC_LineMenuFlag = True
    End Sub

    ''' <summary>
    ''' 杭補強補修制約チェックグリッド表示
    ''' </summary>
    Public Sub Set_Grid_HkyChk_Data(ByVal Grid As GARDENIA_GRID)

        Dim j As Integer
        Dim i As Integer


        ' Each visible column shows the type in Hky(j). A value of 0 shows none with dashes below
        ' it, 1 shows concrete values in rows 2 to 11, and any other value shows steel plate
        ' values in rows 2 to 5 and 12 to 15; rows the type does not use get dashes.
        For j = 0 To Eltenia.kjk.k_n - 1

            Grid.Columns(j).Visible = True
            Btn_Kui(j).Visible = True

            If Eltenia.Hky.Hky(j) = 0 Then
                '無し

                Grid.Rows(1).Cells(j).Value = "なし"
                Grid.Rows(2).Cells(j).Value = "――――"
                Grid.Rows(3).Cells(j).Value = "――――"
                Grid.Rows(4).Cells(j).Value = "――――"
                Grid.Rows(5).Cells(j).Value = "――――"
                Grid.Rows(6).Cells(j).Value = "――――"
                Grid.Rows(7).Cells(j).Value = "――――"
                Grid.Rows(8).Cells(j).Value = "――――"
                Grid.Rows(9).Cells(j).Value = "――――"
                Grid.Rows(10).Cells(j).Value = "――――"
                Grid.Rows(11).Cells(j).Value = "――――"
                Grid.Rows(12).Cells(j).Value = "――――"
                Grid.Rows(13).Cells(j).Value = "――――"
                Grid.Rows(14).Cells(j).Value = "――――"
                Grid.Rows(15).Cells(j).Value = "――――"

            ElseIf Eltenia.Hky.Hky(j) = 1 Then
                'コンクリート
                Grid.Rows(1).Cells(j).Value = "コンクリート"

                ' Levels and lengths show three decimals, so 1.5 becomes 1.500; the values in rows
                ' 6 to 10 are rounded to whole numbers.
                Grid.Rows(2).Cells(j).Value = Format(Eltenia.Hky.Hyoko(j, 0), "##0.000")
                Grid.Rows(3).Cells(j).Value = Format(Eltenia.Hky.Hyoko(j, 1), "##0.000")
                Grid.Rows(4).Cells(j).Value = Format(Eltenia.Hky.m_dEss(j), "##0.000")
                Grid.Rows(5).Cells(j).Value = Format(Eltenia.Hky.H_Jiju(j), "##0.000")

                Grid.Rows(6).Cells(j).Value = Format(Eltenia.Hky.Atsu_C(j), "##0")
                Grid.Rows(7).Cells(j).Value = Format(Eltenia.Hky.TK_Num(j), "##0")
                Grid.Rows(8).Cells(j).Value = Format(Eltenia.Hky.YkKb(j), "##0")
                Grid.Rows(9).Cells(j).Value = Format(Eltenia.Hky.Std_j(j), "##0")
                Grid.Rows(10).Cells(j).Value = Format(Eltenia.Hky.Std_h(j), "##0")

                ' Row 11 gives a bar size only when sw_C_Kei is set. Kei values 0 to 9 map to D13
                ' through D41, and a Kei outside that range leaves the cell's earlier text in
                ' place.
                If Eltenia.Hky.sw_C_Kei(j) = 0 Then
                    Grid.Rows(11).Cells(j).Value = "――――"
                Else
                    If Eltenia.Hky.Kei(j) = 0 Then
                        Grid.Rows(11).Cells(j).Value = "D13"
                    ElseIf Eltenia.Hky.Kei(j) = 1 Then
                        Grid.Rows(11).Cells(j).Value = "D16"
                    ElseIf Eltenia.Hky.Kei(j) = 2 Then
                        Grid.Rows(11).Cells(j).Value = "D19"
                    ElseIf Eltenia.Hky.Kei(j) = 3 Then
                        Grid.Rows(11).Cells(j).Value = "D22"
                    ElseIf Eltenia.Hky.Kei(j) = 4 Then
                        Grid.Rows(11).Cells(j).Value = "D25"
                    ElseIf Eltenia.Hky.Kei(j) = 5 Then
                        Grid.Rows(11).Cells(j).Value = "D29"
                    ElseIf Eltenia.Hky.Kei(j) = 6 Then
                        Grid.Rows(11).Cells(j).Value = "D32"
                    ElseIf Eltenia.Hky.Kei(j) = 7 Then
                        Grid.Rows(11).Cells(j).Value = "D35"
                    ElseIf Eltenia.Hky.Kei(j) = 8 Then
                        Grid.Rows(11).Cells(j).Value = "D38"
                    ElseIf Eltenia.Hky.Kei(j) = 9 Then
                        Grid.Rows(11).Cells(j).Value = "D41"
                    End If
                End If

                Grid.Rows(12).Cells(j).Value = "――――"
                Grid.Rows(13).Cells(j).Value = "――――"
                Grid.Rows(14).Cells(j).Value = "――――"
                Grid.Rows(15).Cells(j).Value = "――――"


            Else
                '鉄板
                Grid.Rows(1).Cells(j).Value = "鉄板"

                Grid.Rows(2).Cells(j).Value = Format(Eltenia.Hky.Hyoko(j, 0), "##0.000")
                Grid.Rows(3).Cells(j).Value = Format(Eltenia.Hky.Hyoko(j, 1), "##0.000")
                Grid.Rows(4).Cells(j).Value = Format(Eltenia.Hky.m_dEss(j), "##0.000")
                Grid.Rows(5).Cells(j).Value = Format(Eltenia.Hky.H_Jiju(j), "##0.000")

                Grid.Rows(6).Cells(j).Value = "――――"
                Grid.Rows(7).Cells(j).Value = "――――"
                Grid.Rows(8).Cells(j).Value = "――――"
                Grid.Rows(9).Cells(j).Value = "――――"
                Grid.Rows(10).Cells(j).Value = "――――"
                Grid.Rows(11).Cells(j).Value = "――――"

                Grid.Rows(12).Cells(j).Value = Format(Eltenia.Hky.Atsu_S(j), "##0")

                ' Kzi values 0 to 2 pick the steel grade; any other value leaves row 13 as it was.
                If Eltenia.Hky.Kzi(j) = 0 Then
                    Grid.Rows(13).Cells(j).Value = "SM400"
                ElseIf Eltenia.Hky.Kzi(j) = 1 Then
                    Grid.Rows(13).Cells(j).Value = "SM490"
                ElseIf Eltenia.Hky.Kzi(j) = 2 Then
                    Grid.Rows(13).Cells(j).Value = "SM520"
                End If

                Grid.Rows(14).Cells(j).Value = Format(Eltenia.Hky.Yst_nd(j), "##0")
                ' Shown with one decimal, so 120.26 becomes 120.3.
                Grid.Rows(15).Cells(j).Value = Format(Eltenia.Hky.YstTgn(j), "##0.0")
            End If
        Next j

        ' Columns from k_n upward are hidden together with their buttons. Btn_Kui has three
        ' entries, so the grid must not have more than three columns.
        For j = Eltenia.kjk.k_n To Grid.ColumnCount() - 1
            Grid.Columns(j).Visible = False

            Btn_Kui(j).Visible = False
        Next j

        ' Header and data rows 1 to 15 are tinted light green for columns with a reinforcement and
        ' white for empty ones; row 0 keeps its own colour.
        For i = 1 To 15
            For j = 0 To Eltenia.kjk.k_n - 1
                If Eltenia.Hky.Hky(j) = 0 Then
                    GridofHkyChk.Columns(j).HeaderCell.Style.BackColor = Color.White
                    Grid.Rows(i).Cells(j).Style.BackColor = Color.White
                Else
                    GridofHkyChk.Columns(j).HeaderCell.Style.BackColor = Color.LightGreen
                    Grid.Rows(i).Cells(j).Style.BackColor = Color.LightGreen
                End If
            Next j
        Next i
        ' The grid is disabled because it only displays values, so its cells cannot be edited
        ' directly.
        Grid.Enabled = False

    End Sub

    ''' <summary>
    ''' Structにデータを格納
    ''' </summary>
    Public Sub GetTabData_Hky()

        ' Val reads the leading number of the text, so an empty or non-numeric entry stores 0 and
        ' "12.5abc" stores 12.5.
        Eltenia.Hky.Std_Kyd = Val(Txt_Con_StadPow.Text)  'スタッド引張強度

        '必要溶接長　0：2×スリット長、1：2×スリット長+スリット幅
        If Opt_gm000.Checked = True Then
            Eltenia.Hky.Yst_cal_sw = 0
        Else
            Eltenia.Hky.Yst_cal_sw = 1
        End If

        '応力度の断面諸元　0：補強材、1：補強材+母材
        If Opt_gm002.Checked = True Then
            Eltenia.Hky.Tpn_shgn_sw = 0
        Else
            Eltenia.Hky.Tpn_shgn_sw = 1

        End If

        ' frmTabKui reads each visible column's panel grid back into the data, using the same row
        ' index 0 that SetTabData_Hky uses to fill those grids.
        For j = 0 To Eltenia.kjk.k_n - 1
            frmTabKui.Get_Grid_Fsk_Data(frmTabKui.GridofFsk(0, j), 0, j)
        Next j

    End Sub

    ''' <summary>
    ''' タブページ表示データセット
    ''' </summary>
    Public Sub SetTabData_Hky()
        Dim i As Integer
        Dim j As Integer


        ' Clears both status bar texts on frmMain before the tab is refilled.
        frmMain.tssl1.Text = ""
        frmMain.tssl2.Text = ""


        'グリッドのレイアウトセット（現在の杭列数）
        Set_Grid_Hkyo_Check(GridofHkyChk, Eltenia.kjk.k_n)

        'グリッドの表示

        Set_Grid_HkyChk_Data(GridofHkyChk)

        ' Shown with one decimal, so 400 becomes 400.0.
        Txt_Con_StadPow.Text = Format(Eltenia.Hky.Std_Kyd, "#0.0")  'スタッド引張強度

        '必要溶接長（0:2×スリット長、1:2×スリット長+スリット幅）
        If Eltenia.Hky.Yst_cal_sw = 0 Then
            ' Each pair of option buttons is set from its switch, and any value other than 0
            ' selects the second button. This matches GetTabData_Hky, which writes 1 whenever the
            ' first button is unchecked.
            Opt_gm000.Checked = True
        Else
            Opt_gm001.Checked = True
        End If

        '応力度の断面諸元（0:補強材、1:補強材+母材）
        If Eltenia.Hky.Tpn_shgn_sw = 0 Then
            Opt_gm002.Checked = True
        Else
            Opt_gm003.Checked = True
        End If

        '杭列表示設定
        For j = 0 To Eltenia.kjk.k_n - 1
            ' Panels of the first k_n columns are shown and their grids are filled by frmTabKui;
            ' the rest, up to index 2, are hidden.
            Pnl_Fsk(j).Visible = True
            frmTabKui.Set_Grid_Fsk_Data(frmTabKui.GridofFsk(0, j), 0, j)
        Next j

        For j = Eltenia.kjk.k_n To 2
            Pnl_Fsk(j).Visible = False
        Next j

        j = 0
        ' Column 0 is recoloured after the grid fill. When bsw is 0 its button is enabled and the
        ' colouring repeats the rule in Set_Grid_HkyChk_Data; otherwise the button is disabled and
        ' the whole column turns grey, replacing the green or white.
        If Eltenia.kjk.bsw = 0 Then
            '共通条件ボタン有効
            Btn_Kui(j).Enabled = True
            If Eltenia.Hky.Hky(j) = 0 Then
                GridofHkyChk.Columns(j).HeaderCell.Style.BackColor = Color.White
                For i = 1 To 15
                    GridofHkyChk.Rows(i).Cells(j).Style.BackColor = Color.White
                Next i
            Else
                GridofHkyChk.Columns(j).HeaderCell.Style.BackColor = Color.LightGreen
                For i = 1 To 15
                    GridofHkyChk.Rows(i).Cells(j).Style.BackColor = Color.LightGreen
                Next i
            End If
        Else
            '共通条件ボタン無効
            Btn_Kui(j).Enabled = False
            GridofHkyChk.Columns(j).HeaderCell.Style.BackColor = Color.LightGray
            For i = 1 To 15
                GridofHkyChk.Rows(i).Cells(j).Style.BackColor = Color.LightGray
            Next i
        End If
    End Sub


    ''' <summary>
    ''' 杭列設定ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Btn_Kui_Click(sender As Object, e As EventArgs) Handles Btn_Kui0.Click, Btn_Kui1.Click, Btn_Kui2.Click

        ' The column number is the text from the eighth character of the button name onward, so
        ' Btn_Kui2 gives 2; it is stored in HKYKUINO before the dialog opens.
        HKYKUINO = Val(Mid(CType(sender, Button).Name, 8))

        frmTabHky_Kui.StartPosition = FormStartPosition.CenterParent
        frmTabHky_Kui.ShowDialog()

    End Sub

    ''' <summary>
    ''' TextBoxEnter
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) Handles Txt_Con_StadPow.Enter
        ' Resetting the flag on entry makes the next mouse press select all the text.
        MD_TXT_SEL_FLG = False
    End Sub
    ''' <summary>
    ''' Textbox_MouseClick
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Txt_gm_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt_Con_StadPow.MouseDown

        Dim mTxt As TextBox

        mTxt = CType(sender, TextBox)

        ' The flag flips on every press. The first press after entering selects the whole text,
        ' the next leaves the caret where clicked, and so on in turn.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then

            mTxt.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' ヘルプボタン 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Bt_Help_Click(sender As Object, e As EventArgs) Handles Bt_Help110.Click _
                                                                   , Bt_Help111.Click
        Dim btn As Button
        Dim itab As Integer
        Dim ipnl As Integer

        btn = CType(sender, Button)
        ' Characters 8 and 9 of the name give the tab number and character 10 gives the panel, so
        ' Bt_Help111 gives tab 11 and panel 1.
        itab = Val(Mid(btn.Name, 8, 2))
        ipnl = Val(Mid(btn.Name, 10, 1))

        ' Starts the help program with the topic from HlpNm for that tab and panel as its
        ' argument.
        Process.Start(HlpEXE, HlpNm(itab, ipnl))

    End Sub
#End Region

#End Region

End Class
