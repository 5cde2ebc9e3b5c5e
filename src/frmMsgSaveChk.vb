Option Compare Text

''' <summary>
''' 変更されたデータを保存するかの確認（SaveCheck から呼ばれる）。
''' はい／いいえ／キャンセルで hozon.Yes／No／Cancel のどれか一つだけを True にして閉じる。
''' 他の閉じ方（Alt+F4 など）では三つとも False のまま（キャンセル）。
''' </summary>
Public Class frmMsgSaveChk

    ' 開く度に（閉じた画面はもう一度使われる）
    Private Sub frmMsgSaveChk_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Me.Visible Then Exit Sub
        ' 評価版では保存しない（総当たり計算は SP_MODE を見ずに SaveCheck を呼ぶ）
        CB_Yes.Enabled = (SP_MODE <> -1)
        Me.Location = New Point(frmMain.Location.X + (frmMain.Width - Me.Width) \ 2, frmMain.Location.Y + (frmMain.Height - Me.Height) \ 2)
    End Sub

    ' Mono では、モーダル表示中に Dispose するとメイン画面が使えないまま残るので Close で閉じる。
    Private Sub CB_Yes_Click(sender As Object, e As EventArgs) Handles CB_Yes.Click
        hozon.Yes = True
        Me.Close()
    End Sub

    Private Sub CB_No_Click(sender As Object, e As EventArgs) Handles CB_No.Click
        hozon.No = True
        Me.Close()
    End Sub

    Private Sub CB_Cancel_Click(sender As Object, e As EventArgs) Handles CB_Cancel.Click
        hozon.Cancel = True
        Me.Close()
    End Sub
End Class
