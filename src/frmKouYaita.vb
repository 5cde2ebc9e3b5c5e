' Edits the Eltenia.YIT record: six text boxes hold its single values, and a two-column grid holds
' up to five pairs of elevation (Lv) and rate (ita), with np giving how many pairs are in use. The
' constructor lays out the grid, Load fills it and the text boxes from Eltenia.YIT, and only the
' OK button reads them back. The text box handlers share MD_TXT_SEL_FLG so that clicks alternate
' between selecting all text and placing the caret. Option Compare Text makes the file's string
' comparisons, including the empty-cell tests, text comparisons.
Option Compare Text

Public Class frmKouYaita
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call Set_Grid_Yaita(Gridofyaita)
    End Sub

    Private Sub frmKouYaita_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Load runs after the constructor, so the grid already has its five rows when the data is
        ' written into them.
        Call Set_Grid_Yaita_Data(Gridofyaita)
        ' Shows kjk.lv(1) to three decimals, so 12.5 appears as "上部工下端高は 12.500 (m)".
        Lbl_yaita01.Text = "上部工下端高は " + Format(Eltenia.kjk.lv(1), "#0.000") + " (m)"
    End Sub

    '-------------------------------------------------------------------------------
    '　グリッドの初期設定
    '   <引き数>     AEC_GRID
    '   <戻り値>     なし
    '-------------------------------------------------------------------------------
    Private Sub Set_Grid_Yaita(ByVal Grid As AEC_GRID)

        Dim i, J As Integer
        Dim CWidth, CHeight As Single

        '罫線メニューの使用選択
        Grid.AEC_LineMenuFlag = True

        '行数、列数の設定(列数はDesignerで設定済みのため、行数のみ指定可能)
        Grid.Set_GridofRowCount_TxtAll(2)

        '行及び列の再配置禁止、及び行列の追加、削除禁止
        Grid.AllowUserToAddRows = False
        ' Blocking row addition and deletion keeps the row count at the five set below, which the
        ' fixed size and the empty-row scan depend on.
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        'セルの文字列 'デフォルトセンタリング
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        'ヘッダー部幅設定
        Grid.RowHeadersWidth = 40

        'グリッドの項目の幅設定
        For i = 0 To Grid.ColumnCount - 1
            Grid.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.NotSet
            ' Turning off sorting stops a header click from reordering rows, which would break the
            ' contiguous filled rows that Get_Grid_Yaita_Data counts.
            Grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable

            '全てRight
            Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next

        'tabオーダーの設定
        '①列を選択
        '②Shift + Tab で対象列の前列へ
        '③Tab で対象列の後列へ
        'tabstop の設定前は 1列目 Default
        Grid.StandardTab = True

        '見出し行設定
        Grid.Columns(0).HeaderText = "範囲上限標高(m)"
        Grid.Columns(1).HeaderText = "鋼材諸元低減率(%)"
        Grid.ColumnHeadersHeight = 50

        Grid.Columns(0).Width = 60
        Grid.Columns(1).Width = 60

        'グリッド行数高さの設定
        Grid.RowCount = 5
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 16
        Next

        '境界を表示しない
        Grid.BorderStyle = BorderStyle.None

        'ヘッダー部幅設定
        CWidth = Grid.RowHeadersWidth
        ' Grid size is header plus content: width 40 + 60 + 60 = 160, height 50 + 5 × 16 = 130.
        CHeight = Grid.ColumnHeadersHeight + 0
        '列
        CWidth = CWidth + Grid.Columns(0).Width
        CWidth = CWidth + Grid.Columns(1).Width
        '行
        For J = 0 To Grid.RowCount - 1
            Grid.Rows(J).Height = 16
            CHeight = CHeight + Grid.Rows(J).Height
        Next
        '高さ
        Grid.Width = CInt(CWidth)
        Grid.Height = CInt(CHeight)

        '桁数指定（項目,表示桁）
        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0", True)

        '行ヘッダーの表示
        Grid.AEC_LineNoFlag = True

        'Enter keyによるセル移動可
        Grid.AEC_EnterFlg = True

        'Gridに初期フォーカスを設定する
        Try

            ' Selects cell (0,0) as current but clears its highlight; any exception here is
            ' ignored so setup still completes.
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    '　グリッドのデータ設定
    '    <引き数>     AEC_GRID
    '    <戻り値>     なし
    '-------------------------------------------------------------------------------
    Private Sub Set_Grid_Yaita_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer
        '構造物条件
        Txt_gm12.Text = Eltenia.YIT.name
        Txt_gm13.Text = Format(Eltenia.YIT.I, "#0")
        Txt_gm14.Text = Format(Eltenia.YIT.Z, "#0")
        Txt_gm15.Text = Format(Eltenia.YIT.A, "#0.0")
        Txt_gm18.Text = Format(Eltenia.YIT.kyoyou, "#0.0")
        Txt_gm19.Text = Format(Eltenia.YIT.koufk, "#0.0")

        ' np must not exceed the grid's five rows, since each pair is written to Grid.Rows(i).
        For i = 0 To Eltenia.YIT.np - 1
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)

            Grid.Rows(i).Cells(0).Value = Format(Eltenia.YIT.Lv(i), "#0.000")
            Grid.Rows(i).Cells(1).Value = Format(Eltenia.YIT.ita(i), "#0")

        Next

        ' Blanking rows past np means leftover cells are empty, so reading back stops at the right
        ' row.
        For i = Eltenia.YIT.np To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            Grid.Rows(i).Cells(0).Value = ""      '標高
            Grid.Rows(i).Cells(1).Value = ""
        Next i

    End Sub

    '-------------------------------------------------------------------------------
    '　データをグリッドから取出す
    '   <引き数>     AEC_GRID
    '   <戻り値>     なし
    '-------------------------------------------------------------------------------
    Private Sub Get_Grid_Yaita_Data(ByVal Grid As AEC_GRID)
        Dim i As Integer
        Dim cnt As Integer
        'データグリッドにフォーカスを移してから実行
        Grid.EndEdit()

        '構造物条件
        Eltenia.YIT.name = Txt_gm12.Text
        Eltenia.YIT.I = Txt_gm13.Text
        Eltenia.YIT.Z = Txt_gm14.Text
        Eltenia.YIT.A = Txt_gm15.Text
        Eltenia.YIT.kyoyou = Txt_gm18.Text
        Eltenia.YIT.koufk = Txt_gm19.Text

        '値が入力されている行を調べる

        cnt = 0

        ' Counting stops at the first row where either cell is empty, so rows after a gap are
        ' dropped: rows 1 and 2 filled, 3 empty and 4 filled gives np = 2.
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" And _
               Grid.Rows(i).Cells(1).Value <> "" Then
            Else
                Exit For
            End If
            cnt = cnt + 1
        Next

        Eltenia.YIT.np = cnt

        '取り込み
        For i = 0 To Eltenia.YIT.np - 1
            ' Val reads the leading number and ignores the rest, so "12.5m" gives 12.5 and text
            ' with no leading number gives 0.
            Eltenia.YIT.Lv(i) = Val(Grid.Rows(i).Cells(0).Value)
            Eltenia.YIT.ita(i) = Val(Grid.Rows(i).Cells(1).Value)
        Next

    End Sub

