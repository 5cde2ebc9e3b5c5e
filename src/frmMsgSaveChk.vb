Option Compare Text

''' <summary>
''' 変更されたデータを保存するかの確認（SaveCheck から呼ばれる）。
''' はい／いいえ／キャンセルで hozon.Yes／No／Cancel のどれか一つだけを True にして閉じる。
''' </summary>
Public Class frmMsgSaveChk

    Private Sub frmMsgSaveChk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' 評価版では保存しない（総当たり計算は SP_MODE を見ずに SaveCheck を呼ぶ）
        CB_Yes.Enabled = (SP_MODE <> -1)
        Me.Location = New Point(frmMain.Location.X + (frmMain.Width - Me.Width) \ 2, frmMain.Location.Y + (frmMain.Height - Me.Height) \ 2)
    End Sub

    ' 他の閉じ方（Alt+F4 など）はキャンセル。次に開く時は Load からやり直す。
    Private Sub frmMsgSaveChk_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub CB_Yes_Click(sender As Object, e As EventArgs) Handles CB_Yes.Click
        hozon.Yes = True
        Me.Dispose()
    End Sub

    Private Sub CB_No_Click(sender As Object, e As EventArgs) Handles CB_No.Click
        hozon.No = True
        Me.Dispose()
    End Sub

    Private Sub CB_Cancel_Click(sender As Object, e As EventArgs) Handles CB_Cancel.Click
        hozon.Cancel = True
        Me.Dispose()
    End Sub
End Class
