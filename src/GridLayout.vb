''' <summary>
''' 入力画面のグリッドの列・行を作る共通部分（各画面の Set_Grid_xxx から呼ぶ）。
''' </summary>
Module GridLayout
    ''' <summary>
    ''' heads の数だけテキスト列を作り、見出し・幅・数値書式（"" は書式なし）を付けて rows 行（高さ rowH）にする。
    ''' widths と fmts は短ければ最後の値が残りの列にも効く。Enter で次のセルへ移る。
    ''' rowHeads を与えると行見出しにする。
    ''' </summary>
    Public Sub Set_Grid_Cols(ByVal Grid As AEC_GRID, ByVal heads() As String, ByVal widths() As Integer, ByVal fmts() As String,
                             ByVal rows As Integer, ByVal rowH As Integer, Optional ByVal rowHeads() As String = Nothing)
        ' The column count comes from heads alone, and widths and fmts must each hold at least one
        ' entry, because Math.Min(i, Length - 1) picks their last entry for any column past their
        ' end.
        Grid.Set_GridofRowCount_TxtAll(heads.Length)
        For i As Integer = 0 To heads.Length - 1
            Grid.Columns(i).HeaderText = heads(i)
            ' Example: widths {60, 80} with four heads gives widths of 60, 80, 80 and 80.
            Grid.Columns(i).Width = widths(Math.Min(i, widths.Length - 1))
            Dim fmt As String = fmts(Math.Min(i, fmts.Length - 1))
            If fmt <> "" Then Grid.Set_KetaMoji(i, fmt, True)
        Next
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Grid.RowCount = rows
        For i As Integer = 0 To rows - 1
            Grid.Rows(i).Height = rowH
            ' When rowHeads is given it must hold at least rows entries, one header for each row.
            If rowHeads IsNot Nothing Then Grid.Rows(i).HeaderCell.Value = rowHeads(i)
        Next
        Grid.AEC_EnterFlg = True
    End Sub
End Module
