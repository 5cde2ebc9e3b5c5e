' Handlers for one tab page: they copy grid rows into the shared Eltenia.GNm record, enable or
' disable dependent controls when option buttons change, and react to focus, leave and mouse
' events on text boxes, option buttons and group boxes. Most handlers read two numbers out of the
' sender's name and use them to choose a status-bar message through Disp_Msg or a display format.
' On Enter a text box clears MD_TXT_SEL_FLG, so the next MouseDown on it selects all its text.
' Help buttons start an external help program. Option Compare Text makes the string comparisons
' below use text comparison, which ignores case.
Option Compare Text

Partial Public Class frmTabGnk
    Inherits System.Windows.Forms.Form

#Region "イベントプロシージャ(FORM)"
    ''' <summary>
    ''' Copies the grid's leading filled rows into Eltenia.GNm and sets np to their count. Counting
    ''' stops at the first row whose first cell is blank, so any filled rows below a gap are not
    ''' copied.
    ''' </summary>
    Private Sub Get_Grid_Whg_Data_KroHro(ByVal Grid As AEC_GRID)
        ' Filling GNm takes two passes: the first counts the rows, and the second copies that many
        ' rows.
        Dim w_Cnt As Integer
        Dim ii As Integer
        ii = 0
        For w_Cnt = 0 To Grid.Rows.Count - 1
            ' The condition means the first cell equals "". A cell whose value is Nothing also
            ' compares equal to "", so an empty new row ends the count as well.
            If Not Grid.Rows(w_Cnt).Cells(0).Value <> "" Then Exit For
            ii = ii + 1
        Next
        ' Nothing resizes the GNm arrays here, so each of them must already hold at least ii
        ' entries, or the copy loop fails with an index error.
        If Eltenia.GNm.np <> ii Then Eltenia.GNm.np = ii
        For w_Cnt = 0 To Eltenia.GNm.np - 1
            ' Val reads only the leading numeric part of the text. For example, "12.5m" gives
            ' 12.5, and a blank cell gives 0.
            Eltenia.GNm.hd(w_Cnt) = Val(Grid.Rows(w_Cnt).Cells(0).Value)
            Eltenia.GNm.hy(w_Cnt) = Val(Grid.Rows(w_Cnt).Cells(1).Value)
            ' Only the exact text "Ｔ→Ｌ" stores 1. Any other value, including a blank cell, stores
            ' 2.
            If Grid.Rows(w_Cnt).Cells(2).Value = "Ｔ→Ｌ" Then
                Eltenia.GNm.sw1(w_Cnt) = 1
            Else
                Eltenia.GNm.sw1(w_Cnt) = 2
            End If
            Eltenia.GNm.tt(w_Cnt) = Val(Grid.Rows(w_Cnt).Cells(3).Value)
            Eltenia.GNm.ll(w_Cnt) = Val(Grid.Rows(w_Cnt).Cells(4).Value)
            Eltenia.GNm.bt(w_Cnt) = Val(Grid.Rows(w_Cnt).Cells(5).Value)
            Eltenia.GNm.ni(w_Cnt) = Val(Grid.Rows(w_Cnt).Cells(6).Value)
        Next
    End Sub

    ''' <summary>
    ''' Fills GNm in the same way as the KroHro variant, but from a six-column grid with no bt
    ''' column. Cell 5 goes to ni, whereas the KroHro grid sends cell 5 to bt and cell 6 to ni.
    ''' </summary>
    Private Sub Get_Grid_Whg_Data_OkiNami(ByVal Grid As AEC_GRID)
        Dim w_Cnt As Integer
        Dim ii As Integer
        ii = 0
        For w_Cnt = 0 To Grid.Rows.Count - 1
            If Not Grid.Rows(w_Cnt).Cells(0).Value <> "" Then Exit For
            ii = ii + 1
        Next
        If Eltenia.GNm.np <> ii Then Eltenia.GNm.np = ii
        For w_Cnt = 0 To Eltenia.GNm.np - 1
            Eltenia.GNm.hd(w_Cnt) = Val(Grid.Rows(w_Cnt).Cells(0).Value)
            Eltenia.GNm.hy(w_Cnt) = Val(Grid.Rows(w_Cnt).Cells(1).Value)
            If Grid.Rows(w_Cnt).Cells(2).Value = "Ｔ→Ｌ" Then
                Eltenia.GNm.sw1(w_Cnt) = 1
            Else
                Eltenia.GNm.sw1(w_Cnt) = 2
            End If
            Eltenia.GNm.tt(w_Cnt) = Val(Grid.Rows(w_Cnt).Cells(3).Value)
            Eltenia.GNm.ll(w_Cnt) = Val(Grid.Rows(w_Cnt).Cells(4).Value)
            Eltenia.GNm.ni(w_Cnt) = Val(Grid.Rows(w_Cnt).Cells(5).Value)
        Next
    End Sub

    ''' <summary>
    ''' Both option buttons share this handler. Whichever of the pair changes, the panel and the two
    ''' group boxes follow Opt_gm1011, so they are usable only while it is checked.
    ''' </summary>
    Private Sub Opt_gm1010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm1010.CheckedChanged, Opt_gm1011.CheckedChanged
        Pnl_gm1020.Enabled = Opt_gm1011.Checked
        Gpb_gm1021.Enabled = Opt_gm1011.Checked
        Gpb_gm1023.Enabled = Opt_gm1011.Checked

    End Sub

    ''' <summary>
    ''' Txt_gm1063 is usable only with Opt_gm1006. The other two text boxes and the four labels are
    ''' usable only with Opt_gm1007.
    ''' </summary>
    Private Sub Opt_gm1006_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm1006.CheckedChanged, Opt_gm1007.CheckedChanged
        Txt_gm1063.Enabled = Opt_gm1006.Checked
        Txt_gm1064.Enabled = Opt_gm1007.Checked
        Txt_gm1065.Enabled = Opt_gm1007.Checked
        Label559.Enabled = Opt_gm1007.Checked
        Label560.Enabled = Opt_gm1007.Checked
        Label561.Enabled = Opt_gm1007.Checked
        Label589.Enabled = Opt_gm1007.Checked
    End Sub


    Private Sub Txt_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Txt_gm1000.Enter, Txt_gm1001.Enter, Txt_gm1002.Enter, Txt_gm1003.Enter, Txt_gm1004.Enter, Txt_gm1005.Enter, Txt_gm1006.Enter, Txt_gm1007.Enter, Txt_gm1008.Enter, Txt_gm1009.Enter, _
    Txt_gm1010.Enter, Txt_gm1011.Enter, Txt_gm1012.Enter, Txt_gm1013.Enter, Txt_gm1014.Enter, Txt_gm1015.Enter, Txt_gm1016.Enter, Txt_gm1017.Enter, Txt_gm1018.Enter, Txt_gm1019.Enter, _
    Txt_gm1020.Enter, Txt_gm1021.Enter, Txt_gm1022.Enter, Txt_gm1023.Enter, Txt_gm1024.Enter, Txt_gm1025.Enter, Txt_gm1026.Enter, Txt_gm1027.Enter, Txt_gm1028.Enter, Txt_gm1029.Enter, _
    Txt_gm1030.Enter, Txt_gm1031.Enter, Txt_gm1032.Enter, Txt_gm1033.Enter, Txt_gm1034.Enter, Txt_gm1035.Enter, Txt_gm1036.Enter, Txt_gm1037.Enter, Txt_gm1038.Enter, Txt_gm1039.Enter, _
    Txt_gm1040.Enter, Txt_gm1050.Enter, Txt_gm1051.Enter, Txt_gm1052.Enter, Txt_gm1053.Enter, Txt_gm1054.Enter, Txt_gm1055.Enter, Txt_gm1057.Enter, Txt_gm1058.Enter, Txt_gm1059.Enter, _
    Txt_gm1060.Enter, Txt_gm1061.Enter, Txt_gm1062.Enter, Txt_gm1063.Enter, Txt_gm1064.Enter, Txt_gm1065.Enter, Txt_gm1066.Enter, Txt_gm1070.Enter, Txt_gm1071.Enter, Txt_gm1072.Enter, _
    Txt_gm0902.Enter, Txt_gm0903.Enter, Txt_gm0904.Enter, Txt_gm0905.Enter

        Dim w_txt As TextBox
        Dim w_no1, w_no2 As Integer

        w_txt = DirectCast(sender, TextBox)
        ' Mid counts from 1. For "Txt_gm1063", characters 7-8 give 10 and characters 9-10 give 63.
        ' For "Txt_gm0902", they give 9 and 2, because Val drops the leading zero.
        w_no1 = Val(Mid(w_txt.Name, 7, 2))
        w_no2 = Val(Mid(w_txt.Name, 9, 2))

        ' Clearing the flag on Enter means the MouseDown that follows a click into the box sets it
        ' to True and selects the whole text.
        MD_TXT_SEL_FLG = False  'コントロールにフォーカス時
        '========================================================================================
        frmMain.tab_control_chk()
        'メッセージ表示
        '========================================================================================
        frmMain.tssl1.Text = Disp_Msg(sender, w_no1, w_no2)

    End Sub

    Private Sub Txt_gm_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Txt_gm1000.Leave, Txt_gm1001.Leave, Txt_gm1002.Leave, Txt_gm1003.Leave, Txt_gm1004.Leave, Txt_gm1005.Leave, Txt_gm1006.Leave, Txt_gm1007.Leave, Txt_gm1008.Leave, Txt_gm1009.Leave, _
    Txt_gm1010.Leave, Txt_gm1011.Leave, Txt_gm1012.Leave, Txt_gm1013.Leave, Txt_gm1014.Leave, Txt_gm1015.Leave, Txt_gm1016.Leave, Txt_gm1017.Leave, Txt_gm1018.Leave, Txt_gm1019.Leave, _
    Txt_gm1020.Leave, Txt_gm1021.Leave, Txt_gm1022.Leave, Txt_gm1023.Leave, Txt_gm1024.Leave, Txt_gm1025.Leave, Txt_gm1026.Leave, Txt_gm1027.Leave, Txt_gm1028.Leave, Txt_gm1029.Leave, _
    Txt_gm1030.Leave, Txt_gm1031.Leave, Txt_gm1032.Leave, Txt_gm1033.Leave, Txt_gm1034.Leave, Txt_gm1035.Leave, Txt_gm1036.Leave, Txt_gm1037.Leave, Txt_gm1038.Leave, Txt_gm1039.Leave, _
    Txt_gm1040.Leave, Txt_gm1050.Leave, Txt_gm1051.Leave, Txt_gm1052.Leave, Txt_gm1053.Leave, Txt_gm1054.Leave, Txt_gm1055.Leave, Txt_gm1057.Leave, Txt_gm1058.Leave, Txt_gm1059.Leave, _
    Txt_gm1060.Leave, Txt_gm1061.Leave, Txt_gm1062.Leave, Txt_gm1063.Leave, Txt_gm1064.Leave, Txt_gm1065.Leave, Txt_gm1066.Leave, Txt_gm1070.Leave, Txt_gm1071.Leave, Txt_gm1072.Leave, _
    Txt_gm0902.Leave, Txt_gm0903.Leave, Txt_gm0904.Leave, Txt_gm0905.Leave

        Dim w_Txt As TextBox
        Dim w_no1, w_no2 As Integer

        w_Txt = DirectCast(sender, TextBox)
        w_no1 = Val(Mid(w_Txt.Name, 7, 2))
        w_no2 = Val(Mid(w_Txt.Name, 9, 2))

        ' The name numbers choose the display format, and Val turns non-numeric text into 0. For
        ' example, leaving Txt_gm1050 with "0.12" shows "0.1200000". Leaving Txt_gm1054 with
        ' "12.7" rounds to "13". Leaving Txt_gm1003 with "abc" shows "0.00".
        Select Case w_no1
            Case 9
                Select Case w_no2
                    Case 0 To 5
                        w_Txt.Text = Format(Val(w_Txt.Text), "##0.00")
                    Case 6
                        w_Txt.Text = Format(Val(w_Txt.Text), "##0.0")
                    Case 7
                        w_Txt.Text = Format(Val(w_Txt.Text), "#0.000")
                End Select
            ' The Case lists in this group do not overlap, so each number has exactly one format.
            ' A number listed nowhere leaves the text as typed.
            Case 10
                Select Case w_no2
                    Case 50
                        w_Txt.Text = Format(Val(w_Txt.Text), "0.0000000")
                    Case 51
                        w_Txt.Text = Format(Val(w_Txt.Text), "##0.0000")
                    Case 60, 61, 63, 72
                        w_Txt.Text = Format(Val(w_Txt.Text), "##0.000")
                    Case 0 To 40, 53, 55 To 57, 64 To 66
                        w_Txt.Text = Format(Val(w_Txt.Text), "##0.00")
                    Case 52, 62, 70, 71
                        w_Txt.Text = Format(Val(w_Txt.Text), "##0.0")
                    Case 54, 58, 59
                        w_Txt.Text = Format(Val(w_Txt.Text), "##0")
                End Select
        End Select

    End Sub

    Private Sub Txt_gm_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
    Txt_gm1000.MouseDown, Txt_gm1001.MouseDown, Txt_gm1002.MouseDown, Txt_gm1003.MouseDown, Txt_gm1004.MouseDown, Txt_gm1005.MouseDown, Txt_gm1006.MouseDown, Txt_gm1007.MouseDown, Txt_gm1008.MouseDown, Txt_gm1009.MouseDown, _
    Txt_gm1010.MouseDown, Txt_gm1011.MouseDown, Txt_gm1012.MouseDown, Txt_gm1013.MouseDown, Txt_gm1014.MouseDown, Txt_gm1015.MouseDown, Txt_gm1016.MouseDown, Txt_gm1017.MouseDown, Txt_gm1018.MouseDown, Txt_gm1019.MouseDown, _
    Txt_gm1020.MouseDown, Txt_gm1021.MouseDown, Txt_gm1022.MouseDown, Txt_gm1023.MouseDown, Txt_gm1024.MouseDown, Txt_gm1025.MouseDown, Txt_gm1026.MouseDown, Txt_gm1027.MouseDown, Txt_gm1028.MouseDown, Txt_gm1029.MouseDown, _
    Txt_gm1030.MouseDown, Txt_gm1031.MouseDown, Txt_gm1032.MouseDown, Txt_gm1033.MouseDown, Txt_gm1034.MouseDown, Txt_gm1035.MouseDown, Txt_gm1036.MouseDown, Txt_gm1037.MouseDown, Txt_gm1038.MouseDown, Txt_gm1039.MouseDown, _
    Txt_gm1040.MouseDown, Txt_gm1050.MouseDown, Txt_gm1051.MouseDown, Txt_gm1052.MouseDown, Txt_gm1053.MouseDown, Txt_gm1054.MouseDown, Txt_gm1055.MouseDown, Txt_gm1057.MouseDown, Txt_gm1058.MouseDown, Txt_gm1059.MouseDown, _
    Txt_gm1060.MouseDown, Txt_gm1061.MouseDown, Txt_gm1062.MouseDown, Txt_gm1063.MouseDown, Txt_gm1064.MouseDown, Txt_gm1065.MouseDown, Txt_gm1066.MouseDown, Txt_gm1070.MouseDown, Txt_gm1071.MouseDown, Txt_gm1072.MouseDown, _
    Txt_gm0902.MouseDown, Txt_gm0903.MouseDown, Txt_gm0904.MouseDown, Txt_gm0905.MouseDown

        Dim w_Txt As TextBox

        w_Txt = DirectCast(sender, TextBox)

        ' Each MouseDown flips the flag. The first click after Enter selects all the text. The
        ' second click only places the caret, and a third click selects all again.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True  'コントロールにフォーカス時
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG = True Then
            w_Txt.SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Option buttons only update the status-bar message. Unlike text boxes, they do not reset
    ''' MD_TXT_SEL_FLG.
    ''' </summary>
    Private Sub Opt_gm0000_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
       Opt_gm1000.Enter, Opt_gm1001.Enter, Opt_gm1002.Enter, Opt_gm1003.Enter, Opt_gm1004.Enter, Opt_gm1005.Enter, Opt_gm1006.Enter, Opt_gm1007.Enter, _
       Opt_gm1008.Enter, Opt_gm1009.Enter, Opt_gm1010.Enter, Opt_gm1011.Enter

        Dim w_Opt As RadioButton
        Dim w_no1, w_no2 As Integer

        w_Opt = DirectCast(sender, RadioButton)
        w_no1 = Val(Mid(w_Opt.Name, 7, 2))
        w_no2 = Val(Mid(w_Opt.Name, 9, 2))

        '========================================================================================
        'メッセージ表示
        '========================================================================================
        frmMain.tssl1.Text = Disp_Msg(sender, w_no1, w_no2)

    End Sub

    ''' <summary>
    ''' Group boxes use the same name layout as text boxes, so "Gpb_gm1021" passes 10 and 21 to
    ''' Disp_Msg.
    ''' </summary>
    Private Sub Gpb_gm0000_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        Gpb_gm1000.Enter, Gpb_gm1001.Enter, Gpb_gm1002.Enter, Gpb_gm1003.Enter, Gpb_gm1010.Enter, Gpb_gm1011.Enter, Gpb_gm1020.Enter, Gpb_gm1021.Enter, _
        Gpb_gm1022.Enter, Gpb_gm1023.Enter, Gpb_gm1024.Enter, Gpb_gm1025.Enter, Gpb_gm1026.Enter, Gpb_gm1040.Enter, Gpb_gm1041.Enter

        Dim w_Gpb As GroupBox
        Dim w_no1, w_no2 As Integer

        w_Gpb = DirectCast(sender, GroupBox)
        w_no1 = Val(Mid(w_Gpb.Name, 7, 2))
        w_no2 = Val(Mid(w_Gpb.Name, 9, 2))

        '========================================================================================
        'メッセージ表示
        '========================================================================================
        frmMain.tssl1.Text = Disp_Msg(sender, w_no1, w_no2)

    End Sub

    Private Sub Bt_Help000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        Bt_Help100.Click, Bt_Help101.Click, Bt_Help102.Click

        Dim w_Bt As Button
        Dim w_no1, w_no2 As Integer

        w_Bt = DirectCast(sender, Button)
        ' Button names are one character shorter before the digits, so the positions move.
        ' "Bt_Help101" gives 10 from characters 8-9 and 1 from character 10, and "Bt_Help100"
        ' gives 10 and 0.
        w_no1 = Val(Mid(w_Bt.Name, 8, 2))
        w_no2 = Val(Mid(w_Bt.Name, 10, 1))

        ' Process.Start runs the program named by HlpEXE and passes the HlpNm entry for these two
        ' numbers as its argument string.
        Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(w_no1, w_no2))

    End Sub
#End Region


End Class
