' Handles the pile calculation-condition tab of this form. Get_Grid_KuiTob_Data copies grid cells
' into the Eltenia.kus arrays, one grid column per pile column. The diameter option groups drive
' Set_Grid_KuiSeko_Visible and enable the matching group boxes. The GridofCalJoken handlers gate
' the frmKuiNum and frmShindo dialogs on Eltenia.cal.sw_Kui_Spc (set by Opt_gm0935/0936) and on
' Eltenia.kjk.k_n. Focus handlers cut two-digit indexes out of control names to look up status-bar
' text in Msg_Lst, and MD_TXT_SEL_FLG is reset on text-box Enter and toggled on MouseDown.
Option Compare Text
Imports System.Math
Partial Public Class frmTabCal
    Inherits System.Windows.Forms.Form

    '杭計算条件オプションボタン追加

    Private Sub Get_Grid_KuiTob_Data(ByVal Grid As AEC_GRID)
        ' Commits any cell still being edited, so the value the user is typing is included in the
        ' read below.
        Grid.EndEdit()

        Dim ix As Integer
        ' Reads one grid column per pile column, so the grid needs at least k_n columns and 11
        ' rows. Val takes the leading number of the cell text, and text with no leading number
        ' becomes 0. Hidden rows are read too, so their values still reach the arrays.
        For ix = 0 To Eltenia.kjk.k_n - 1
            Eltenia.kus.sb(ix) = Val(Grid.Rows(0).Cells(ix).Value)
            Eltenia.kus.se(ix) = Val(Grid.Rows(1).Cells(ix).Value)
            Eltenia.kus.sf(ix) = Val(Grid.Rows(2).Cells(ix).Value)
            Eltenia.kus.sh(ix) = Val(Grid.Rows(3).Cells(ix).Value)
            Eltenia.kus.si(ix) = Val(Grid.Rows(4).Cells(ix).Value)

            Eltenia.kus.TKN_hi(ix) = Val(Grid.Rows(5).Cells(ix).Value)
            Eltenia.kus.YK_Tks(ix) = Val(Grid.Rows(6).Cells(ix).Value)
            Eltenia.kus.SDN_As(ix) = Val(Grid.Rows(7).Cells(ix).Value)

            ' Rows 8 to 10 feed the Lib_ fields. They are also the rows for which
            ' GridofKuiTob_CellEnter draws with Draw_KuiRib instead of Draw_KuiSun.
            Eltenia.kus.Lib_Nm(ix) = Val(Grid.Rows(8).Cells(ix).Value)
            Eltenia.kus.Lib_Pt(ix) = Val(Grid.Rows(9).Cells(ix).Value)
            Eltenia.kus.Lib_Hb(ix) = Val(Grid.Rows(10).Cells(ix).Value)
        Next
    End Sub





    Private Sub Opt_gm0500_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        Opt_gm0500.CheckedChanged, _
        Opt_gm0501.CheckedChanged, _
        Opt_gm0502.CheckedChanged, _
        Opt_gm0503.CheckedChanged, _
        Opt_gm0504.CheckedChanged, _
        Opt_gm0520.CheckedChanged, _
        Opt_gm0521.CheckedChanged, _
        Opt_gm0522.CheckedChanged, _
        Opt_gm0523.CheckedChanged, _
        Opt_gm0524.CheckedChanged, _
        Opt_gm0525.CheckedChanged

        '       杭径の変更による処理追加
        'サイズの不足による空置列出力エラー対応
        Dim KuiKei_Index As Integer
        ' First group maps to 1 to 4 in order. If none of Opt_gm0500 to 0503 is checked, the index
        ' falls to 5, whether Opt_gm0504 or nothing is checked.
        If Opt_gm0500.Checked Then
            KuiKei_Index = 1
        ElseIf Opt_gm0501.Checked Then
            KuiKei_Index = 2
        ElseIf Opt_gm0502.Checked Then
            KuiKei_Index = 3
        ElseIf Opt_gm0503.Checked Then
            KuiKei_Index = 4
        Else
            KuiKei_Index = 5
        End If

        Dim KuiKei_Index_Sub As Integer
        ' If no button of the second group is checked, KuiKei_Index_Sub keeps its default 0. With
        ' main index 2 this leaves the grid with no visible rows and room for none.
        If (Opt_gm0520.Checked) Then
            KuiKei_Index_Sub = 1
        ElseIf (Opt_gm0521.Checked) Then
            KuiKei_Index_Sub = 2
        ElseIf (Opt_gm0522.Checked) Then
            KuiKei_Index_Sub = 3
        ElseIf (Opt_gm0523.Checked) Then
            KuiKei_Index_Sub = 4
        ElseIf (Opt_gm0524.Checked) Then
            KuiKei_Index_Sub = 5
        ElseIf (Opt_gm0525.Checked) Then
            KuiKei_Index_Sub = 6
        End If

        Set_Grid_KuiSeko_Visible(GridofKuiSeko, KuiKei_Index, KuiKei_Index_Sub)


        ' Gpb_gm0501 is usable only with main index 2, and Gpb_gm0503 only with index 5. Every
        ' other index disables both.
        If KuiKei_Index = 2 Then
            Gpb_gm0501.Enabled = True
            Gpb_gm0503.Enabled = False
        ElseIf KuiKei_Index = 5 Then
            Gpb_gm0501.Enabled = False
            Gpb_gm0503.Enabled = True
        Else
            Gpb_gm0501.Enabled = False
            Gpb_gm0503.Enabled = False
        End If

    End Sub

    Private Sub Set_Grid_KuiSeko_Visible(ByVal Grid As VELNONIA.AEC_GRID, ByVal Index As Integer, ByVal p As Integer)

        ' The grid starts shown and enabled. The only case that hides it is Index 2 with p equal
        ' to 4 or 6, which returns before any resizing.
        Grid.Visible = True
        Grid.Enabled = True

        Dim i, r As Integer
        ' All rows are hidden first, so only the rows chosen at the end remain visible.
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Visible = False
        Next

        ' r is the number of data rows to make room for. For example, Index 3 gives r = 2, and
        ' rows 8 and 9 are shown later. An Index outside 1 to 5 leaves r at 0.
        Select Case Index
            Case Is = 1, Is = 4 : r = 3
            Case Is = 2
                Select Case p
                    Case Is = 1 : r = 2
                    Case Is = 2, Is = 3, Is = 5 : r = 1
                    Case Is = 4, Is = 6
                        Grid.Visible = False
                        Grid.Enabled = False
                        Exit Sub
                End Select
            Case Is = 3 : r = 2
            Case Is = 5 : r = 1
        End Select

        ' Width allows for exactly three 75-pixel columns after the row header, whatever the
        ' column count. Height adds 21 pixels per visible row plus one spare 21. For example, r =
        ' 2 gives header height + 63.
        Dim w, h As Integer
        w = Grid.RowHeadersWidth
        h = Grid.ColumnHeadersHeight

        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Width = 75
        Next

        ' Row heights must be set to 21 before the height calculation, because that calculation
        ' reads Rows(0).Height. It also needs at least one row.
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
            Grid.Rows(i).Visible = False
        Next

        w = w + Grid.Columns(0).Width * 3
        h = h + (Grid.Rows(0).Height * r + 21)

        Grid.Width = w
        Grid.Height = h

        ' Visible rows per case: Index 1 or 4 shows rows 0 to 2; Index 2 shows rows 3 and 4 for p
        ' = 1, row 5 for p = 2, row 6 for p = 3 and row 7 for p = 5; Index 3 shows rows 8 and 9;
        ' Index 5 shows row 10. These counts match r above.
        Select Case Index
            Case Is = 1, Is = 4
                Grid.Rows(0).Visible = True
                Grid.Rows(1).Visible = True
                Grid.Rows(2).Visible = True
            Case Is = 2
                Select Case p
                    Case Is = 1
                        Grid.Rows(3).Visible = True
                        Grid.Rows(4).Visible = True
                    Case Is = 2
                        Grid.Rows(5).Visible = True
                    Case Is = 3
                        Grid.Rows(6).Visible = True
                    Case Is = 5
                        Grid.Rows(7).Visible = True
                End Select
            Case Is = 3
                Grid.Rows(8).Visible = True
                Grid.Rows(9).Visible = True
            Case Is = 5
                Grid.Rows(10).Visible = True
        End Select

    End Sub

    Private Sub Opt_gm0935_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0935.CheckedChanged, Opt_gm0936.CheckedChanged
        ' sw_Kui_Spc is 0 only while Opt_gm0935 is checked. The GridofCalJoken handlers check the
        ' single-column rule only in that state.
        If Opt_gm0935.Checked Then
            Eltenia.cal.sw_Kui_Spc = 0
        Else
            Eltenia.cal.sw_Kui_Spc = 1
        End If
    End Sub

    Private Sub Opt_gm0914_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0914.CheckedChanged, Opt_gm0915.CheckedChanged
        ' The labels and Txt_gm0906 are editable only while Opt_gm0915 is chosen.
        Label319.Enabled = Opt_gm0915.Checked
        Label320.Enabled = Opt_gm0915.Checked
        Txt_gm0906.Enabled = Opt_gm0915.Checked
    End Sub

    Private Sub Danmen_Jijyu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0924.CheckedChanged, Opt_gm0925.CheckedChanged, Opt_gm0926.CheckedChanged
        ' Both group boxes are usable only with Opt_gm0924. The other two choices disable them.
        Gpb_gm0011.Enabled = Opt_gm0924.Checked
        Gpb_gm0906.Enabled = Opt_gm0924.Checked

    End Sub

    Private Sub bane_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles _
        Opt_gm0927.CheckedChanged,
        Opt_gm0928.CheckedChanged,
        Opt_gm0929.CheckedChanged,
        Opt_gm0934.CheckedChanged

        Dim i As Integer
        ' Gpb_gm0900 is disabled only by the Opt_gm0928 choice.
        If Opt_gm0928.Checked = True Then Gpb_gm0900.Enabled = False Else Gpb_gm0900.Enabled = True

        ' Opt_gm050 is indexed 0 to 4 through i - 1. When ssw is 0 or 1: Opt_gm0927 enables the
        ' first four, Opt_gm0928 only the fifth, Opt_gm0929 all five, and any other state the
        ' first four. ssw is read only when one of these options changes.
        If Eltenia.kjk.ssw = 0 Or Eltenia.kjk.ssw = 1 Then
            If Opt_gm0927.Checked = True Then '支配幅指定、0指定
                For i = 1 To 5
                    If i = 5 Then
                        Opt_gm050(i - 1).Enabled = False
                    Else
                        Opt_gm050(i - 1).Enabled = True
                    End If
                Next
            ElseIf Opt_gm0928.Checked Then  '支配幅指定、サイズ指定
                For i = 1 To 5
                    If i = 5 Then
                        Opt_gm050(i - 1).Enabled = True
                    Else
                        Opt_gm050(i - 1).Enabled = False
                    End If
                Next
            ElseIf Opt_gm0929.Checked Then  '支配幅指定、手動指定
                For i = 1 To 5
                    Opt_gm050(i - 1).Enabled = True
                Next
            Else
                For i = 1 To 5
                    If i = 5 Then
                        Opt_gm050(i - 1).Enabled = False
                    Else
                        Opt_gm050(i - 1).Enabled = True
                    End If
                Next
            End If
        Else
            ' For any other ssw: Opt_gm0927 enables only the first, Opt_gm0928 only the fifth,
            ' Opt_gm0929 the first and fifth, and any other state only the first.
            If Opt_gm0927.Checked = True Then '支配幅指定、0指定
                For i = 1 To 5
                    If i = 1 Then
                        Opt_gm050(i - 1).Enabled = True
                    Else
                        Opt_gm050(i - 1).Enabled = False
                    End If
                Next
            ElseIf Opt_gm0928.Checked Then  '支配幅指定、サイズ指定
                For i = 1 To 5
                    If i = 5 Then
                        Opt_gm050(i - 1).Enabled = True
                    Else
                        Opt_gm050(i - 1).Enabled = False
                    End If
                Next
            ElseIf Opt_gm0929.Checked Then  '支配幅指定、手動指定
                For i = 1 To 5
                    If (i = 1 Or i = 5) Then
                        Opt_gm050(i - 1).Enabled = True
                    Else
                        Opt_gm050(i - 1).Enabled = False
                    End If
                Next
            Else
                For i = 1 To 5
                    If i = 1 Then
                        Opt_gm050(i - 1).Enabled = True
                    Else
                        Opt_gm050(i - 1).Enabled = False
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub Opt_gmHkyo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0023.CheckedChanged, Opt_gm0024.CheckedChanged
        ' Toolbar button 9 and strip item 9 are enabled only while both this option and
        ' frmMain.Opt_gm0005 are checked, with frmMain.Opt_gm0010 or Opt_gm0011 chosen.
        frmMain.ToolBt(9).Enabled = Opt_gm0024.Checked And (frmMain.Opt_gm0005.Checked) And (frmMain.Opt_gm0010.Checked Or frmMain.Opt_gm0011.Checked)

        ' Uses the same expression as the button, so the strip item and the toolbar button always
        ' match.
        frmMain.ToolSt(9).Enabled = Opt_gm0024.Checked And (frmMain.Opt_gm0005.Checked) And (frmMain.Opt_gm0010.Checked Or frmMain.Opt_gm0011.Checked)
    End Sub

    Private Sub GridofCalJoken_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofCalJoken.CellContentClick

        Dim Grd As AEC_GRID = sender
        ' Header clicks come with negative indexes and are ignored.
        If Not (e.RowIndex >= 0 And e.ColumnIndex >= 0) Then Exit Sub
        If Not (TypeOf Grd.Columns(e.ColumnIndex) Is DataGridViewButtonColumn) Then Exit Sub
        ' A button whose ImgValue is False is treated as disabled, and clicking it does nothing.
        If Grd.ImgValue(e.RowIndex, e.ColumnIndex) = False Then Exit Sub
        Select Case e.ColumnIndex
            Case Is = 2
                frmKuiNum.ShowDialog()
            Case Is = 5
                ' With sw_Kui_Spc 0 and a single pile column, an error message is shown instead of
                ' frmShindo. With more columns, or with sw_Kui_Spc 1, frmShindo opens directly.
                If Eltenia.cal.sw_Kui_Spc = 0 Then
                    If Eltenia.kjk.k_n = 1 Then
                        ErrIndex = 0
                        ErType = 0
                        ErNumber = 1
                        ErMsgMoji = "杭列数が１本の場合、固有周期による地震波形の算定はできません"
                        ErMsgTitl = "注意"
                        frmMsgError.ShowDialog()
                    Else
                        frmShindo.ShowDialog()
                    End If
                Else
                    frmShindo.ShowDialog()
                End If
        End Select


    End Sub

    Private Sub GridofCalJoken_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofCalJoken.CellClick
        Dim Grd As AEC_GRID = sender
        If (e.RowIndex >= 0 And e.ColumnIndex >= 0) Then

            If (e.ColumnIndex = 1) Then
                ' The column-2 button's enabled state is taken from column 1's ImgValue as read
                ' before AEC_Set_Image runs on that cell.
                Grd.Set_DisableButtonEnabled(e.RowIndex, 2, Grd.ImgValue(e.RowIndex, e.ColumnIndex))
                Grd.AEC_Set_Image(e.RowIndex, e.ColumnIndex)
                Grd.Set_GridofCellEditData()
            End If

        End If
    End Sub

    Private Sub GridofKuiTob_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofKuiTob.CellEnter
        ' Rows 0 to 7 redraw with Draw_KuiSun using the current column count and CutSw, and rows 8
        ' to 10 with Draw_KuiRib. Entering any other row redraws nothing.
        If (0 <= e.RowIndex And e.RowIndex <= 7) Then
            Call Dsp_GmnPic.Draw_KuiSun(Pic_bm090(0), Pic_gm090(0), Eltenia.kjk.k_n, Eltenia.kus.CutSw, 1)
        ElseIf (8 <= e.RowIndex And e.RowIndex <= 10) Then
            Call Dsp_GmnPic.Draw_KuiRib(Pic_bm090(0), Pic_gm090(0))
        End If
    End Sub

    Private Sub GridofCalJoken_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofCalJoken.CellValueChanged

        Dim Grd As AEC_GRID = sender

        If (e.RowIndex >= 0 And e.ColumnIndex >= 0) Then
            Select Case e.ColumnIndex
                Case Is = 3
                    ' Choosing "直接入力" in column 3 disables that row's column-5 button. Any other
                    ' choice enables it, unless the single-column rule below applies.
                    If Grd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "直接入力" Then
                        Grd.Set_DisableButtonEnabled(e.RowIndex, 5, False)
                    Else
                        If Eltenia.cal.sw_Kui_Spc = 0 Then
                            If Eltenia.kjk.k_n = 1 Then
                                ' Writing the value back raises CellValueChanged again. That
                                ' nested call takes the "直接入力" branch, which disables the column-5
                                ' button.
                                Grd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "直接入力"
                                ' AEC_FLG alternates. The message is shown only while it is False,
                                ' and then it is set True. The next rejected choice clears it
                                ' without a message.
                                If Grd.AEC_FLG = False Then
                                    ErrIndex = 1
                                    ErType = 0
                                    ErNumber = 1
                                    ErMsgMoji = "杭列数が１本の場合、固有周期による地震波形の算定はできません"
                                    ErMsgTitl = "注意"
                                    frmMsgError.ShowDialog()
                                    Grd.AEC_FLG = True
                                Else
                                    Grd.AEC_FLG = False
                                End If
                                ' Leaving here skips the Refresh and the read-only pass for this
                                ' call. The nested call raised by the write-back runs them.
                                Exit Sub
                            Else
                                Grd.Set_DisableButtonEnabled(e.RowIndex, 5, True)
                            End If
                        Else
                            Grd.Set_DisableButtonEnabled(e.RowIndex, 5, True)
                        End If
                    End If

            End Select

            Grd.Refresh()
        End If

        ' Runs after every value change, even for header indexes. Every cell becomes editable
        ' except column 2, which stays read-only.
        For i As Integer = 0 To Grd.Rows.Count - 1
            For j As Integer = 0 To Grd.Columns.Count - 1
                If j = 2 Then Grd.Rows(i).Cells(j).ReadOnly = True Else Grd.Rows(i).Cells(j).ReadOnly = False
            Next
        Next

    End Sub


    Private Sub Txt_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0900.Enter, Txt_gm0901.Enter, Txt_gm0906.Enter
        Dim p As System.Windows.Forms.TextBox
        p = sender
        Dim indexP, indexC As Integer
        ' The name is cut by position. For "Txt_gm0906", Mid(7,2) = "09" gives 9 and Mid(9,2) =
        ' "06" gives 6.
        indexP = Val(Mid(p.Name, 7, 2))
        indexC = Val(Mid(p.Name, 9, 2))

        ' Clearing the flag makes the first mouse click after entering the box select all of its
        ' text.
        MD_TXT_SEL_FLG = False
        Call frmMain.tab_control_chk() 'ホイールマウスのイベント解除のため
        frmMain.tssl1.Text = Msg_Lst.Disp_Msg(sender, indexP, indexC)
    End Sub

    Private Sub Txt_gm_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0900.Leave, Txt_gm0901.Leave, Txt_gm0906.Leave
        Dim p As System.Windows.Forms.TextBox
        p = sender
        Dim indexP, indexC As Integer
        indexP = Val(Mid(p.Name, 7, 2))
        indexC = Val(Mid(p.Name, 9, 2))

        ' Only names whose page part is 09 are reformatted. Codes 0 to 5 get two decimals, 6 gets
        ' one and 7 gets three. For example, "3.14159" in Txt_gm0900 becomes "3.14", and
        ' non-numeric text becomes "0.00".
        If (indexP <> 9) Then Exit Sub
        Select Case indexC
            Case Is = 0, 1, 2, 3, 4, 5
                p.Text = Format(Val(p.Text), "##0.00")
            Case Is = 6
                p.Text = Format(Val(p.Text), "##0.0")
            Case Is = 7
                p.Text = Format(Val(p.Text), "#0.000")
        End Select

    End Sub

    Private Sub Txt_gm_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0900.MouseDown, Txt_gm0901.MouseDown, Txt_gm0906.MouseDown
        Dim p As System.Windows.Forms.TextBox
        p = sender
        ' Each mouse click flips the flag, so clicks alternate between selecting all and leaving
        ' the caret where the user clicked.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then p.SelectAll()

    End Sub

    Private Sub Opt_gm0000_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                Opt_gm0500.Enter, Opt_gm0501.Enter, Opt_gm0502.Enter, Opt_gm0503.Enter, _
        Opt_gm0504.Enter, Opt_gm0520.Enter, Opt_gm0521.Enter, Opt_gm0522.Enter, _
        Opt_gm0523.Enter, Opt_gm0524.Enter, Opt_gm0525.Enter, Opt_gm0908.Enter, _
        Opt_gm0909.Enter, Opt_gm0910.Enter, Opt_gm0911.Enter, Opt_gm0912.Enter, _
        Opt_gm0913.Enter, Opt_gm0914.Enter, Opt_gm0915.Enter, Opt_gm0918.Enter, _
        Opt_gm0919.Enter, Opt_gm0922.Enter, Opt_gm0923.Enter, Opt_gm0924.Enter, _
        Opt_gm0925.Enter, Opt_gm0926.Enter, Opt_gm0927.Enter, Opt_gm0928.Enter, _
        Opt_gm0929.Enter, Opt_gm0930.Enter, Opt_gm0932.Enter, Opt_gm0933.Enter, _
        Opt_gm0931.Enter, Opt_gm0901.Enter, Opt_gm0900.Enter, Opt_gm0934.Enter

        Dim p As System.Windows.Forms.RadioButton = sender
        Dim indexP, indexC As Integer
        ' "Opt_gm" is six characters, so for example "Opt_gm0928" gives page 9 and code 28 for the
        ' status message.
        indexP = Val(Mid(p.Name, 7, 2))
        indexC = Val(Mid(p.Name, 9, 2))
        frmMain.tssl1.Text = Msg_Lst.Disp_Msg(sender, indexP, indexC)
    End Sub

    Private Sub Chk_gm0400_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        Chk_gm0900.Enter, Chk_gm0901.Enter, Chk_gm0902.Enter, Chk_gm0903.Enter

        Dim p As System.Windows.Forms.CheckBox = sender
        Dim indexP, indexC As Integer
        indexP = Val(Mid(p.Name, 7, 2))
        indexC = Val(Mid(p.Name, 9, 2))
        frmMain.tssl1.Text = Msg_Lst.Disp_Msg(sender, indexP, indexC)
    End Sub

    Private Sub Chk_Kt_Warimashi_Enter(sender As Object, e As EventArgs) Handles Chk_Masi_Mom.Enter, Chk_Masi_Jiku.Enter
        Dim p As System.Windows.Forms.CheckBox = sender

        ' These two names carry no digit code, so their status texts are given here directly
        ' instead of through Msg_Lst.
        Select Case p.Name
            Case Is = "Chk_Masi_Jiku"
                frmMain.tssl1.Text = "地震時の場合、杭とコンクリートの付着強度の設計用値τ0を1.5倍に割り増しする"
            Case Is = "Chk_Masi_Mom"
                frmMain.tssl1.Text = "地震時の場合、上部工コンクリートの支圧強度の設計用値σcaを1.5倍に割り増しする"
        End Select

    End Sub

    Private Sub Gpb_gm0000_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Gpb_gm0500.Enter, Gpb_gm0501.Enter, Gpb_gm0502.Enter, Gpb_gm0504.Enter, _
        Gpb_gm0900.Enter, Gpb_gm0901.Enter, Gpb_gm0902.Enter, Gpb_gm0903.Enter, _
        Gpb_gm0904.Enter, Gpb_gm0905.Enter, Gpb_gm0906.Enter, Gpb_gm0907.Enter, _
        Gpb_gm0908.Enter, Gpb_gm0909.Enter, Gpb_gm0910.Enter, Gpb_gm0911.Enter, _
        Gpb_gm0916.Enter, Gpb_gm0917.Enter, Gpb_gm0919.Enter, _
         Gpb_gm0010.Enter, Gpb_gm0011.Enter, Gpb_gm0021.Enter

        Dim p As GroupBox = sender
        Dim indexP, indexC As Integer
        ' Same slicing as the other Enter handlers. For example, "Gpb_gm0501" gives page 5 and
        ' code 1.
        indexP = Val(Mid(p.Name, 7, 2))
        indexC = Val(Mid(p.Name, 9, 2))
        frmMain.tssl1.Text = Msg_Lst.Disp_Msg(sender, indexP, indexC)
    End Sub

    Private Sub Bt_Help000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        Bt_Help090.Click, Bt_Help091.Click, Bt_Help092.Click, Bt_Help093.Click

        Dim p As System.Windows.Forms.Button = sender
        Dim indexP, indexC As Integer
        ' "Bt_Help" is seven characters, so digits start at position 8. "Bt_Help093" gives page 9
        ' and a single-digit code 3.
        indexP = Val(Mid(p.Name, 8, 2))
        indexC = Val(Mid(p.Name, 10, 1))
        ' Starts the HlpEXE program with the HlpNm entry for that page and code as its argument.
        Call System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(indexP, indexC))
    End Sub

    Private Sub Chk_Kt_Jiku_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Masi_Jiku.CheckedChanged
    End Sub
End Class
