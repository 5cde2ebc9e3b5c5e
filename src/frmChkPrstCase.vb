Option Compare Text

''' <summary>
''' Dialog comparing the base input (PrEltenia(0)) with one stored case (PrEltenia(1)). Case values that
''' differ from the base are shown in red.
''' </summary>
Public Class frmChkPrstCase
    ''' <summary>
    ''' Holds cwl1.PNG to cwl5.PNG, indexed by Eltenia.cwl.tp - 1.
    ''' </summary>
    Dim Bmp_cwl() As Bitmap                                     'ビットマップオブジェクト

    Dim Pic_Cwl_bm As Graphics                                  'グラブィックスオブジェクト
    ''' <summary>
    ''' These are parallel arrays: Pic_bm(i) draws into the Image of Pic_gm(i). Index 0 is the
    ''' coordinate picture and index 1 the curtain-wall picture.
    ''' </summary>
    Public Pic_gm() As PictureBox                               'ピクチャーボックス
    Public Pic_bm() As Graphics                                 'グラブィックスオブジェクト

    Private Sub frmChkPrstCase_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Order matters here. PrEltenia must be filled before the grids read it.
        ' Set_Control_PrstCaseJkn must create the grid columns, the combo items and Pic_bm(0)
        ' before SetTabPrstCase sets the combo index, because that raises SelectedIndexChanged,
        ' which fills and draws with them.
        Set_Read_Prst_Data()                '事例Wst_Dataセット処理
        If System.IO.File.Exists(ELTENIA_PATH & "\ELTENIA_WIN_BASEPRST.CAL") = False Then
            Me.Close()
            Exit Sub
        End If
        Set_Control_PrstCaseJkn()           '入力条件等のコントロールの位置・色・タッチセンサー設定
        SetTabPrstCase()                    '入力条件等のパラメタリスト・パラメタセット

        'フォームのサイズ設定
        If Eltenia.Prst.khn.BziAutoFlg = 0 Then
            ' With BziAutoFlg 0 only the parameter group is shown, so the form is cut to 260 px
            ' tall.
            Grp_ChkPrst_Auto.Visible = False
            Me.Size = New Size(1000, 260)
        Else
            Grp_ChkPrst_Auto.Visible = True
            Me.Size = New Size(1000, 750)
        End If

        ' This is the same condition used in Set_Grid_AutoInpList and Set_Grid_AutoInpList_Data.
        ' The curtain-wall columns and this picture appear only when both flags are 0, so the
        ' three checks must change together.
        If Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0 Then
            Grp_ChkPrst_Auto_Ctn.Visible = True
        Else
            Grp_ChkPrst_Auto_Ctn.Visible = False
        End If

        ' The button is placed after Me.Size is chosen, so it sits 130 px from the right and 80 px
        ' from the bottom for either height.
        Btn_OK.Location = New Point(Me.Width - 130, Me.Height - 80)

    End Sub

    Private Sub Set_Read_Prst_Data()
        Dim Pfnm As String
        '現在の入力データを退避
        SaveFileAs("ELTENIA_WIN_NOW.INP", 1)

        '標準型のＷｓｔオブジェクト（PrEltenia[0]）に入力値をセット
        Pfnm = ELTENIA_PATH & "\ELTENIA_WIN_BASEPRST.CAL"
        If System.IO.File.Exists(Pfnm) = False Then
            MsgBox("「ELTENIA_WIN_BASEPRST.CAL」がないため読み込みできません")
            ' On this path Eltenia still holds the current input, PrEltenia keeps its previous contents,
            ' and FState.Dirty is not set.
            Exit Sub
        End If
        FILE_IO.OpenFile_ws4(Pfnm)
        ' This copy is taken before Set_Prst_Jkn runs, so index 0 holds the base exactly as read
        ' from ELTENIA_WIN_BASEPRST.CAL. Index 1 is taken after the call, so moving this line below
        ' the call changes what the Base row shows.
        PrEltenia(0).Copy(Eltenia)          '標準型の入力データをPrEltenia(0)に退避
        Call frmTabPara.Set_Prst_Jkn(Eltenia.Prst.ReadCsID - 1)           '標準型のデータをwith_Moveとwith_Ketaにコピー

        '事例型のＷｓｔオブジェクト（PrEltenia[1]）に入力値をセット（Base is not Prst) 
        PrEltenia(1).Copy(Eltenia)          '事例型の入力データをPrEltenia(1)にコピー

        '現在の入力データをセット
        Pfnm = ELTENIA_PATH & "\ELTENIA_WIN_NOW.INP"
        ' Eltenia is reloaded from the file saved at the start of this method.
        OpenFile_ws4(Pfnm)
        FState.Dirty = -1                                           'ファイルの変更ステートMODIFIEDを設定
    End Sub

    Private Sub Set_Control_PrstCaseJkn()
        '上部工断面

        '上部工、切梁のビットマップImageを作成
        ReDim Pic_gm(1)                                 ' 1から2に変更
        ReDim Pic_bm(1)                                 ' 1から2に変更

        Pic_gm(0) = Pic_ChkPrst_Jbk
        Pic_gm(1) = Pic_ChkPrst_KtnType

        For i = 0 To Pic_gm.Length - 1
            ' Each picture box gets a bitmap of its client size. Pic_bm draws into that bitmap,
            ' and Invalidate makes the drawing show.
            Pic_gm(i).Image = New Bitmap(Pic_gm(i).ClientRectangle.Width, Pic_gm(i).ClientRectangle.Height)
            Pic_bm(i) = Graphics.FromImage(Pic_gm(i).Image)                                                        '各PictureBoxのグラフィックオブジェクト作成
        Next i

        'カーテン版の形状図
        ReDim Bmp_cwl(4)                                                                        'ビットマップイメージ作成
        ' All five files must exist in ELTENIA_PATH. The Bitmap constructor throws if one is missing,
        ' and that stops Load.
        Bmp_cwl(0) = New Bitmap(IO.Path.Combine(ELTENIA_PATH, "cwl1.PNG"))
        Bmp_cwl(1) = New Bitmap(IO.Path.Combine(ELTENIA_PATH, "cwl2.PNG"))
        Bmp_cwl(2) = New Bitmap(IO.Path.Combine(ELTENIA_PATH, "cwl3.PNG"))
        Bmp_cwl(3) = New Bitmap(IO.Path.Combine(ELTENIA_PATH, "cwl4.PNG"))
        Bmp_cwl(4) = New Bitmap(IO.Path.Combine(ELTENIA_PATH, "cwl5.PNG"))
        ' Eltenia.cwl.tp is 1-based and must be 1 to 5; for example, tp = 3 draws cwl3.PNG from
        ' Bmp_cwl(2). The image is drawn at its own pixel size, not scaled to the 245 x 169 box.
        ' It is drawn even when the curtain-wall group is hidden.
        Pic_bm(1).DrawImage(Bmp_cwl(Eltenia.cwl.tp - 1), 0, 0, Bmp_cwl(Eltenia.cwl.tp - 1).Width, Bmp_cwl(Eltenia.cwl.tp - 1).Height)              'ビットマップをピクチャーボックスにセット ９６dpi描画
        Pic_gm(1).Invalidate()


        '入力条件等の入力リストのセル幅等を設定
        '線形計算モードのときは手動入力が、幾何非線形のときは自動調整入力が不要
        Set_Grid_MnalInpList(GridofMnalList)

        'グリッドの初期化と列ヘッダーのセット
        Set_Grid_AutoInpList(GridofAutoList)

        '上部工座標の変更
        Set_Grid_Jbk(GridofChkPrstJbk)

        'コンボボックスの初期化
        Cmb_ChkPrst_Jbk.Items.Clear()
        Cmb_ChkPrst_Jbk.Items.Add("Base")
        ' Keep the item order as Base then Case, because the selected index is used directly as
        ' the PrEltenia index.
        Cmb_ChkPrst_Jbk.Items.Add("Case" & Eltenia.Prst.ReadCsID)

    End Sub

    Private Sub SetTabPrstCase()
        '手動入力データセット
        Set_Grid_MnalInpList_Data(GridofMnalList, PrEltenia)
        Set_Grid_AutoInpList_Data(GridofAutoList, PrEltenia)
        'コンボボックスのインデックスをbaseにする
        Cmb_ChkPrst_Jbk.SelectedIndex = 0

    End Sub

    '自動調整グリッドのデータセット
    'Eltenia_data型配列prWstを引数で受取る
    'prEltenia(0):元の値あるいは事例の初期値(読み込み値)prEltenia(1):事例の最終値(計算値) 
    Private Sub Set_Grid_AutoInpList_Data(ByVal grid As AEC_GRID, ByVal prEltenia() As Eltenia_data)
        ' i is the column cursor. Set_Cell_Data advances it by one per call, so the call order
        ' here must match the column order labelled in Set_Grid_AutoInpList.
        Dim i As Integer
        Dim row As Integer
        row = 0

        grid.ReadOnly = True
        grid.EndEdit()

        ' Row 0 shows prEltenia(0) and row 1 shows prEltenia(1). Both rows pass both values, but only row
        ' 1 marks differences.
        For fg = 0 To 1         'fg=0:初期値、fg=1:最終値
            i = 0

            If fg = 0 Then
                grid.Rows(row).HeaderCell.Value = "Base"
            Else
                grid.Rows(row).HeaderCell.Value = "Case" & Eltenia.Prst.ReadCsID
                ' Bold marks the case row.
                grid.Rows(row).HeaderCell.Style.Font = New System.Drawing.Font("MS ゴシック", 11.25!, System.Drawing.FontStyle.Bold) '行ヘッダの文字を太字にする
            End If

            ' sa, sc and sb follow in turn, with k_n columns each.
            For col = 0 To Eltenia.kjk.k_n - 1
                Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).kus.sa(col), prEltenia(1).kus.sa(col), 3)
            Next

            For col = 0 To Eltenia.kjk.k_n - 1
                Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).kus.sc(col), prEltenia(1).kus.sc(col), 3)
            Next

            For col = 0 To Eltenia.kjk.k_n - 1
                Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).kus.sb(col), prEltenia(1).kus.sb(col), 3)
            Next

            ' Columns per tp, counting kGx, are tp 1 → 5, 2 → 6, 3 → 3, 4 → 7 and any other → 8.
            ' These match the counts added to 3 * k_n in Set_Grid_AutoInpList.
            If Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0 Then
                'カーテン版の数値（２段目〜)
                If Eltenia.cwl.tp = 1 Then
                    ' For tp 1 the fourth header, n, shows sp(5); sp(3) and sp(4) are not shown.
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(0), prEltenia(1).cwl.sp(0), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(1), prEltenia(1).cwl.sp(1), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(2), prEltenia(1).cwl.sp(2), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(5), prEltenia(1).cwl.sp(5), 3)
                ElseIf Eltenia.cwl.tp = 2 Then
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(0), prEltenia(1).cwl.sp(0), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(1), prEltenia(1).cwl.sp(1), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(2), prEltenia(1).cwl.sp(2), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(3), prEltenia(1).cwl.sp(3), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(4), prEltenia(1).cwl.sp(4), 3)
                ElseIf Eltenia.cwl.tp = 3 Then
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(0), prEltenia(1).cwl.sp(0), 3)
                    ' For tp 3 the two headers, a and c, map to sp(0) and sp(2).
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(2), prEltenia(1).cwl.sp(2), 3)
                ElseIf Eltenia.cwl.tp = 4 Then
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(0), prEltenia(1).cwl.sp(0), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(1), prEltenia(1).cwl.sp(1), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(2), prEltenia(1).cwl.sp(2), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(3), prEltenia(1).cwl.sp(3), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(4), prEltenia(1).cwl.sp(4), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(5), prEltenia(1).cwl.sp(5), 3)
                Else
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(0), prEltenia(1).cwl.sp(0), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(1), prEltenia(1).cwl.sp(1), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(2), prEltenia(1).cwl.sp(2), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(3), prEltenia(1).cwl.sp(3), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(4), prEltenia(1).cwl.sp(4), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(5), prEltenia(1).cwl.sp(5), 3)
                    Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.sp(6), prEltenia(1).cwl.sp(6), 3)
                End If

                Call Set_Cell_Data(fg, grid, row, i, prEltenia(0).cwl.kGx, prEltenia(1).cwl.kGx, 3)
            End If

            'グリッドの行をインクリメント
            row = row + 1
        Next
    End Sub

    '手動入力グリッドのデータセット
    'Eltenia_data型配列prWstを引数で受取る
    'prEltenia(0):元の値あるいは事例の初期値(読み込み値)prEltenia(1):事例の最終値(計算値) 
    Private Sub Set_Grid_MnalInpList_Data(ByVal grid As AEC_GRID, ByVal prEltenia() As Eltenia_data)
        Dim j As Integer
        Dim row As Integer
        row = 0

        '一方もん（上部工側）の材料記号
        Dim itm1(2) As String
        ' Codes are 1-based. For the first column when bsw is not 0, 1 → SKY400 and 2 → SKY490.
        itm1(0) = "SKY400"
        itm1(1) = "SKY490"

        '他方もん（切梁側）の材料記号
        Dim itm2(4) As String
        ' The other material columns, and the first one when bsw is 0, use codes 1 to 4 from this
        ' list.
        itm2(0) = "SKK400"
        itm2(1) = "SKK490"
        itm2(2) = "SM490Y相当"
        itm2(3) = "SM570相当"

        grid.ReadOnly = True
        grid.EndEdit()

        For fg = 0 To 1 'fg=0:初期値、fg=1:最終値
            j = 0

            If fg = 0 Then
                grid.Rows(row).HeaderCell.Value = "Base"
            Else
                grid.Rows(row).HeaderCell.Value = "Case" & Eltenia.Prst.ReadCsID
                grid.Rows(row).HeaderCell.Style.Font = New System.Drawing.Font("MS ゴシック", 11.25!, System.Drawing.FontStyle.Bold) '行ヘッダの文字を太字にする
            End If

            For col = 0 To Eltenia.kjk.k_n - 1
                ' ketaFlg 1 shows diameter and thickness with one decimal; for example, 812.84
                ' shows as 812.8.
                Call Set_Cell_Data(fg, grid, row, j, prEltenia(0).kus.sg(col), prEltenia(1).kus.sg(col), 1)
            Next

            For col = 0 To Eltenia.kjk.k_n - 1
                Call Set_Cell_Data(fg, grid, row, j, prEltenia(0).kus.ta(col), prEltenia(1).kus.ta(col), 1)
            Next

            '材料記号はすべて数値なので別に設定する
            For col = 0 To Eltenia.kjk.k_n - 1
                ' Materials are compared as codes, not through Set_Cell_Data, because the cell
                ' shows text taken from the lists above.
                If fg = 1 Then
                    If prEltenia(fg - 1).kus.tp(col) <> prEltenia(fg).kus.tp(col) Then
                        grid.Rows(row).Cells(j).Style.ForeColor = Color.Red
                    End If
                End If

                If col = 0 Then
                    ' The first column checks bsw of the set being shown (prEltenia(fg)), not Eltenia.
                    If prEltenia(fg).kjk.bsw = 0 Then
                        grid.Rows(row).Cells(j).Value = itm2(prEltenia(fg).kus.tp(col) - 1)
                    Else
                        grid.Rows(row).Cells(j).Value = itm1(prEltenia(fg).kus.tp(col) - 1)
                    End If
                Else
                    grid.Rows(row).Cells(j).Value = itm2(prEltenia(fg).kus.tp(col) - 1)
                End If

                j = j + 1
            Next

            'グリッドの行をインクリメント
            row = row + 1
        Next
    End Sub

    ''' <summary>
    ''' Writes one cell and advances col. Flg 0 writes Val1; any other Flg writes Val2. ketaFlg
    ''' selects 0 to 3 decimals and must stay within 0 to 3.
    ''' </summary>
    Private Sub Set_Cell_Data(ByVal Flg As Integer, ByVal grid As AEC_GRID, ByRef row As Integer, ByRef col As Integer, ByVal Val1 As Double, ByVal Val2 As Double, ketaFlg As Integer)
        Dim kFmt(3) As String   '小数点位置設定用
        kFmt(0) = "#0"          '小数点0位
        kFmt(1) = "#0.0"        '小数点1位
        kFmt(2) = "#0.00"       '小数点2位
        kFmt(3) = "#0.000"      '小数点3位

        If Flg = 0 Then
            ' The value is rounded for display; for example, 1.23456 with ketaFlg 3 shows as
            ' 1.235.
            grid.Rows(row).Cells(col).Value = Format(Val1, kFmt(ketaFlg))
            col = col + 1
        Else
            '初期値と最終値が異なるならば文字色変更
            If Val1 <> Val2 Then
                ' The comparison uses the raw Double, so 1.2344 against 1.2341 turns red although
                ' both display as 1.234. No path sets the color back to black; each grid here is
                ' filled once per Load.
                grid.Rows(row).Cells(col).Style.ForeColor = Color.Red
            End If
            grid.Rows(row).Cells(col).Value = Format(Val2, kFmt(ketaFlg))
            col = col + 1
        End If
    End Sub


    Private Sub Set_Grid_MnalInpList(ByVal grid As AEC_GRID)
        Dim row As Integer      ' ROW DATA
        Dim col As Integer      ' COL DATA
        Dim Mx As Integer
        Dim i As Integer
        Dim pw1 As Integer
        Dim ph1 As Integer

        ' Grid 項目初期化
        row = 0
        ' COL DATA
        col = 0
        ' Mx
        Mx = 0
        ' i
        i = 0
        ' pw1
        pw1 = 0
        ' ph1
        ph1 = 0
        ' Set Grid Border Style
        grid.BorderStyle = BorderStyle.None
        grid.AEC_LineMenuFlag = True                           ' Flag of Line Menu popup
        ' Diameter, thickness and material per pile row give 3 * k_n; for example, k_n = 3 gives
        ' 9.
        row = 3 * Eltenia.kjk.k_n
        Call grid.Set_GridofRowCount_TxtAll(row)

        grid.Columns(col).HeaderText = "入力条件"                                           'Column Header Text of the column[0]
        'グリッドのカラム幅とヘッダーテキスト設定
        For i = 0 To Eltenia.kjk.k_n - 1            '杭径
            grid.Columns(col).HeaderText = "杭径" & vbCr & i + 1 & "列目" & vbCr & "(mm)" 'Column Header Text of the column[1〜]
            grid.Set_KetaMoji(col, "#0.0", True)                                            '小数点位置設定
            col = col + 1
        Next i
        For i = 0 To Eltenia.kjk.k_n - 1            '肉厚
            grid.Columns(col).HeaderText = "肉厚" & vbCr & i + 1 & "列目" & vbCr & "(mm)" 'Column Header Text of the column[4〜]
            grid.Set_KetaMoji(col, "#0.000", True)                                            '小数点位置設定
            col = col + 1
        Next i
        For i = 0 To Eltenia.kjk.k_n - 1            '材質
            grid.Columns(col).HeaderText = "材質" & vbCr & i + 1 & "列目"                                  'Column Header Text of the column[7〜]
            col = col + 1
        Next i

        grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter       'Alignment of the character
        grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing      'Cannot be changed the Height of ColumnHeader
        grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grid.EnableHeadersVisualStyles = False
        grid.ColumnHeadersDefaultCellStyle.BackColor = Color.PaleGreen
        grid.RowHeadersDefaultCellStyle.BackColor = Color.LightYellow

        'ROW TITLE WIDTH
        grid.ColumnHeadersHeight = 60           'Height of Columnheaders
        '
        '座標表示
        '幅
        For i = 0 To grid.ColumnCount - 1
            grid.Columns(i).Width = 90                          'grid.ColumnCountは、列数を設定grid.Columnsは、列幅を設定
            pw1 = pw1 + grid.Columns(i).Width                       'grid.Columns.Widthは、列幅
        Next
        ' Two rows: Base and the case.
        grid.RowCount = 2                                       ' Row数
        ' RowのHeight計算
        For i = 0 To grid.RowCount - 1
            grid.Rows(i).Height = 21
            ph1 = ph1 + grid.Rows(i).Height
        Next
        grid.RowHeadersWidth = 120                               ' Height of RowHanders
        grid.BorderStyle = BorderStyle.None                     'None of the Border 
        ' The width fits all columns; for example, 9 columns give 120 + 9 × 90 = 930 px.
        grid.Width = grid.RowHeadersWidth + pw1                 ' Grid Width
        grid.Height = grid.ColumnHeadersHeight + ph1            ' Grid Height
        grid.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular)
        ' Display Line No
        grid.AEC_LineNoFlag = False                 ' Line NO Flg
        grid.AEC_EnterFlg = True
        Try
            ' The Try ignores the exception when the grid has no cell at (0, 0).
            grid.CurrentCell = grid(0, 0)           ' 0行目 0列目が編集セルになる 
            grid.CurrentCell.Selected = False
            grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub


    Private Sub Set_Grid_AutoInpList(ByVal grid As AEC_GRID)
        Dim row As Integer      ' ROW DATA
        Dim col As Integer      ' COL DATA
        Dim Mx As Integer
        Dim i As Integer
        Dim pw1 As Integer
        Dim ph1 As Integer

        ' Grid 項目初期化
        row = 0
        ' COL DATA
        col = 0
        ' Mx
        Mx = 0
        ' i
        i = 0
        ' pw1
        pw1 = 0
        ' ph1
        ph1 = 0
        ' Set Grid Border Style
        grid.BorderStyle = BorderStyle.None
        grid.AEC_LineMenuFlag = True                           ' Flag of Line Menu popup

        If Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0 Then
            If Eltenia.cwl.tp = 1 Then
                ' Each count is 3 * k_n plus the curtain-wall columns and kGx. For example, k_n =
                ' 2 with tp = 1 gives 6 + 5 = 11.
                row = 3 * Eltenia.kjk.k_n + 5
            ElseIf Eltenia.cwl.tp = 2 Then
                row = 3 * Eltenia.kjk.k_n + 6
            ElseIf Eltenia.cwl.tp = 3 Then
                row = 3 * Eltenia.kjk.k_n + 3
            ElseIf Eltenia.cwl.tp = 4 Then
                row = 3 * Eltenia.kjk.k_n + 7
            Else
                row = 3 * Eltenia.kjk.k_n + 8
            End If
        Else
            row = 3 * Eltenia.kjk.k_n
        End If
        Call grid.Set_GridofRowCount_TxtAll(row)

        'Column Header Text->上部工 杭間距離
        If (Eltenia.kjk.k_n = 1) Then
            grid.Columns(col).HeaderText = "上部工左端" & vbCr & "～" & vbCr & "杭軸1" & vbCr & "(m)"
            grid.Set_KetaMoji(col, "#0.000", True)                                                 '小数点位置設定
            col = col + 1
        ElseIf (Eltenia.kjk.k_n = 2) Then
            grid.Columns(col).HeaderText = "上部工左端" & vbCr & "～" & vbCr & "杭軸1" & vbCr & "(m)"
            grid.Set_KetaMoji(col, "#0.000", True)                                                 '小数点位置設定
            col = col + 1
            grid.Columns(col).HeaderText = "杭軸1" & vbCr & "～" & vbCr & "杭軸2" & vbCr & "(m)"
            grid.Set_KetaMoji(col, "#0.000", True)                                                 '小数点位置設定
            col = col + 1
        Else
            grid.Columns(col).HeaderText = "上部工左端" & vbCr & "～" & vbCr & "杭軸1" & vbCr & "(m)"
            grid.Set_KetaMoji(col, "#0.000", True)                                                 '小数点位置設定
            col = col + 1
            grid.Columns(col).HeaderText = "杭軸1" & vbCr & "～" & vbCr & "杭軸2" & vbCr & "(m)"
            grid.Set_KetaMoji(col, "#0.000", True)                                                 '小数点位置設定
            col = col + 1
            grid.Columns(col).HeaderText = "杭軸2" & vbCr & "～" & vbCr & "杭軸3" & vbCr & "(m)"
            grid.Set_KetaMoji(col, "#0.000", True)                                                 '小数点位置設定
            col = col + 1
        End If

        For i = 0 To Eltenia.kjk.k_n - 1    '埋込み長
            grid.Columns(col).HeaderText = ("埋め込み長" & vbCr & "(実寸長)" & vbCr & i + 1 & "列目" & vbCr & "(m)")
            grid.Set_KetaMoji(col, "#0.000", True)                                                 '小数点位置設定
            col = col + 1
        Next i
        For i = 0 To Eltenia.kjk.k_n - 1    '杭長　ラジオボタンの可視が0のときは入力可
            grid.Columns(col).HeaderText = ("杭長" & vbCr & i + 1 & "列目" & vbCr & "(m)")
            grid.Set_KetaMoji(col, "#0.000", True)                                                 '小数点位置設定
            col = col + 1
        Next i

        '新桟橋関連
        If Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0 Then
            If Eltenia.cwl.tp = 1 Then              'x以外,bs:1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "a:高さ1" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "b:高さ2" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "c:幅" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "n:比率")              '上記のTEXTボックスセット関数合わせる
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1

            ElseIf Eltenia.cwl.tp = 2 Then
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "a:高さ1" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "b:高さ2" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "c:幅" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "d:幅 2" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "e:幅 3" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1

            ElseIf Eltenia.cwl.tp = 3 Then
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "a:高さ1" & vbCr & "(mm)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "c:幅" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1

            ElseIf Eltenia.cwl.tp = 4 Then
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "a:高さ1" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "b:高さ2" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "c:幅 1" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "d:幅 2" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "e:ハンチ1" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "f:ハンチ2" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1

            Else
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "a:高さ1" & vbCr & "(mm)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "b:高さ2" & vbCr & "(mm)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "c:高さ3" & vbCr & "(mm)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "d:幅 1" & vbCr & "(m)")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "e:幅 2")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "f:幅 3")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1
                grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "g:ハンチ")
                grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
                col = col + 1

            End If
            grid.Columns(col).HeaderText = ("カーテン版" & vbCr & "前面から" & vbCr & "杭中心(mm)")
            grid.Set_KetaMoji(col, "#0.000", True)                     '小数点位置設定
            col = col + 1
        End If

        grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter       'Alignment of the character
        grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing      'Cannot be changed the Height of ColumnHeader
        grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grid.EnableHeadersVisualStyles = False
        grid.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        grid.RowHeadersDefaultCellStyle.BackColor = Color.LightYellow

        'ROW TITLE WIDTH
        grid.ColumnHeadersHeight = 70           'Height of Columnheaders
        '
        '座標表示
        '幅
        For i = 0 To grid.ColumnCount - 1
            grid.Columns(i).Width = 90                          'grid.ColumnCountは、列数を設定grid.Columnsは、列幅を設定
            pw1 = pw1 + grid.Columns(i).Width                       'grid.Columns.Widthは、列幅
        Next
        grid.RowCount = 2                                       ' Row数
        ' RowのHeight計算
        For i = 0 To grid.RowCount - 1
            grid.Rows(i).Height = 21
            ph1 = ph1 + grid.Rows(i).Height
        Next
        grid.RowHeadersWidth = 120                               ' Height of RowHanders
        grid.BorderStyle = BorderStyle.None                     'None of the Border 
        ' The width is fixed at nine 90 px columns (120 + 810 = 930) however many columns exist.
        ' For example, k_n = 3 with tp = 5 gives 17 columns, and the rest are reached by
        ' scrolling.
        grid.Width = grid.RowHeadersWidth + 810                 ' Grid Width
        ' The extra 17 px is added below the two 21 px rows and the 70 px header.
        grid.Height = grid.ColumnHeadersHeight + ph1 + 17       ' Grid Height
        grid.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular)
        ' Display Line No
        grid.AEC_LineNoFlag = False                 ' Line NO Flg
        grid.AEC_EnterFlg = True
        Try
            grid.CurrentCell = grid(0, 0)           ' 0行目 0列目が編集セルになる 
            grid.CurrentCell.Selected = False
            grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub


    '**********************************************************************/
    ' FUNCTION NAME: Set_Grid_Jbk
    ' UEKIBUT COORDINATE GRID
    ' 
    ' Parameters:
    '
    ' Returns:  void
    '**********************************************************************/
    Private Sub Set_Grid_Jbk(ByVal Grid As AEC_GRID)
        Dim row As Integer      ' ROW DATA
        Dim col As Integer      ' COL DATA
        Dim pw As Single        ' CORDINATE GRID WIDTH
        Dim ph As Single        ' CORDINATE GRID HEIGHT
        Dim i As Integer        ' COUNT

        ' Grid 項目初期化
        row = 0
        ' COL DATA
        col = 0
        ' CORDINATE GRID WIDTH=
        pw = 0
        ' CORDINATE GRID HEIGHT
        ph = 0
        Grid.AEC_LineMenuFlag = True                       ' Flag of Line Menu popup
        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.AllowUserToAddRows = False                     ' Cannot add new rows on the last row
        Grid.AllowUserToDeleteRows = False                  ' Cannot delete the row
        Grid.AllowUserToResizeRows = False                  'Cannot be changed the Height of ROW
        Grid.AllowUserToResizeColumns = False               'Cannot be changed the Width of COLUMN
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing      'Cannot be changed the Height of ColumnHeader
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter              'Cannot be changed the Height of ColumnHeader
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter            'Cannot be changed the Height of ColumnHeader
        Grid.DefaultCellStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular)
        Grid.RowHeadersWidth = 45                          ' Width of the Row Header
        ' 編集を禁止
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            Grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        Grid.StandardTab = True
        Grid.ColumnHeadersHeight = 25                       'Height of Columnheaders
        Grid.Columns(0).Width = 77                         ' Width of the Column
        Grid.Columns(1).Width = 77                         ' Width of the Column
        '
        '座標表示
        Grid.RowCount = 50
        Grid.BorderStyle = BorderStyle.None                 'None of the Border 
        'ＧＲＩＤの幅を求めます
        '行ヘッダーの幅を足します

        pw = pw + Grid.RowHeadersWidth
        '各列の幅を足します
        For i = 0 To Grid.Columns.Count - 1
            pw = pw + Grid.Columns(i).Width
        Next
        '
        'ＧＲＩＤの高さを求めます
        '列ヘッダーの高さを足します
        ph = ph + Grid.ColumnHeadersHeight
        '各行の高さを足します
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next
        ' 45 + 77 + 77 = 199, plus 17 gives 216 px.
        Grid.Width = pw + 17                                        ' Grid Width
        ' Row heights are not summed. The 25 px header plus 252 gives 277 px, which shows 12 rows
        ' of 21 px out of the 50.
        Grid.Height = ph + 252                                      ' Grid Height
        ' ﾍｯﾀﾞ文字設定
        Grid.Columns(0).HeaderText = "X(m)"
        Grid.Columns(1).HeaderText = "Y(m)"

        ' HELPﾒｯｾｰｼﾞ(RowEnter)
        Grid.AEC_HelpMsgFlag = False        ' HELPﾒｯｾｰｼﾞフラグ
        ' 項目属性の設定
        Grid.Set_KetaMoji(0, "#0.000", True)                                                 '小数点位置設定
        Grid.Set_KetaMoji(1, "#0.000", True)                                                 '小数点位置設定
        ' 行番号表示の設定
        Grid.AEC_LineNoFlag = True          ' 行番号表示フラグ
        Grid.AEC_EnterFlg = True
        '
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub

    '上部工座標のデータセット
    '入力条件 Eltenia_data型オブジェクトをを引数で受取る
    '数値は小数点以下３桁目で丸める
    Private Sub Set_Grid_Jbk_Data(ByVal SlctID As Integer, ByVal Grid As AEC_GRID, ByVal prEltenia() As Eltenia_data)
        ' Every combo change refills the same grid. Each cell's color is therefore set both ways
        ' and rows past np are blanked. Otherwise red marks and points from the other selection
        ' would remain.
        Dim row As Integer

        Grid.ReadOnly = True
        Grid.EndEdit()

        ' jbk.np must not exceed 50, the row count set in Set_Grid_Jbk.
        For row = 0 To prEltenia(SlctID).jbk.np - 1
            ' ヘッダーに行指標をセット
            Grid.Rows(row).HeaderCell.Value = CStr(row + 1)
            ' 行読み込み
            '数値は小数点２桁目で丸められている
            If SlctID = 1 And prEltenia(0).jbk.xx(row) <> prEltenia(1).jbk.xx(row) Then
                ' Only the case (SlctID 1) is marked. Point n of the case is compared with point n
                ' of the base on the raw Double.
                Grid.Rows(row).Cells(0).Style.ForeColor = Color.Red
            Else
                Grid.Rows(row).Cells(0).Style.ForeColor = Color.Black
            End If
            ' Three decimals; for example, 12.3456 shows as 12.346.
            Grid.Rows(row).Cells(0).Value = Format(prEltenia(SlctID).jbk.xx(row), "##0.000")
            If SlctID = 1 And prEltenia(0).jbk.yy(row) <> prEltenia(1).jbk.yy(row) Then
                Grid.Rows(row).Cells(1).Style.ForeColor = Color.Red
            Else
                Grid.Rows(row).Cells(1).Style.ForeColor = Color.Black
            End If

            Grid.Rows(row).Cells(1).Value = Format(prEltenia(SlctID).jbk.yy(row), "##0.000")
        Next row

        ' データの無い行を空白とする
        For row = prEltenia(SlctID).jbk.np To Grid.Rows.Count - 1
            Grid.Rows(row).HeaderCell.Value = ""
            Grid.Rows(row).Cells(0).Value = ""
            Grid.Rows(row).Cells(1).Value = ""
        Next row

        ' AEC_RowCount follows the number of points shown, not the 50 rows.
        Grid.AEC_RowCount = prEltenia(SlctID).jbk.np
    End Sub

    '**********************************************************************/
    ' SUB NAME: Btn_OK_Click
    '/**********************************************************************/
    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        Me.Close()
    End Sub

    Private Sub frmChkPrstCase_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Pic_bm IsNot Nothing Then
            For i = 0 To Pic_bm.Length - 1
                If Pic_bm(i) IsNot Nothing Then Pic_bm(i).Dispose()
                Pic_bm(i) = Nothing
                If Pic_gm IsNot Nothing AndAlso Pic_gm(i) IsNot Nothing Then
                    Dim img As Image = Pic_gm(i).Image
                    Pic_gm(i).Image = Nothing
                    If img IsNot Nothing Then img.Dispose()
                End If
            Next i
        End If
        If Bmp_cwl IsNot Nothing Then
            For i = 0 To Bmp_cwl.Length - 1
                If Bmp_cwl(i) IsNot Nothing Then Bmp_cwl(i).Dispose()
                Bmp_cwl(i) = Nothing
            Next i
        End If
    End Sub

    Private Sub Btn_ChkPrst_Jbk_Click(sender As Object, e As EventArgs) Handles Btn_ChkPrst_JbkR.Click, Btn_ChkPrst_JbkL.Click
        Dim Sbtn As Button
        Dim tmp1 As Integer

        'ラジオボタンのＣＨＥＣＫ番号から座標の番号を求める
        Sbtn = DirectCast(sender, System.Windows.Forms.Button)
        tmp1 = Val(Mid$(Sbtn.Name, 9))

        ' "<" selects Base and ">" selects the case. Choosing the index already selected raises no
        ' SelectedIndexChanged, so nothing is redrawn.
        If Sbtn.Name = "Btn_ChkPrst_JbkL" Then
            Cmb_ChkPrst_Jbk.SelectedIndex = 0
        Else
            Cmb_ChkPrst_Jbk.SelectedIndex = 1
        End If

    End Sub

    ''' <summary>
    ''' SelectedIndex is used as the PrEltenia index, so only 0 and 1 are valid.
    ''' </summary>
    Private Sub Cmb_ChkPrst_Jbk_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_ChkPrst_Jbk.SelectedIndexChanged
        Dim SlctID As Integer

        'コンボボックス選択文字列インデックスを呼び処理を分岐する
        SlctID = DirectCast(sender, ComboBox).SelectedIndex

        ' The grid is filled before Draw_JBK, which is passed the grid. Pic_bm(0) and Pic_gm(0)
        ' are the coordinate picture prepared in Set_Control_PrstCaseJkn.
        Call Set_Grid_Jbk_Data(SlctID, (Me.GridofChkPrstJbk), PrEltenia)                            '上部工座標のチェック
        Call frmTabPara.Set_Jbk_Zahyo_Scl()
        Call Dsp_GmnPic.Draw_JBK(Pic_bm(0), Pic_gm(0), Me.GridofChkPrstJbk)                      '上部工座標の描画

    End Sub


End Class
