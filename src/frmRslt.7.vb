' Fills the result form's check panels for one load pattern and one item, and handles the step
' buttons and combo boxes that choose what is shown. Each step button carries a list number and an
' action digit in its name, and moves a selection index with wrap-around. Some buttons set a combo
' box's SelectedIndex, whose SelectedIndexChanged handler then redraws the page. Others store a
' pattern index in Kka.D_ptn, D_ptk or D_ptc and redraw directly, and the combo handlers read
' those stored indices back. Cal_Hky.HkyKhn.GK_SW decides whether Dsp_Result_CHk or Dsp_Result_CHg
' draws the check page, and Set_Grid_Kui_Rslt sizes a per-row summary grid to its content.
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

#Region "計算書_杭"
    ''' <summary>
    ''' Draws the checks for pattern Ptn of item n, where n indexes Cal_Hky.KuiHky, and is used when
    ''' HkyKhn.GK_SW is 0. Each check writes the computed value, the limit and a relation sign. The
    ''' value is coloured blue when it is within the limit and red when it is not.
    ''' </summary>
    Private Sub Dsp_Result_CHk(ByVal Ptn As Integer, ByVal n As Integer)
        Dim i As Integer
        Dim j As Double
        ' The pattern number is shown one-based, so Ptn 0 with three patterns reads "1/3".
        Me.Txt_Lst02.Text = Ptn + 1 & "/" & Kka.N_Ptn            '表示パターン

        ' HGsw 0 selects the wave-pressure heading and any other value the earthquake heading.
        ' YTsw then picks which side or wave phase is appended.
        Me.Lbl_KJ400.Text = Kek(Ptn).WlName & IIf(Kek(Ptn).HGsw = 0, "  波圧作用時", "  地震時")
        If Kek(Ptn).HGsw = 0 Then
            Me.Lbl_KJ400.Text = Me.Lbl_KJ400.Text & IIf(Kek(Ptn).YTsw = 1, "  波の山", "  波の谷") & "が作用"
        Else
            Me.Lbl_KJ400.Text = Me.Lbl_KJ400.Text & IIf(Kek(Ptn).YTsw = 1, "  港外側", "  港内側") & "から作用"
        End If

        ' j scales every limit in this method. A nonzero jsw raises each limit by half, so a limit
        ' of 10.000 is shown and tested as 15.000.
        j = 1.0
        If Cal_Hky.KuiHky(n).Hky(Ptn).jsw <> 0 Then j = 1.5

        ' When csw is 0 the compression checks run, comparing Sgc with Sgcl*j and Sgs with Sgsa*j.
        ' Otherwise only the tension moment check runs, and the second comparison panel and its
        ' label are hidden.
        If Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.csw = 0 Then
            Me.Lbl_KJ401.Text = "圧縮"
            Me.Lbl_c_Ork8.Visible = True

            Me.Lbl_c_Ork6.Text = "(kN/m )"
            Me.Pnl_Joken401.Visible = True

            Me.Lbl_c_Ork0.Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgc, "##0.000")
            Me.Lbl_c_Ork2.Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgcl * j, "##0.000")
            ' The 0.000001 is added to the computed value, not to the limit, so a value exactly
            ' equal to the limit fails and is shown in red.
            If Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgc + 0.000001 <= Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgcl * j Then
                Me.Lbl_c_Ork1.Text = "≦"
                Me.Lbl_c_Ork0.ForeColor = Color.Blue
            Else
                Me.Lbl_c_Ork1.Text = "＞"
                Me.Lbl_c_Ork0.ForeColor = Color.Red
            End If

            Me.Lbl_c_Ork3.Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgs, "##0.000")
            ' The shear limit comes from the shared HkyKhn record rather than from item n, so
            ' every item is tested against the same Sgsa.
            Me.Lbl_c_Ork5.Text = Format(Cal_Hky.HkyKhn.Sgsa * j, "##0.000")
            If Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Sgs + 0.000001 <= Cal_Hky.HkyKhn.Sgsa * j Then
                Me.Lbl_c_Ork4.Text = "≦"
                Me.Lbl_c_Ork3.ForeColor = Color.Blue
            Else
                Me.Lbl_c_Ork4.Text = "＞"
                Me.Lbl_c_Ork3.ForeColor = Color.Red
            End If
        Else
            Me.Lbl_KJ401.Text = "引張"
            Me.Lbl_c_Ork8.Visible = False

            Me.Lbl_c_Ork6.Text = "(kN・m)"
            Me.Pnl_Joken401.Visible = False


            ' The moment is compared by magnitude, so an md_eg of -12.3 is shown and tested as
            ' 12.300 against Mrr*j.
            Me.Lbl_c_Ork0.Text = Format(Math.Abs(Cal_Hky.KuiHky(n).Hky(Ptn).md_eg), "##0.000")
            Me.Lbl_c_Ork2.Text = Format(Cal_Hky.KuiHky(n).Mrr * j, "##0.000")
            If Math.Abs(Cal_Hky.KuiHky(n).Hky(Ptn).md_eg) + 0.000001 <= Cal_Hky.KuiHky(n).Mrr * j Then
                Me.Lbl_c_Ork1.Text = "≦"
                Me.Lbl_c_Ork0.ForeColor = Color.Blue
            Else
                Me.Lbl_c_Ork1.Text = "＞"
                Me.Lbl_c_Ork0.ForeColor = Color.Red
            End If
        End If

        ' Two count rows compare Num_std(i) with the item's STDNum(i). This test uses no tolerance
        ' and no j factor, so equal counts pass.
        For i = 0 To 1
            Me.Lbl_Std(i, 0).Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Num_std(i), "##0")
            Me.Lbl_Std(i, 2).Text = Format(Cal_Hky.KuiHky(n).STDNum(i), "##0")
            If Cal_Hky.KuiHky(n).Hky(Ptn).Kyy.Num_std(i) <= Cal_Hky.KuiHky(n).STDNum(i) Then
                Me.Lbl_Std(i, 1).Text = "≦"
                Me.Lbl_Std(i, 0).ForeColor = Color.Blue
            Else
                Me.Lbl_Std(i, 1).Text = "＞"
                Me.Lbl_Std(i, 0).ForeColor = Color.Red
            End If

        Next i

    End Sub
    ''' <summary>
    ''' Draws the check page for the same pattern and item when HkyKhn.GK_SW is nonzero. If
    ''' Kka.GK_SW is 2, the earthquake heading reads as level-1 ground motion instead.
    ''' </summary>
    Private Sub Dsp_Result_CHg(ByVal Ptn As Integer, ByVal n As Integer)
        Dim i As Integer
        Me.Txt_Lst02.Text = Ptn + 1 & "/" & Kka.N_Ptn            '表示パターン
        If Kka.GK_SW = 2 Then
            Me.Lbl_KJ400.Text = Kek(Ptn).WlName & IIf(Kek(Ptn).HGsw = 0, "  波圧作用時", "  レベル1地震動")
        Else
            Me.Lbl_KJ400.Text = Kek(Ptn).WlName & IIf(Kek(Ptn).HGsw = 0, "  波圧作用時", "  地震時")
        End If
        If Kek(Ptn).HGsw = 0 Then
            Me.Lbl_KJ400.Text = Me.Lbl_KJ400.Text & IIf(Kek(Ptn).YTsw = 1, "  波の山", "  波の谷") & "が作用"
        Else
            Me.Lbl_KJ400.Text = Me.Lbl_KJ400.Text & IIf(Kek(Ptn).YTsw = 1, "  港外側", "  港内側") & "から作用"
        End If

        ' giMdMud and giWWlim are ratios tested against a fixed 1.000 without j. With the
        ' tolerance, a ratio of 0.9999995 gives 1.0000005, which exceeds 1 and is shown in red.
        Me.Lbl_c_Gnk0.Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.giMdMud, "#0.000")
        Me.Lbl_c_Gnk2.Text = "1.000"
        If Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.giMdMud + 0.000001 <= 1.0 Then
            Me.Lbl_c_Gnk1.Text = "≦"
            Me.Lbl_c_Gnk0.ForeColor = Color.Blue
        Else
            Me.Lbl_c_Gnk1.Text = "＞"
            Me.Lbl_c_Gnk0.ForeColor = Color.Red
        End If

        Me.Lbl_c_Gnk3.Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.giWWlim, "#0.000")
        Me.Lbl_c_Gnk5.Text = "1.000"
        If Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.giWWlim + 0.000001 <= 1.0 Then
            Me.Lbl_c_Gnk4.Text = "≦"
            Me.Lbl_c_Gnk3.ForeColor = Color.Blue
        Else
            Me.Lbl_c_Gnk4.Text = "＞"
            Me.Lbl_c_Gnk3.ForeColor = Color.Red
        End If

        ' Same count check as in Dsp_Result_CHk, but the counts are read from Gnk instead of Kyy.
        For i = 0 To 1
            Me.Lbl_Std(i, 0).Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.Num_std(i), "##0")
            Me.Lbl_Std(i, 2).Text = Format(Cal_Hky.KuiHky(n).STDNum(i), "##0")
            If Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.Num_std(i) <= Cal_Hky.KuiHky(n).STDNum(i) Then
                Me.Lbl_Std(i, 1).Text = "≦"
                Me.Lbl_Std(i, 0).ForeColor = Color.Blue
            Else
                Me.Lbl_Std(i, 1).Text = "＞"
                Me.Lbl_Std(i, 0).ForeColor = Color.Red
            End If

        Next i

    End Sub
#End Region


    ''' <summary>
    ''' The button name is parsed by position. Character 7 is the list number n and character 9 the
    ''' action: 0 first, 1 previous wrapping to last, 2 next wrapping to first, 3 last. For example,
    ''' Btn_gm302 moves Cmb_Lst(3) to its next item.
    ''' </summary>
    Private Sub Btn_gmKui_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm000.Click, Btn_gm001.Click, Btn_gm002.Click, Btn_gm003.Click, Btn_gm100.Click, Btn_gm101.Click, Btn_gm102.Click, Btn_gm103.Click, Btn_gm200.Click, Btn_gm201.Click,
        Btn_gm202.Click, Btn_gm203.Click, Btn_gm300.Click, Btn_gm301.Click, Btn_gm302.Click, Btn_gm303.Click, Btn_gm400.Click, Btn_gm401.Click, Btn_gm402.Click, Btn_gm403.Click, Btn_gm600.Click,
        Btn_gm601.Click, Btn_gm602.Click, Btn_gm603.Click
        Dim Nx As Button
        Dim nl As Integer
        Dim n As Integer
        Dim ix As Integer

        Nx = CType(sender, Button)
        n = Val(Mid(Nx.Name, 7, 1))
        nl = Val(Mid(Nx.Name, 9, 1))

        ' If nothing is selected, SelectedIndex is -1, so "next" lands on item 0 and "previous"
        ' lands on the last item.
        ix = Cmb_Lst(n).SelectedIndex
        Select Case nl
            Case 0 : ix = 0
            Case 1 : ix -= 1
                If ix < 0 Then ix = Cmb_Lst(n).Items.Count - 1
            Case 2 : ix += 1
                If ix >= Cmb_Lst(n).Items.Count Then ix = 0
            Case 3 : ix = Cmb_Lst(n).Items.Count - 1
        End Select
        ' No redraw happens here; it comes from that combo's SelectedIndexChanged handler, which
        ' fires only when the index actually changes.
        Cmb_Lst(n).SelectedIndex = ix
    End Sub

    ''' <summary>
    ''' Buttons whose ninth character is 4 to 7 map to actions 0 to 3 after subtracting 4. For
    ''' example, Btn_gm006 means "next".
    ''' </summary>
    Private Sub Btn_gmPtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm004.Click, Btn_gm005.Click, Btn_gm006.Click, Btn_gm007.Click
        Dim Nx As Button
        Dim nl As Integer
        Dim ix As Integer
        Nx = CType(sender, Button)
        nl = Val(Mid(Nx.Name, 9, 1)) - 4
        ix = Kka.D_ptn
        Select Case nl
            Case 0 : ix = 0
            Case 1 : ix -= 1
                If ix < 0 Then ix = Kka.N_Ptn - 1
            Case 2 : ix += 1
                If ix >= Kka.N_Ptn Then ix = 0
            Case 3 : ix = Kka.N_Ptn - 1
        End Select
        ' The pattern index lives only in Kka.D_ptn rather than in a combo box, so the page is
        ' redrawn here with Cmb_Lst00's current item.
        Kka.D_ptn = ix
        Call Dsp_Result_Kui(Kka.D_ptn, Cmb_Lst00.SelectedIndex)     '表示
    End Sub

    Private Sub Btn_gmPtk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm104.Click, Btn_gm105.Click, Btn_gm106.Click, Btn_gm107.Click
        Dim Nx As Button
        Dim nl As Integer
        Dim ix As Integer
        Nx = CType(sender, Button)
        nl = Val(Mid(Nx.Name, 9, 1)) - 4
        ' Same first/previous/next/last stepping, but over the Kka.NkPTN patterns, with the result
        ' kept in Kka.D_ptk.
        ix = Kka.D_ptk
        If Kka.GK_SW = 0 Then
            Select Case nl
                Case 0 : ix = 0
                Case 1 : ix -= 1
                    If ix < 0 Then ix = Kka.NkPTN - 1
                Case 2 : ix += 1
                    If ix >= Kka.NkPTN Then ix = 0
                Case 3 : ix = Kka.NkPTN - 1
            End Select
        Else
            Select Case nl
                Case 0 : ix = 0
                Case 1 : ix -= 1
                    If ix < 0 Then ix = Kka.NkPTN - 1
                Case 2 : ix += 1
                    If ix >= Kka.NkPTN Then ix = 0
                Case 3 : ix = Kka.NkPTN - 1
            End Select
        End If
        Kka.D_ptk = ix
        Call Dsp_Result_KTo(Kka.D_ptk, Cmb_Lst01.SelectedIndex)     '表示
    End Sub

    Private Sub Btn_gmPtc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm404.Click, Btn_gm405.Click, Btn_gm406.Click, Btn_gm407.Click
        Dim Nx As Button
        Dim nl As Integer
        Dim ix As Integer
        Nx = CType(sender, Button)
        nl = Val(Mid(Nx.Name, 9, 1)) - 4
        ' Steps over the Cal_Hky.HkyKhn.n_ptn patterns and keeps the result in Kka.D_ptc.
        ix = Kka.D_ptc
        If Kka.GK_SW = 0 Then
            Select Case nl
                Case 0 : ix = 0
                Case 1 : ix -= 1
                    If ix < 0 Then ix = Cal_Hky.HkyKhn.n_ptn - 1
                Case 2 : ix += 1
                    If ix >= Cal_Hky.HkyKhn.n_ptn Then ix = 0
                Case 3 : ix = Cal_Hky.HkyKhn.n_ptn - 1
            End Select
        Else
            Select Case nl
                Case 0 : ix = 0
                Case 1 : ix -= 1
                    If ix < 0 Then ix = Cal_Hky.HkyKhn.n_ptn - 1
                Case 2 : ix += 1
                    If ix >= Cal_Hky.HkyKhn.n_ptn Then ix = 0
                Case 3 : ix = Cal_Hky.HkyKhn.n_ptn - 1
            End Select
        End If
        Kka.D_ptc = ix
        ' The combo position is translated through Kka.KNum to an index into KuiHky. This choice
        ' and mapping match Cmb_LstHky_SelectedIndexChanged, so both paths draw the same page.
        If Cal_Hky.HkyKhn.GK_SW = 0 Then
            Call Dsp_Result_CHk(Kka.D_ptc, Kka.KNum(Cmb_Lst04.SelectedIndex))
        Else
            Call Dsp_Result_CHg(Kka.D_ptc, Kka.KNum(Cmb_Lst04.SelectedIndex))
        End If
        '表示
    End Sub

    ''' <summary>
    ''' Redraws the page using the pattern index saved by the step buttons together with the newly
    ''' selected item.
    ''' </summary>
    Private Sub Cmb_LstKui_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Lst00.SelectedIndexChanged
        Dim n As ComboBox
        n = sender
        Dsp_Result_Kui(Kka.D_ptn, n.SelectedIndex)    '表示
    End Sub

    Private Sub Cmb_LstKTo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Lst01.SelectedIndexChanged
        Dim n As ComboBox
        n = sender
        Dsp_Result_KTo(Kka.D_ptk, n.SelectedIndex)    '表示
    End Sub

    Private Sub Cmb_LstNre_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Lst02.SelectedIndexChanged
        Dim n As ComboBox
        n = sender
        Dsp_Result_Nre(n.SelectedIndex)    '表示
    End Sub

    Private Sub Cmb_LstFsm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Lst03.SelectedIndexChanged
        Dim n As ComboBox
        n = sender
        Dsp_Result_Fsm(n.SelectedIndex)    '表示
    End Sub

    ''' <summary>
    ''' Uses the same Dsp_Result_CHk/Dsp_Result_CHg choice and KNum mapping as Btn_gmPtc_Click, with
    ''' the pattern kept in Kka.D_ptc.
    ''' </summary>
    Private Sub Cmb_LstHky_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Lst04.SelectedIndexChanged
        Dim n As ComboBox
        n = sender
        If Cal_Hky.HkyKhn.GK_SW = 0 Then
            Dsp_Result_CHk(Kka.D_ptc, Kka.KNum(n.SelectedIndex))    '表示
        Else
            Dsp_Result_CHg(Kka.D_ptc, Kka.KNum(n.SelectedIndex))    '表示
        End If
    End Sub

    Private Sub Cmb_LstTgh_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Lst06.SelectedIndexChanged
        Dim n As ComboBox
        n = sender
        Dsp_Result_Tgh(n.SelectedIndex)    '表示
    End Sub
    ''' <summary>
    ''' Prepares a summary grid with ten text columns and three numbered rows, hides the rows beyond
    ''' Kka.N_Kui, and sizes the control to its headers plus cells.
    ''' </summary>
    Private Sub Set_Grid_Kui_Rslt(ByVal Grid As AEC_GRID)

        Grid.BorderStyle = BorderStyle.None
        Grid.Set_GridofRowCount_TxtAll(10)
        Grid.RowCount = 3

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        ' This later assignment overrides the centring set two lines above, so row headers end up
        ' left-aligned.
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 55
        Grid.RowHeadersWidth = 80
        ' H and W start from the header sizes and accumulate each row and column. With ten
        ' columns, W = 80 + 10*73 = 810 and H = 55 + 3*21 = 118.
        Dim H As Single = Grid.ColumnHeadersHeight
        Dim W As Single = Grid.RowHeadersWidth

        For i As Integer = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).Width = 73
            W += Grid.Columns(i).Width
        Next

        For i As Integer = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
            H += Grid.Rows(i).Height
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1) & "列目"
        Next

        ' Row visibility is set after H is summed, so hidden rows still count toward the grid
        ' height.
        For i As Integer = 0 To Kka.N_Kui - 1
            Grid.Rows(i).Visible = True
        Next
        For i As Integer = Kka.N_Kui To Grid.RowCount - 1
            Grid.Rows(i).Visible = False
        Next

        Grid.Columns(0).HeaderCell.Value = "応力"
        Grid.Columns(1).HeaderCell.Value = "変位量"
        Grid.Columns(2).HeaderCell.Value = "支持力"
        Grid.Columns(3).HeaderCell.Value = "負の周面摩擦"
        Grid.Columns(4).HeaderCell.Value = "根入れ長"
        Grid.Columns(5).HeaderCell.Value = "押し抜き引き抜きせん断"
        Grid.Columns(6).HeaderCell.Value = "軸方向力"
        Grid.Columns(7).HeaderCell.Value = "モーメント"
        Grid.Columns(8).HeaderCell.Value = "水平力の押し抜きせん断"
        Grid.Columns(9).HeaderCell.Value = "  継手  溶接部"
        ' Setting the control to the summed size shows every column and row at its fixed width and
        ' height.
        Grid.Width = W
        Grid.Height = H

    End Sub
End Class
