' Shows and edits a closed outline of X/Y points and two unit-weight values, all held in
' Eltenia.jbk. Set_Control_Jbk must run first, because it binds the text-box array and lays out
' the grid. SetTabData_Jbk copies the model into the controls and then redraws the picture from
' the grid. GetTabData_Jbk reads the controls back and then reorders the points with ChkSetZhyo.
' Leaving a grid cell re-reads the grid and redraws without that reordering, and the shared
' MD_TXT_SEL_FLG makes clicks in a text box alternate between selecting all and normal caret
' placement.
Option Compare Text
Option Strict Off
Option Explicit On

Public Class frmTabJbko
    ''' <summary>
    ''' Index 0 and 1 line up with Eltenia.jbk.gm(0) and gm(1). The array stays Nothing until
    ''' Set_Control_Jbk runs, so the set and get methods depend on that call coming first.
    ''' </summary>
    Dim Txt_gm02() As TextBox

    Public Sub Set_Control_Jbk()
        ReDim Txt_gm02(1)
        Txt_gm02(0) = Txt_gm0200 : Txt_gm02(1) = Txt_gm0201

        Set_Grid_Jbk(GridofJbk)                                                     '格子設定
    End Sub
    ''' <summary>上部工の構成点（X, Y）50行、行番号付き。</summary>
    Private Sub Set_Grid_Jbk(ByVal Grid As AEC_GRID)
        Grid.RowHeadersWidth = 45
        Set_Grid_Cols(Grid, {"X(m)", "Y(m)"}, {67}, {"#0.000"}, 50, 21)
        Grid.AEC_LineNoFlag = True
    End Sub
    Public Sub Set_Grid_Jbk_Data(ByVal Grid As AEC_GRID)

        Dim I As Integer

        ' Fills the first np rows with 1-based row labels and three-decimal coordinates; for
        ' example, np = 3 labels rows "1" to "3".
        For I = 0 To Eltenia.jbk.np - 1
            Grid.Rows(I).HeaderCell.Value = CStr(I + 1)
            Grid.Rows(I).Cells(0).Value = Format(Eltenia.jbk.xx(I), "##0.000")     'データセット拡張
            Grid.Rows(I).Cells(1).Value = Format(Eltenia.jbk.Yy(I), "##0.000")     'データセット拡張
        Next

        ' Blanks every row past np so that points from a longer earlier outline do not linger.
        ' Get_Grid_Jbk_Data stops at the first blank X cell, so these blanks also mark the end of
        ' the data.
        For I = Eltenia.jbk.np To Grid.Rows.Count - 1
            Grid.Rows(I).HeaderCell.Value = ""
            Grid.Rows(I).Cells(0).Value = ""     'データセット拡張
            Grid.Rows(I).Cells(1).Value = ""     'データセット拡張
        Next
        Grid.AEC_RowCount = Eltenia.jbk.np
    End Sub

    '**********************************************
    '   載荷・上下部工データセット
    '**********************************************
    Public Sub SetTabData_Jbk()
        Dim I As Integer
        '**** 単位体積重量 ****
        For I = 0 To 1
            Txt_gm02(I).Text = Format(Eltenia.jbk.gm(I), "##0.000")
        Next I
        ' The grid is filled before drawing because Draw_JBK takes its points from the grid.
        Set_Grid_Jbk_Data(GridofJbk)                                   '上部工形状セット
        Dsp_GmnPic.Draw_JBK(frmMain.Pic_bm(3), frmMain.Pic_gm(3), GridofJbk) '上部工図セット

    End Sub

    '*******************************
    '   載荷・上下部工データの取込み
    '*******************************
    Public Sub GetTabData_Jbk()
        Dim I As Integer

        For I = 0 To 1
            ' Val turns empty or unreadable text into 0 and reads a leading number, so "2.5t"
            ' gives 2.5.
            Eltenia.jbk.gm(I) = Val(Txt_gm02(I).Text)
        Next I
        Get_Grid_Jbk_Data(GridofJbk)
        ' Reordering runs only here, after the grid read has updated np and the coordinates.
        ChkSetZhyo(Eltenia.jbk)
    End Sub
    Private Sub Get_Grid_Jbk_Data(ByVal Grid As AEC_GRID)
        Dim I As Integer, J As Integer = 0

        ' Commits the cell still being typed in; without this the last edit would not be read.
        Grid.EndEdit()                                                       'セル編集状態を終了
        ' Counts consecutive rows from the top with a non-blank X. The first blank X ends the
        ' outline, so points below a gap are dropped, and a row with X but a blank Y gets Y = 0.
        For I = 0 To Grid.Rows.Count - 1
            If Grid.Rows(I).Cells(0).Value <> "" Then
                J = J + 1
            Else
                Exit For
            End If
        Next I
        If Eltenia.jbk.np <> J Then Eltenia.jbk.np = J
        For I = 0 To Eltenia.jbk.np - 1
            Eltenia.jbk.xx(I) = Val(Grid.Rows(I).Cells(0).Value)           'データ取込
            Eltenia.jbk.Yy(I) = Val(Grid.Rows(I).Cells(1).Value)           'データ取込
        Next I
    End Sub

    ''' <summary>
    ''' Rotates the list so the first (0,0) point leads, then tests direction at the lowest point.
    ''' If the test fails, it warns the user and reverses the order behind the first point. xwk/ywk
    ''' hold copies because W_jbk's arrays are overwritten in place.
    ''' </summary>
    Private Sub ChkSetZhyo(ByRef W_jbk As jyobukou)
        Dim i As Integer
        Dim kai1 As Integer
        Dim maxinp As Integer
        Dim icl As Integer, icc As Integer, xwk() As Double, ywk() As Double
        Dim xsai As Double, ysai As Double
        Dim xzyou As Double, yzyou As Double
        Dim xzuo As Double, yzuo As Double
        Dim dedk As Double, dedk1 As Double
        Dim MaxSwk As Integer
        Dim nm As Integer

        maxinp = W_jbk.np
        ReDim xwk(maxinp), ywk(maxinp)

        For i = 0 To maxinp - 1
            xwk(i) = W_jbk.xx(i)
            ywk(i) = W_jbk.Yy(i)
        Next i
        '****************************************************************
        '   （座標が０，０のデータがあった場合）左回りデータの行頭？？？
        '****************************************************************
        If maxinp <> 0 Then
            ' With no (0,0) point, icc ends at maxinp, the first copy loop does nothing and the
            ' order is unchanged. With A, B, (0,0), D, icc = 2 and the result is (0,0), D, A, B.
            For icc = 0 To maxinp - 1
                If xwk(icc) = 0.0 And ywk(icc) = 0.0 Then Exit For
            Next icc
            icl = 0
            For i = icc To maxinp - 1
                W_jbk.xx(icl) = xwk(i)
                W_jbk.Yy(icl) = ywk(i)
                icl = icl + 1
            Next i
            For i = 0 To icc - 1
                W_jbk.xx(icl) = xwk(i)
                W_jbk.Yy(icl) = ywk(i)
                icl = icl + 1
            Next i
            For i = 0 To maxinp - 1
                xwk(i) = W_jbk.xx(i)
                ywk(i) = W_jbk.Yy(i)
            Next i
            ' Strict < keeps the first of equal lowest points. ysai is only a running minimum here
            ' and is reused below for the previous point's Y.
            ysai = 999999
            For icc = 0 To maxinp - 1
                If ywk(icc) < ysai Then
                    ysai = ywk(icc)
                    MaxSwk = icc
                End If
            Next icc
            xzuo = xwk(MaxSwk)
            yzuo = ywk(MaxSwk)
            ' Neighbours wrap around: with 4 points and the lowest at index 0, next is index 1 and
            ' previous is index 3; with the lowest at index 3, next is index 0.
            If MaxSwk = maxinp - 1 Then
                xzyou = xwk(0)
                yzyou = ywk(0)
            Else
                xzyou = xwk(MaxSwk + 1)
                yzyou = ywk(MaxSwk + 1)
            End If
            If MaxSwk = 0 Then
                xsai = xwk(W_jbk.np - 1)
                ysai = ywk(W_jbk.np - 1)
            Else
                xsai = xwk(MaxSwk - 1)
                ysai = ywk(MaxSwk - 1)
            End If
            '時計廻りになっているかのチェック
            dedk = CalTool.funAtn2((yzyou - yzuo), (xzyou - xzuo))
            dedk1 = CalTool.funAtn2((ysai - yzuo), (xsai - xzuo))

            If dedk < dedk1 Then
                For i = 0 To maxinp - 1
                    W_jbk.xx(i) = xwk(i)
                    W_jbk.Yy(i) = ywk(i)
                Next i
            Else
                MsgBox("入力順が左回りになっています" & vbCrLf & "右回りに変換します", vbExclamation)
                kai1 = 1
                W_jbk.xx(0) = xwk(0)
                W_jbk.Yy(0) = ywk(0)
                ' Reverses all but the first point, so p0, p1, p2, p3 becomes p0, p3, p2, p1 and
                ' the lead point set above stays first.
                For nm = maxinp - 1 To 1 Step -1
                    W_jbk.xx(kai1) = xwk(nm)
                    W_jbk.Yy(kai1) = ywk(nm)
                    kai1 = kai1 + 1
                Next nm
            End If
        End If
    End Sub

    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0200.Enter, Txt_gm0201.Enter
        Dim TXTNO1, Index2 As Integer
        Dim use_Text_Box1 As TextBox
        use_Text_Box1 = CType(sender, TextBox)
        ' For Txt_gm0200, characters 7-8 give "02" → 2 and characters 9-10 give "00" → 0;
        ' Txt_gm0201 gives 2 and 1.
        TXTNO1 = Val(Mid(use_Text_Box1.Name, 7, 2))                    'コントロール名の２桁目（配列番号）
        Index2 = Val(Mid(use_Text_Box1.Name, 9, 2))                    'コントロール名の3桁目（計算基準の選択）

        ' Clearing the flag makes the first mouse click after entering select all text.
        MD_TXT_SEL_FLG = False
        frmMain.tab_control_chk()
        frmMain.tssl1.Text = Disp_Msg(sender, TXTNO1, Index2)
    End Sub
    Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0200.Leave, Txt_gm0201.Leave
        Dim TXTNO1, Index2 As Integer
        Dim use_Text_Box1 As TextBox
        use_Text_Box1 = CType(sender, TextBox)
        TXTNO1 = Val(Mid(use_Text_Box1.Name, 7, 2))                    'コントロール名の２桁目（配列番号）
        Index2 = Val(Mid(use_Text_Box1.Name, 9, 2))                    'コントロール名の3桁目（計算基準の選択）

        ' Both handled boxes parse to 2, so leaving either one reformats it to three decimals;
        ' unreadable text becomes "0.000".
        If TXTNO1 = 2 Then
            use_Text_Box1.Text = Format(Val(use_Text_Box1.Text), "##0.000")
        End If
    End Sub

    Private Sub Txt_gm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0201.MouseDown, Txt_gm0200.MouseDown
        Dim use_Text_Box1 As TextBox

        use_Text_Box1 = CType(sender, TextBox)

        ' The flag toggles, so clicks alternate between selecting all and normal caret placement.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then use_Text_Box1.SelectAll()
    End Sub

    Private Sub Gpb_gm0000_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gpb_gm0200.Enter, Gpb_gm0201.Enter
        Dim Gpb_NO1, Index2 As Integer
        Dim use_Gpb As GroupBox
        use_Gpb = CType(sender, GroupBox)
        ' Gpb_gm0200 gives 2 and 0; Gpb_gm0201 gives 2 and 1.
        Gpb_NO1 = Val(Mid(use_Gpb.Name, 7, 2))                          'コントロール名の２桁目（配列番号）
        Index2 = Val(Mid(use_Gpb.Name, 9, 2))                           'コントロール名の3桁目（計算基準の選択）

        frmMain.tssl1.Text = Disp_Msg(sender, Gpb_NO1, Index2)
    End Sub
    Private Sub Bt_Help000_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_Help020.Click
        Dim use_Bt As Button
        Dim IX1, IY1 As Integer
        use_Bt = CType(sender, Button)
        ' Bt_Help020 gives "02" → 2 and "0" → 0, so HlpEXE is started with HlpNm(2, 0) as its
        ' argument.
        IX1 = Val(Mid(use_Bt.Name, 8, 2))                    'コントロール名の２桁目（配列番号）
        IY1 = Val(Mid(use_Bt.Name, 10, 1))                   'コントロール名の3桁目（計算基準の選択）

        System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(IX1, IY1))

    End Sub
    Private Sub GridofJbk_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofJbk.CellLeave
        ' Re-reads the grid after every cell leave so the drawing follows edits; ChkSetZhyo's
        ' reordering is not applied here.
        Get_Grid_Jbk_Data(GridofJbk)
        Dsp_GmnPic.Draw_JBK(frmMain.Pic_bm(3), frmMain.Pic_gm(3), GridofJbk)
    End Sub
End Class
