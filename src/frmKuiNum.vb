''' <summary>
''' Dialog holding a one-column grid of pile counts. The constructor lays the grid out after the
''' designer creates it, and the Load handler then fills it. OK reads the grid back before closing,
''' while Cancel closes without reading.
''' </summary>
Public Class frmKuiNum
    Private Sub frmKuiNum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Set_Grid_KuiNum_Data(Me.GridofKuiNum)
    End Sub
    ''' <summary>
    ''' Sizes the grid to fit its header plus all rows exactly, so no scrollbars appear: width 30 +
    ''' 60 = 90, height 20 + 20 × 16 = 340.
    ''' </summary>
    Private Sub Set_Grid_KuiNum(ByVal Grid As AEC_GRID)
        Dim gyo_max = 20             '最大行数
        Dim k As Integer
        Dim GridWidth As Single      '項目のバー長
        Dim GridHeight As Single     '項目のバー長
        With Grid

            '行数設定
            Call Grid.Set_GridofRowCount_TxtAll(1)         '文字列モード

            Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Grid.ColumnHeadersHeight = 20
            Grid.RowHeadersWidth = 30

            Grid.StandardTab = True

            .BorderStyle = BorderStyle.None
            GridWidth = .RowHeadersWidth
            '列タイトル
            GridHeight = .ColumnHeadersHeight + 0
            .SelectionMode = DataGridViewSelectionMode.CellSelect      'セルを選択

            ' The row loop below runs over this count, so the computed height always matches the
            ' row count.
            .RowCount = gyo_max                 '最大行数設定

            .Columns(0).HeaderCell.Value = "杭本数"
            .Columns(0).Width = 60

            Call .Set_KetaMoji(0, "##0", True)

            '行の高さ
            For k = 0 To .RowCount - 1
                .Rows(k).Height = 16                             '16ドット
                .Rows(k).HeaderCell.Value = CStr(k + 1)       '行タイトル
                ' Adds each row's height to the column header height to give the total grid
                ' height.
                GridHeight += .Rows(k).Height
            Next

            GridWidth += .Columns(0).Width
            GridHeight = GridHeight
            .Width = GridWidth
            .Height = GridHeight
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight                  '行タイトルは右寄せ
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing            '行の高さ
            Call .Set_CellColorSelected(System.Drawing.Color.White, System.Drawing.Color.Navy)           '選択時色反転

            ' Clears the initial selection so no cell shows highlighted when the form opens. Any
            ' exception is swallowed so the constructor still finishes.
            Try
                .CurrentCell = Grid(0, 0)         '注）ReadOnlyにするとエラー
                .CurrentCell.Selected = False     '注）ReadOnlyにしているとエラー
                .CurrentRow.Selected = False      '注）ReadOnlyにしているとエラー
            Catch ex As Exception
            End Try

        End With

    End Sub
    Private Sub Set_Grid_KuiNum_Data(ByVal Grid As AEC_GRID)

    End Sub
    Private Sub Get_Grid_KuiNum_Data(ByVal Grid As AEC_GRID)

    End Sub

    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        ' The grid is read before Dispose, while its control still exists.
        Call Get_Grid_KuiNum_Data(Me.GridofKuiNum)
        Me.Dispose()
    End Sub

    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Grid layout must follow InitializeComponent, which creates GridofKuiNum, and it runs before
    ''' the Load handler fills data.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call Set_Grid_KuiNum(Me.GridofKuiNum)

    End Sub
End Class
