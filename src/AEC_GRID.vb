Imports System.ComponentModel

''' <summary>
''' 入力・結果表示用グリッド。列は Set_GridofRowCount_TxtAll / Set_GridofCol_ComboBox で作り、
''' セルの値は文字列のまま持つ（呼出し側が Val で読む）。空白セルは空白のまま。
''' </summary>
Public Class AEC_GRID
    Inherits DataGridView

    '----- デザイナ設定プロパティ
    Public Property AEC_Cell_Col_Flg As Boolean = True
    ''' <summary>
    ''' When False, OnCellBeginEdit cancels every edit in every cell, whatever the cell's ReadOnly
    ''' state.
    ''' </summary>
    Public Property AEC_Cell_EditFlg As Boolean = True
    Public Property AEC_Cell_TxtEditFlg As Boolean = True
    ''' <summary>
    ''' Together with AEC_Cell_MIN_Value, this sets one range for all text columns; OnCellEndEdit
    ''' checks it only when at least one of the two is nonzero, so 0 and 0 means no limit.
    ''' </summary>
    Public Property AEC_Cell_MAX_Value As Double = 0
    Public Property AEC_Cell_MIN_Value As Double = 0
    ''' <summary>
    ''' Set_RowEditData uses this and the next colour for read-only non-button cells, but only while
    ''' AEC_Cell_Col_Flg is True.
    ''' </summary>
    Public Property AEC_CellBackColorNotEdit As Color = Color.LightGray
    Public Property AEC_CellForeColorNotEdit As Color = Color.Black
    Public Property AEC_CellColorCheckOn As Color = Color.LightGreen
    Public Property AEC_CellPst_ReadOnlyFlg As Boolean = False
    ''' <summary>
    ''' Read by ProcessDialogKey, ProcessDataGridViewKey and EditControl_KeyDown to decide whether
    ''' Enter moves to the next cell.
    ''' </summary>
    Public Property AEC_EnterFlg As Boolean = False
    Public Property AEC_GridName As String = ""
    Public Property AEC_Gyo_CFlg As Boolean = False
    Public Property AEC_Gyo_Nmax As Integer = 0
    ''' <summary>
    ''' OnCellEnter writes the entered column's header text here, but only when AEC_HelpMsgFlag is
    ''' also True.
    ''' </summary>
    Public Property AEC_HelpMsgCtl As ToolStripItem = Nothing
    Public Property AEC_HelpMsgFlag As Boolean = False
    ''' <summary>
    ''' When False, clicking an image cell no longer flips its state in CellState.
    ''' </summary>
    Public Property AEC_Img_Click_Flg As Boolean = True
    Public Property AEC_Img_Enb_Change As Integer = 0
    Public Property AEC_KeyCmdDelFlg As Boolean = False
    Public Property AEC_LeaveEv_Flg As Integer = 0
    Public Property AEC_LineMenuFlag As Boolean = False       ' True: 行の挿入・削除メニューを使わない
    Public Property AEC_RowCount As Integer = 0               ' データのある行数
    ''' <summary>
    ''' Set_CellColorSelected sets this to True.
    ''' </summary>
    Public Property AEC_SelectCellColor_Flg As Boolean = False

    ''' <summary>
    ''' This backing field exists so the setter below can renumber the row headers when the value
    ''' changes.
    ''' </summary>
    Private _LineNoFlag As Boolean = False
    ''' <summary>True: 行ヘッダーに行番号（1～）を表示する。</summary>
    Public Property AEC_LineNoFlag As Boolean
        Get
            Return _LineNoFlag
        End Get
        Set(value As Boolean)
            _LineNoFlag = value
            ' Set_LineNo returns at once when the flag is False, so turning numbering off leaves
            ' the header numbers already shown in place.
            Set_LineNo()
        End Set
    End Property

    ''' <summary>呼出し側が自由に使うフラグ（再入の制御など）。</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property AEC_FLG As Boolean = False

    '----- 内部状態
    Private ReadOnly KetaFmt As New Dictionary(Of Integer, String)              ' 列 → 書式
    ''' <summary>
    ''' A column can have several rules; Set_RowEditData locks it when any one of them matches. Only
    ''' Set_GridofRowCount_TxtAll clears the list, so repeated calls add duplicates.
    ''' </summary>
    Private ReadOnly TValRule As New List(Of Tuple(Of Integer, Integer, String)) ' (列, キー列, キー文字)
    ''' <summary>
    ''' Holds only cells that were set or clicked; for any other cell ImgValue falls back to a
    ''' default that depends on the column type.
    ''' </summary>
    Private ReadOnly CellState As New Dictionary(Of Long, Boolean)              ' 画像のON/OFF、ボタンの有効
    ''' <summary>
    ''' OnCellBeginEdit captures this value so that OnCellEndEdit can put it back when the typed
    ''' number is out of range.
    ''' </summary>
    Private OldValue As Object
    Private WithEvents LineMenu As ContextMenuStrip
    ''' <summary>
    ''' Holds the row of the last right-click, so the menu handlers act on that row rather than on
    ''' the current cell.
    ''' </summary>
    Private MenuRow As Integer

    Public Sub New()
        MyBase.New()
        ' 行の追加・削除はデザイナの設定と同じく行わない（行数はプログラムが決める）
        AllowUserToAddRows = False
        ' This and AllowUserToAddRows are turned off because Line_Insert and Line_Delete shift
        ' values within a fixed row count and never add or remove rows.
        AllowUserToDeleteRows = False
        LineMenu = New ContextMenuStrip()
        ' Both items act on MenuRow, which OnCellMouseClick sets just before it shows the menu.
        LineMenu.Items.Add("行挿入", Nothing, AddressOf LineMenu_Insert)
        LineMenu.Items.Add("行削除", Nothing, AddressOf LineMenu_Delete)
    End Sub

    Private Shared Function Key(ByVal row As Integer, ByVal col As Integer) As Long
        ' Each (row, col) pair gets its own number while col stays below 10000; for example row 3,
        ' col 5 gives 30005. CLng keeps large row numbers from overflowing Integer.
        Return CLng(row) * 10000 + col
    End Function

    '===== 列の作成
    ''' <summary>n 列のテキスト列を作る（既存の列は削除する）。</summary>
    Public Sub Set_GridofRowCount_TxtAll(ByVal n As Integer)
        Rows.Clear()
        Columns.Clear()
        ' Formats, rules and cell states are keyed by column index, so they are cleared together
        ' with the columns; otherwise they would apply to the new columns.
        KetaFmt.Clear()
        TValRule.Clear()
        CellState.Clear()
        ' With n = 0 the loop does not run, and the grid is left with no columns.
        For i As Integer = 0 To n - 1
            Dim c As New DataGridViewTextBoxColumn()
            c.SortMode = DataGridViewColumnSortMode.NotSortable
            Columns.Add(c)
        Next
    End Sub

    ''' <summary>col 列を、items（"|" 区切り）を選択肢とするコンボボックス列に置き換える。</summary>
    Public Sub Set_GridofCol_ComboBox(ByVal col As Integer, ByVal items As String)
        Dim c As New DataGridViewComboBoxColumn()
        ' For example, "A|B|C" gives three choices. An empty piece, as in "A||B", becomes an empty
        ' choice.
        c.Items.AddRange(items.Split("|"c))
        c.SortMode = DataGridViewColumnSortMode.NotSortable
        c.FlatStyle = FlatStyle.Flat
        c.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
        ' An index past the end does not leave a gap: the combo column is simply appended as the
        ' last column.
        If col < Columns.Count Then
            ReplaceColumn(col, c)
        Else
            Columns.Add(c)
        End If
    End Sub

    ''' <summary>col 列を画像（チェック）列に置き換える。</summary>
    Public Sub Set_GridofCol_Image(ByVal col As Integer)
        Dim c As New DataGridViewImageColumn()
        c.SortMode = DataGridViewColumnSortMode.NotSortable
        ' Cells whose value is Nothing then draw blank until AEC_Set_Image puts a check image in
        ' them.
        c.DefaultCellStyle.NullValue = Nothing
        ' Unlike the combo version, this has no range check, so col must already exist.
        ReplaceColumn(col, c)
    End Sub

    ''' <summary>col 列をボタン列（表示文字 text）に置き換える。</summary>
    Public Sub Set_GridofCol_Button(ByVal col As Integer, ByVal text As String)
        Dim c As New DataGridViewButtonColumn()
        c.SortMode = DataGridViewColumnSortMode.NotSortable
        c.Text = text
        ' Every button shows the column text, so a button cell's own Value is never displayed.
        c.UseColumnTextForButtonValue = True
        ReplaceColumn(col, c)
    End Sub

    Private Sub ReplaceColumn(ByVal col As Integer, ByVal c As DataGridViewColumn)
        ' Header and width are copied before RemoveAt because the old column object is gone
        ' afterwards. Values in the replaced column are lost.
        c.HeaderText = Columns(col).HeaderText
        c.Width = Columns(col).Width
        Columns.RemoveAt(col)
        Columns.Insert(col, c)
    End Sub

    ''' <summary>col 列の数値書式（入力後に適用）。</summary>
    Public Sub Set_KetaMoji(ByVal col As Integer, ByVal fmt As String, ByVal numeric As Boolean)
        ' The format is kept even when the column does not exist yet; the right alignment is
        ' applied only to an existing column.
        KetaFmt(col) = fmt
        If col < Columns.Count Then Columns(col).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End Sub

    '===== セルの編集可否
    ''' <summary>各行で keyCol 列が keyText の時、col 列を編集不可にする。</summary>
    Public Sub Set_CellTVal(ByVal col As Integer, ByVal keyCol As Integer, ByVal keyText As String)
        ' The rule has no effect until Set_GridofCellEditData runs or a key-column value changes.
        TValRule.Add(Tuple.Create(col, keyCol, keyText))
    End Sub

    ''' <summary>編集不可規則とボタンの有効状態を全セルに適用し、色を付け直す。</summary>
    Public Sub Set_GridofCellEditData()
        ' Call this after the rows are filled and after rules or button states change, because
        ' colours and locks are only worked out here and in OnCellValueChanged.
        For r As Integer = 0 To Rows.Count - 1
            Set_RowEditData(r)
        Next
    End Sub

    Private Sub Set_RowEditData(ByVal r As Integer)
        ' ruled collects the columns that have at least one usable rule; locked collects those
        ' whose rule matched in this row. A rule naming a column that does not exist is ignored.
        Dim ruled As New HashSet(Of Integer)
        Dim locked As New HashSet(Of Integer)
        For Each t In TValRule
            If t.Item1 < Columns.Count AndAlso t.Item2 < Columns.Count Then
                ruled.Add(t.Item1)
                ' Appending "" turns an empty (Nothing) key cell into "", so a rule whose key text
                ' is "" matches blank rows.
                If CStr(Rows(r).Cells(t.Item2).Value & "") = t.Item3 Then locked.Add(t.Item1)
            End If
        Next
        For c As Integer = 0 To Columns.Count - 1
            Dim cell As DataGridViewCell = Rows(r).Cells(c)
            ' Button cells skip the rule and colour logic. Their ReadOnly state comes only from
            ' ImgValue, and a disabled button is shown in gray text.
            If TypeOf cell Is DataGridViewButtonCell Then
                cell.ReadOnly = Not ImgValue(r, c)
                cell.Style.ForeColor = If(cell.ReadOnly, SystemColors.GrayText, Color.Empty)
                Continue For
            End If
            ' Columns without a rule keep whatever ReadOnly state the caller gave them.
            If ruled.Contains(c) Then cell.ReadOnly = locked.Contains(c)
            ' When the whole grid is read-only, every non-button cell gets the not-editable
            ' colours.
            If AEC_Cell_Col_Flg AndAlso (cell.ReadOnly Or Me.ReadOnly) Then
                cell.Style.BackColor = AEC_CellBackColorNotEdit
                cell.Style.ForeColor = AEC_CellForeColorNotEdit
            Else
                ' Color.Empty drops the cell's own colour, so the column or grid default style
                ' shows through.
                cell.Style.BackColor = Color.Empty
                cell.Style.ForeColor = Color.Empty
            End If
        Next
    End Sub

    ''' <summary>キー列（Set_CellTVal）の値が変わった行は、編集不可の規則をその場で掛け直す。</summary>
    Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
        MyBase.OnCellValueChanged(e)
        ' Only changes in a key column re-run the rules, and only for that row; this also fires
        ' while Line_Insert and Line_Delete copy values.
        If e.RowIndex >= 0 AndAlso TValRule.Exists(Function(t) t.Item2 = e.ColumnIndex) Then Set_RowEditData(e.RowIndex)
    End Sub

    ''' <summary>ボタンセルの有効・無効（無効は灰色、押しても何もしない）。</summary>
    Public Sub Set_DisableButtonEnabled(ByVal row As Integer, ByVal col As Integer, ByVal enabled As Boolean)
        ' The state is stored even when the cell does not exist yet; Set_RowEditData applies it
        ' later. The gray text is only applied by Set_RowEditData, not here.
        CellState(Key(row, col)) = enabled
        If row < Rows.Count AndAlso col < Columns.Count Then
            Rows(row).Cells(col).ReadOnly = Not enabled
            InvalidateCell(col, row)
        End If
    End Sub

    ''' <summary>画像セルのON/OFF、ボタンセルの有効状態。</summary>
    Public Function ImgValue(ByVal row As Integer, ByVal col As Integer) As Boolean
        Dim v As Boolean
        If CellState.TryGetValue(Key(row, col), v) Then Return v
        ' Without a stored state, a button cell counts as enabled (True) and an image cell as OFF
        ' (False).
        Return col < Columns.Count AndAlso TypeOf Columns(col) Is DataGridViewButtonColumn
    End Function

    ''' <summary>画像セルに現在のON/OFFの絵を入れる。</summary>
    Public Sub AEC_Set_Image(ByVal row As Integer, ByVal col As Integer)
        ' Out-of-range indexes are ignored without an error.
        If row >= Rows.Count OrElse col >= Columns.Count Then Exit Sub
        ' Each call builds a new bitmap from the current state. OnCellClick only flips the state,
        ' so the picture changes only when this is called.
        Rows(row).Cells(col).Value = CheckImage(ImgValue(row, col))
    End Sub

    Private Function CheckImage(ByVal onFlg As Boolean) As Bitmap
        ' The 13x13 image holds a square drawn from 0 to 12 so that it fits inside the bitmap.
        ' When ON, a two-pixel check mark runs through (3,6), (5,9) and (10,3).
        Dim b As New Bitmap(13, 13)
        Using g As Graphics = Graphics.FromImage(b)
            g.Clear(Color.White)
            g.DrawRectangle(Pens.Black, 0, 0, 12, 12)
            If onFlg Then
                g.DrawLines(New Pen(Color.Black, 2), New Point() {New Point(3, 6), New Point(5, 9), New Point(10, 3)})
            End If
        End Using
        Return b
    End Function

    ''' <summary>選択セルの文字色・背景色。</summary>
    Public Sub Set_CellColorSelected(ByVal fore As Color, ByVal back As Color)
        AEC_SelectCellColor_Flg = True
        DefaultCellStyle.SelectionForeColor = fore
        DefaultCellStyle.SelectionBackColor = back
    End Sub

    '===== 行番号
    Private Sub Set_LineNo()
        If Not _LineNoFlag Then Exit Sub
        For i As Integer = 0 To Rows.Count - 1
            ' Headers are 1-based, so row 0 shows "1".
            Rows(i).HeaderCell.Value = (i + 1).ToString()
        Next
    End Sub

    Protected Overrides Sub OnRowsAdded(ByVal e As DataGridViewRowsAddedEventArgs)
        MyBase.OnRowsAdded(e)
        ' The whole grid is renumbered on every add, so the numbers stay consecutive.
        Set_LineNo()
    End Sub

    ''' <summary>行を表示・非表示にした後、表示する行を計算し直す（Mono は大きさが変わった時にしか計算しない）。</summary>
    Protected Overrides Sub OnRowStateChanged(ByVal rowIndex As Integer, ByVal e As DataGridViewRowStateChangedEventArgs)
        MyBase.OnRowStateChanged(rowIndex, e)
        If e.StateChanged = DataGridViewElementStates.Visible Then OnResize(EventArgs.Empty)
    End Sub

    '===== 入力
    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        ' Cancel is set before the base call, so CellBeginEdit handlers already see the edit as
        ' cancelled. OldValue is recorded either way.
        If Not AEC_Cell_EditFlg Then e.Cancel = True
        OldValue = Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        MyBase.OnCellBeginEdit(e)
    End Sub

    ''' <summary>入力された値に列の書式と範囲（最小・最大が共に0なら制限なし）を適用する。</summary>
    Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
        Dim cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
        If TypeOf cell Is DataGridViewTextBoxCell Then
            ' Appending "" turns Nothing into "". Empty text skips both the range check and the
            ' format, so a cell can always be cleared.
            Dim s As String = Trim(CStr(cell.Value & ""))
            If s <> "" Then
                ' Val reads only a leading number: "12abc" gives 12 and "abc" gives 0. A column
                ' with the format "0.00" therefore turns "abc" into "0.00".
                Dim v As Double = Val(s)
                ' The range check runs before formatting. For example, with MIN 1 and MAX 10,
                ' typing 12 restores OldValue. With MIN -5 and MAX 0, the check still applies
                ' because MIN is nonzero.
                If (AEC_Cell_MIN_Value <> 0 Or AEC_Cell_MAX_Value <> 0) AndAlso (v < AEC_Cell_MIN_Value Or v > AEC_Cell_MAX_Value) Then
                    cell.Value = OldValue
                ElseIf KetaFmt.ContainsKey(e.ColumnIndex) Then
                    ' Format returns a string, so the cell keeps a formatted string rather than a
                    ' number.
                    cell.Value = Format(v, KetaFmt(e.ColumnIndex))
                End If
            End If
        End If
        MyBase.OnCellEndEdit(e)
    End Sub

    ''' <summary>コンボの選択肢に無い値（空白など）は空白で表示する。</summary>
    Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
        ' The base is not called, so neither the DataError event nor the default error dialog
        ' happens.
        e.ThrowException = False
    End Sub

    ''' <summary>コンボは選んだ時点で値を確定する。</summary>
    Protected Overrides Sub OnCurrentCellDirtyStateChanged(ByVal e As EventArgs)
        MyBase.OnCurrentCellDirtyStateChanged(e)
        ' Committing at once raises OnCellValueChanged straight away, so edit rules keyed on a
        ' combo column take effect without leaving the cell.
        If IsCurrentCellDirty AndAlso TypeOf CurrentCell Is DataGridViewComboBoxCell Then CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>画像セルのクリックでON/OFFを切り替えてから CellClick を起こす。</summary>
    Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
        If AEC_Img_Click_Flg AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso TypeOf Columns(e.ColumnIndex) Is DataGridViewImageColumn Then
            ' The state is flipped before the base call, so CellClick handlers that read ImgValue
            ' see the new value.
            CellState(Key(e.RowIndex, e.ColumnIndex)) = Not ImgValue(e.RowIndex, e.ColumnIndex)
        End If
        MyBase.OnCellClick(e)
    End Sub

    Protected Overrides Sub OnCellEnter(ByVal e As DataGridViewCellEventArgs)
        MyBase.OnCellEnter(e)
        If AEC_HelpMsgFlag AndAlso AEC_HelpMsgCtl IsNot Nothing AndAlso e.ColumnIndex >= 0 Then
            ' Line breaks in multi-line headers become spaces so that the text fits on one line.
            AEC_HelpMsgCtl.Text = Replace(Columns(e.ColumnIndex).HeaderText, vbCrLf, " ")
        End If
    End Sub

    ''' <summary>AEC_EnterFlg が True の時、Enter で右のセル（行末では次の行の先頭）へ移る。</summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If AEC_EnterFlg AndAlso keyData = Keys.Enter Then
            ' EndEdit runs first so that OnCellEndEdit validates and formats the value before the
            ' current cell moves. Returning True marks Enter as handled.
            EndEdit()
            Return MoveNext()
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        ' This is the Enter path when no edit is active, so no EndEdit is needed.
        If AEC_EnterFlg AndAlso e.KeyData = Keys.Enter Then Return MoveNext()
        Return MyBase.ProcessDataGridViewKey(e)
    End Function

    ''' <summary>
    ''' 編集中の Enter は編集用コントロールが受け取り、グリッドの ProcessDialogKey まで来ない実行環境
    ''' （Mono）がある。その時はここで確定し、AEC_EnterFlg なら右へ移る。
    ''' </summary>
    Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
        MyBase.OnEditingControlShowing(e)
        ' The editing control can be reused between edits; removing the handler first keeps it
        ' attached only once, so one Enter cannot move several cells.
        RemoveHandler e.Control.KeyDown, AddressOf EditControl_KeyDown
        AddHandler e.Control.KeyDown, AddressOf EditControl_KeyDown
    End Sub

    Private Sub EditControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyData <> Keys.Enter Then Exit Sub
        ' Suppressing the key press keeps Enter from reaching the editing control after this
        ' handler commits the edit.
        e.SuppressKeyPress = True
        EndEdit()
        ' Without AEC_EnterFlg, Enter only commits the edit and the current cell stays where it
        ' is.
        If AEC_EnterFlg Then MoveNext()
    End Sub

    Private Function MoveNext() As Boolean
        If CurrentCell Is Nothing Then Return True
        Dim r As Integer = CurrentCell.RowIndex
        Dim c As Integer = CurrentCell.ColumnIndex
        ' Hidden columns and rows are skipped. For example, with 3 columns and the current cell at
        ' row 0, column 2, c becomes 3, which wraps to column 0 of row 1.
        Do
            c += 1
            If c >= Columns.Count Then c = 0 : r += 1
            ' At the last visible cell the loop ends without moving, but it still returns True, so
            ' Enter is treated as handled.
            If r >= Rows.Count Then Return True
        Loop Until Columns(c).Visible AndAlso Rows(r).Visible
        CurrentCell = Rows(r).Cells(c)
        Return True
    End Function

    '===== 行メニュー（行挿入・行削除）
    Protected Overrides Sub OnCellMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
        MyBase.OnCellMouseClick(e)
        ' The menu appears only when AEC_LineMenuFlag is False and the grid is editable; RowIndex
        ' >= 0 excludes clicks on the column header.
        If e.Button = MouseButtons.Right AndAlso Not AEC_LineMenuFlag AndAlso Not Me.ReadOnly AndAlso e.RowIndex >= 0 Then
            MenuRow = e.RowIndex
            ' The cursor position is turned into grid coordinates so the menu opens where the
            ' click happened.
            LineMenu.Show(Me, PointToClient(Cursor.Position))
        End If
    End Sub

    ''' <summary>row 行に空白行を挿入する（最終行の値は消える）。</summary>
    Public Sub Line_Insert(ByVal row As Integer)
        ' EndEdit commits any edit in progress before values are moved between rows.
        EndEdit()
        ' Rows are copied from the bottom up, so each row is read before it is overwritten. For
        ' example, inserting at row 1 of 5 rows copies 3→4, 2→3 and 1→2, and the old row 4 is
        ' dropped.
        For r As Integer = Rows.Count - 1 To row + 1 Step -1
            For c As Integer = 0 To Columns.Count - 1
                Rows(r).Cells(c).Value = Rows(r - 1).Cells(c).Value
            Next
        Next
        For c As Integer = 0 To Columns.Count - 1
            ' Only values move. CellState entries and ReadOnly flags stay with their row numbers.
            Rows(row).Cells(c).Value = ""
        Next
    End Sub

    ''' <summary>row 行を削除して下の行を詰める（最終行は空白になる）。</summary>
    Public Sub Line_Delete(ByVal row As Integer)
        EndEdit()
        ' Rows are copied from the top down. For example, deleting row 1 of 5 rows copies 2→1, 3→2
        ' and 4→3, and the last row is then blanked.
        For r As Integer = row To Rows.Count - 2
            For c As Integer = 0 To Columns.Count - 1
                Rows(r).Cells(c).Value = Rows(r + 1).Cells(c).Value
            Next
        Next
        For c As Integer = 0 To Columns.Count - 1
            Rows(Rows.Count - 1).Cells(c).Value = ""
        Next
    End Sub

    Private Sub LineMenu_Insert(ByVal sender As Object, ByVal e As EventArgs)
        ' MenuRow is the row that was right-clicked when the menu opened.
        Line_Insert(MenuRow)
    End Sub

    Private Sub LineMenu_Delete(ByVal sender As Object, ByVal e As EventArgs)
        Line_Delete(MenuRow)
    End Sub

    '===== GARDENIA_ の名前（同じ値を指す別名）
#Region "GARDENIA_ aliases"
    ''' <summary>
    ''' Each GARDENIA_ property only forwards to its AEC_ property. These are hidden from the
    ''' designer and are not serialized, so only the AEC_ values are saved.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_Cell_Col_Flg As Boolean
        Get
            Return AEC_Cell_Col_Flg
        End Get
        Set(value As Boolean)
            AEC_Cell_Col_Flg = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_Cell_EditFlg As Boolean
        Get
            Return AEC_Cell_EditFlg
        End Get
        Set(value As Boolean)
            AEC_Cell_EditFlg = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_Cell_TxtEditFlg As Boolean
        Get
            Return AEC_Cell_TxtEditFlg
        End Get
        Set(value As Boolean)
            AEC_Cell_TxtEditFlg = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_Cell_MAX_Value As Double
        Get
            Return AEC_Cell_MAX_Value
        End Get
        Set(value As Double)
            AEC_Cell_MAX_Value = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_Cell_MIN_Value As Double
        Get
            Return AEC_Cell_MIN_Value
        End Get
        Set(value As Double)
            AEC_Cell_MIN_Value = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_CellBackColorNotEdit As Color
        Get
            Return AEC_CellBackColorNotEdit
        End Get
        Set(value As Color)
            AEC_CellBackColorNotEdit = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_CellForeColorNotEdit As Color
        Get
            Return AEC_CellForeColorNotEdit
        End Get
        Set(value As Color)
            AEC_CellForeColorNotEdit = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_CellColorCheckOn As Color
        Get
            Return AEC_CellColorCheckOn
        End Get
        Set(value As Color)
            AEC_CellColorCheckOn = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_CellPst_ReadOnlyFlg As Boolean
        Get
            Return AEC_CellPst_ReadOnlyFlg
        End Get
        Set(value As Boolean)
            AEC_CellPst_ReadOnlyFlg = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_EnterFlg As Boolean
        Get
            Return AEC_EnterFlg
        End Get
        Set(value As Boolean)
            AEC_EnterFlg = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_GridName As String
        Get
            Return AEC_GridName
        End Get
        Set(value As String)
            AEC_GridName = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_Gyo_CFlg As Boolean
        Get
            Return AEC_Gyo_CFlg
        End Get
        Set(value As Boolean)
            AEC_Gyo_CFlg = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_Gyo_Nmax As Integer
        Get
            Return AEC_Gyo_Nmax
        End Get
        Set(value As Integer)
            AEC_Gyo_Nmax = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_HelpMsgCtl As ToolStripItem
        Get
            Return AEC_HelpMsgCtl
        End Get
        Set(value As ToolStripItem)
            AEC_HelpMsgCtl = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_HelpMsgFlag As Boolean
        Get
            Return AEC_HelpMsgFlag
        End Get
        Set(value As Boolean)
            AEC_HelpMsgFlag = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_Img_Click_Flg As Boolean
        Get
            Return AEC_Img_Click_Flg
        End Get
        Set(value As Boolean)
            AEC_Img_Click_Flg = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_Img_Enb_Change As Integer
        Get
            Return AEC_Img_Enb_Change
        End Get
        Set(value As Integer)
            AEC_Img_Enb_Change = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_KeyCmdDelFlg As Boolean
        Get
            Return AEC_KeyCmdDelFlg
        End Get
        Set(value As Boolean)
            AEC_KeyCmdDelFlg = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_LeaveEv_Flg As Integer
        Get
            Return AEC_LeaveEv_Flg
        End Get
        Set(value As Integer)
            AEC_LeaveEv_Flg = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_LineMenuFlag As Boolean
        Get
            Return AEC_LineMenuFlag
        End Get
        Set(value As Boolean)
            AEC_LineMenuFlag = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_LineNoFlag As Boolean
        Get
            Return AEC_LineNoFlag
        End Get
        Set(value As Boolean)
            ' This assignment goes through the AEC_LineNoFlag setter, so the row headers are
            ' renumbered here too.
            AEC_LineNoFlag = value
        End Set
    End Property
    ''' <summary>
    ''' This property reads and writes the same row count as AEC_RowCount, which callers keep up to
    ''' date.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_RowCount As Integer
        Get
            Return AEC_RowCount
        End Get
        Set(value As Integer)
            AEC_RowCount = value
        End Set
    End Property
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)>
    Public Property GARDENIA_SelectCellColor_Flg As Boolean
        Get
            Return AEC_SelectCellColor_Flg
        End Get
        Set(value As Boolean)
            AEC_SelectCellColor_Flg = value
        End Set
    End Property
#End Region

End Class

''' <summary>AEC_GRID の別名（デザイナが New VELNONIA.GARDENIA_GRID() で作るもの）。</summary>
Public Class GARDENIA_GRID
    Inherits AEC_GRID
End Class