#Region "入力テキストボックスイベント関連"
    '-------------------------------------------------------------------------------
    '	テキストボックスのEnterイベント
    ' 　[機　能]  テキストボックス内の文字列が全て選択された状態にする
    '   　　　　　テキストボックス動作を定めたフラグを Enterイベント 時にクリアする
    '-------------------------------------------------------------------------------
    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) Handles _
    Txt_gm12.Enter, Txt_gm13.Enter, Txt_gm14.Enter, Txt_gm15.Enter, _
    Txt_gm18.Enter, Txt_gm19.Enter
        ' Clearing the flag on entry makes the first click after focusing select all the text.
        MD_TXT_SEL_FLG = False

    End Sub

    '-------------------------------------------------------------------------------
    '	テキストボックスのLeaveイベント
    '-------------------------------------------------------------------------------
    Private Sub Txt_gm_Leave(sender As Object, e As EventArgs) Handles _
    Txt_gm12.Leave, Txt_gm13.Leave, Txt_gm14.Leave, Txt_gm15.Leave, _
    Txt_gm18.Leave, Txt_gm19.Leave

        Dim txt As TextBox = DirectCast(sender, TextBox)

        ' Characters 7–8 of the control name pick the format: "Txt_gm13" gives 13, so "5" becomes
        ' "5" there, while in Txt_gm15 it becomes "5.0". Txt_gm12 falls to Case Else and its text
        ' stays as typed.
        Select Case CInt(Val(Mid(txt.Name, 7, 2)))

            Case 13, 14
                txt.Text = Format(Val(txt.Text), "##0")
            Case 15, 17, 18, 19
                txt.Text = Format(Val(txt.Text), "##0.0")
            Case 16
                txt.Text = Format(Val(txt.Text), "##0.00")
            Case Else
                '処理なし

        End Select


    End Sub

    '-------------------------------------------------------------------------------
    '	テキストボックスのMouseDownイベント
    ' 　[機　能]  テキストボックス内の文字列が選択されていなければ全て選択状態にする
    '           テキストボックス動作を定めたフラグをセットする
    '-------------------------------------------------------------------------------
    Private Sub Txt_gm_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) _
            Handles Txt_gm12.MouseDown, Txt_gm13.MouseDown, Txt_gm14.MouseDown, Txt_gm15.MouseDown, _
            Txt_gm18.MouseDown, Txt_gm19.MouseDown
        ' The flag flips on every click: a click with it False selects all, and the next click
        ' only clears it, leaving the caret where the user clicked.
        Dim txt As TextBox = DirectCast(sender, TextBox)

        'テキストが選択されているかどうかを調べる
        If MD_TXT_SEL_FLG = False Then
            '選択されていない時は、テキストボックス内のテキストを全て選択する
            MD_TXT_SEL_FLG = True
        Else
            '選択されているいる時は、テキストボックスをクリックしてカーソルを表示する
            '選択を解除してキャレットを表示する
            MD_TXT_SEL_FLG = False
        End If

        'テキストが選択されている時は、テキスト内の文字列を全て選択
        If MD_TXT_SEL_FLG = True Then txt.SelectAll()

    End Sub

#End Region

#Region "ボタンイベント関連"
    '-------------------------------------------------------------------------------
    '	OKボタンクリック時
    ' 　[機　能]  入力されたデータを退避して、フォームを閉じる
    '   [引　数]  sender	：イベント発生源（OK ボタンコントロール）
    '             e			：イベント引数
    '   [戻り値]  なし
    '   [備　考]
    '-------------------------------------------------------------------------------
    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click

        ' Values are written back to Eltenia.YIT only here. Cancel closes without writing, so its
        ' edits are discarded.
        Call Get_Grid_Yaita_Data(Gridofyaita)

        ' Closing happens after the read-back, so Eltenia.YIT already holds the new values when
        ' the form goes away.
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------
    '	キャンセルボタンクリック時
    ' 　[機　能]  フォームを閉じる
    '   [引　数]  sender	：イベント発生源（キャンセルボタンコントロール）
    '             e			：イベント引数
    '   [戻り値]  なし
    '   [備　考]
    '-------------------------------------------------------------------------------
    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click

        Me.Close()

    End Sub
#End Region

End Class
