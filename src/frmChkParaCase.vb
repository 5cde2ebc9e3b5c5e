''' <summary>
''' Dialog listing the calculation cases in Include.Eltenia.Prst, with one tab per selected pile
''' diameter.
''' </summary>
Public Class frmChkParaCase

    ''' <summary>
    ''' All tabs and grids are built once, at load time, from the case data held when the form
    ''' opens.
    ''' </summary>
    Private Sub frmChkPara_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Set_Control_ChkPara()
    End Sub

    ''' <summary>
    ''' Makes one tab for each selected diameter in khn.Kei. For each diameter, the matching cases
    ''' are counted first, so the grid gets exactly that many rows. The columns are then laid out
    ''' and the rows filled. The fill must come after the layout, because it writes to cells by row
    ''' and column index.
    ''' </summary>
    Public Sub Set_Control_ChkPara()
        Me.tabControl = New System.Windows.Forms.TabControl()
        Me.tabControl.Location = New System.Drawing.Point(20, 20)
        Me.tabControl.SizeMode = System.Windows.Forms.TabSizeMode.Fixed	'サイズ固定
        Me.tabControl.Size = New System.Drawing.Size(780, 500)
        Me.tabControl.Multiline = True 'タブを複数列で表示する
        Me.Controls.Add(Me.tabControl)

        Dim Tp_Set As TabPage		'タブページを定義
        Dim Grid As GARDENIA_GRID
        Dim i As Integer, j As Integer
        Dim CaseCount_Kei As Integer
        For i = 0 To Include.Eltenia.Prst.khn.Kei.slct_n - 1
            Tp_Set = New System.Windows.Forms.TabPage	'タブページ
            Tp_Set.Name = "Tab_ChkPara_" & i
            Tp_Set.Text = "φ" & Format(Include.Eltenia.Prst.khn.Kei.slct_Kei(i), "#0.0")
            Tp_Set.BackColor = Color.White
            Me.tabControl.TabPages.Add(Tp_Set)

            Grid = New GARDENIA_GRID
            Grid.Name = "GridofChkPara" & i
            Grid.Location = New System.Drawing.Point(20, 20)
            Grid.Size = New System.Drawing.Size(650, 430)
            Tp_Set.Controls.Add(Grid)

            CaseCount_Kei = 0
            For j = 0 To Include.Eltenia.Prst.CalNum - 1
                ' Diameters are Doubles, so a case matches a tab when the two values differ by
                ' less than 0.00001, not by exact equality. Set_Grid_ParaList_Data repeats the
                ' same test, so the counted rows and the filled rows agree.
                If Math.Abs(Include.Eltenia.Prst.Cs(j).Kei - Include.Eltenia.Prst.khn.Kei.slct_Kei(i)) < 0.00001 Then
                    CaseCount_Kei = CaseCount_Kei + 1
                End If
            Next
            Call Set_Grid_ParaList(Grid, CaseCount_Kei, Include.Eltenia.Prst.KeiFlg, Include.Eltenia.Prst.AtsuFlg, Include.Eltenia.Prst.ZaiFlg)
            Call Set_Grid_ParaList_Data(Grid, Include.Eltenia.Prst.CalNum, Include.Eltenia.Prst.Cs, Include.Eltenia.Prst.khn.Kei.slct_Kei(i), Include.Eltenia.Prst.KeiFlg, Include.Eltenia.Prst.AtsuFlg, Include.Eltenia.Prst.ZaiFlg)
        Next

        If Include.Eltenia.Prst.CalNum > 0 Then
            ' Shows the total over all diameters, not the count for one tab. With no cases, the
            ' label is blanked.
            Lbl_TotalCase.Text = "合計 " & Include.Eltenia.Prst.CalNum & "ケース"
        Else
            Lbl_TotalCase.Text = ""
        End If

        Me.tabControl.SelectedIndex = 0

        Me.Controls.Add(Me.tabControl)

    End Sub

    ''' <summary>
    ''' Fills the rows that Set_Grid_ParaList created for one diameter. j walks every case, while k
    ''' starts at 0 and advances only on a match, so the matching cases land in consecutive rows.
    ''' The row header keeps the case's 1-based position in the full list. Columns are written in
    ''' the order the layout created them: ID, diameter, one thickness per pile row, then one
    ''' material per pile row.
    ''' </summary>
    Private Sub Set_Grid_ParaList_Data(Grid As GARDENIA_GRID, Num As Integer, cs() As Include.Prst_data.Case_data, slct_Kei As Double,
                                       KeiFlg As Integer, AtsuFlg As Integer, ZaiFlg As Integer)

        Dim j, k As Integer
        Dim i As Integer
        Dim col_n As Integer = 0
        Dim ZaiHead(2) As String
        Dim ZaiStr(4) As String
        ZaiStr(0) = "SKK400"
        ZaiStr(1) = "SKK490"
        ZaiStr(2) = "SM490Y相当"
        ZaiStr(3) = "SM570相当"
        ZaiHead(0) = "SKY400"
        ZaiHead(1) = "SKY490"

        ' The grid is made editable while values are written and set back to read-only at the end.
        ' EndEdit first commits any cell that is still being edited.
        Grid.ReadOnly = False
        Grid.EndEdit()
        For j = 0 To Num - 1
            col_n = 0
            If Math.Abs(slct_Kei - cs(j).Kei) < 0.00001 Then
                Grid.Rows(k).HeaderCell.Value = CStr(j + 1)
                Grid.Rows(k).Cells(col_n).Value = CStr(cs(j).ID)
                col_n = col_n + 1
                If KeiFlg = 1 Then
                    Grid.Rows(k).Cells(col_n).Value = Format(cs(j).Kei, "#0.0")
                    col_n = col_n + 1
                End If
                If AtsuFlg = 1 Then
                    For i = 0 To Include.Eltenia.kjk.k_n - 1
                        Grid.Rows(k).Cells(col_n).Value = Format(cs(j).Atsu(i), "#0.0")
                        col_n = col_n + 1
                    Next
                End If
                ' A case's ZaiFlg(i) is an index into a name table. ZaiHead is used for the first
                ' pile row when kjk.bsw is 1, and ZaiStr otherwise.
                If ZaiFlg = 1 Then
                    For i = 0 To Include.Eltenia.kjk.k_n - 1
                        If i = 0 And Include.Eltenia.kjk.bsw = 1 Then
                            Grid.Rows(k).Cells(col_n).Value = ZaiHead(cs(j).ZaiFlg(i))
                        Else
                            Grid.Rows(k).Cells(col_n).Value = ZaiStr(cs(j).ZaiFlg(i))
                        End If
                        col_n = col_n + 1
                    Next
                End If
                k = k + 1
            End If
        Next
        Grid.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Builds the empty grid: columns, headers, widths and Num rows.
    ''' </summary>
    Private Sub Set_Grid_ParaList(Grid As GARDENIA_GRID, Num As Integer,
                                  KeiFlg As Integer, AtsuFlg As Integer, ZaiFlg As Integer)
        Dim i As Integer

        Dim Col_n As Integer = 0
        Dim Col_i As Integer = 0
        Dim width_t As Integer = 0
        Dim height_t As Integer = 0


        Grid.BorderStyle = BorderStyle.None
        Grid.GARDENIA_LineMenuFlag = True
        ' Each flag adds 0 or 1 times its column count. Example: KeiFlg=1, AtsuFlg=1, ZaiFlg=1 and
        ' k_n=3 give 1+1+3+3 = 8 columns.
        Col_n = 1 + KeiFlg + AtsuFlg * Include.Eltenia.kjk.k_n + ZaiFlg * Include.Eltenia.kjk.k_n
        Call Grid.Set_GridofRowCount_TxtAll(Col_n)
        Grid.Columns(Col_i).HeaderText = "ID"
        Col_i = Col_i + 1
        If KeiFlg = 1 Then
            Grid.Columns(Col_i).HeaderText = "全杭" & vbCr & "杭径" & vbCr & "(mm)"
            Col_i = Col_i + 1
        End If
        If AtsuFlg = 1 Then
            For i = 0 To Include.Eltenia.kjk.k_n - 1
                Grid.Columns(Col_i).HeaderText = "杭" & CStr(i + 1) & "列目" & vbCr & "肉厚" & vbCr & "(mm)"
                Call Grid.Set_KetaMoji(Col_i, "#0.000", True)
                Col_i = Col_i + 1
            Next
        End If
        If ZaiFlg = 1 Then
            For i = 0 To Include.Eltenia.kjk.k_n - 1
                Grid.Columns(Col_i).HeaderText = "杭" & CStr(i + 1) & "列目" & vbCr & "材質"
                Call Grid.Set_KetaMoji(Col_i, "#0.000", True)
                Col_i = Col_i + 1
            Next
        End If
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.EnableHeadersVisualStyles = False
        Grid.ColumnHeadersDefaultCellStyle.BackColor = Color.PaleGreen
        Grid.ColumnHeadersHeight = 60

        ' The ID column is 60 wide and every other column 95. With the 8 columns above, the total
        ' is 60+7×95 = 725, and the grid is later made 20 wider than this sum, that is 745.
        For i = 0 To Grid.ColumnCount - 1
            If i = 0 Then
                Grid.Columns(i).Width = 60
            Else
                Grid.Columns(i).Width = 95
            End If
            width_t = width_t + Grid.Columns(i).Width
        Next

        Grid.RowCount = Num
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
            height_t = height_t + Grid.Rows(i).Height
            Grid.Rows(i).Cells(0).Style.BackColor = Color.LightYellow
        Next
        Grid.RowHeadersWidth = 80
        Grid.RowHeadersVisible = False

        Grid.BorderStyle = BorderStyle.None

        Grid.Width = width_t + 20
        ' The height does not depend on the row count: 60 for the header plus 315 gives 375, which
        ' leaves room for 15 rows of 21.
        Grid.Height = Grid.ColumnHeadersHeight + 315
        Grid.GARDENIA_LineNoFlag = True

        Grid.GARDENIA_EnterFlg = True
        Grid.DefaultCellStyle.Font = New Font("ＭＳ ゴシック", 11.25, FontStyle.Regular)

        ' Moves the current cell to the top-left and clears its selection, so nothing shows as
        ' highlighted. With no rows there is no cell (0,0). The exception is then ignored, and the
        ' grid stays as laid out.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Disposing the form closes it. Nothing is handed back to the caller.
    ''' </summary>
    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        Me.Dispose()
    End Sub

End Class
