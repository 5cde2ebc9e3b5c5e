''' <summary>
''' 総当たり計算：入力条件チェック画面呼び出し前の確認画面
''' </summary>
''' <remarks></remarks>
Public Class frmMsgChkPrstCase

    Private Sub CB_Yes_Click(sender As Object, e As EventArgs) Handles CB_Yes.Click

        ' QstFlg 1 records Yes; the caller reads it after Dispose closes this dialog.
        QstFlg = 1
        Me.Dispose()

    End Sub

    Private Sub CB_No_Click(sender As Object, e As EventArgs) Handles CB_No.Click

        QstFlg = 0
        Me.Dispose()

    End Sub

    Private Sub Btn_Chk_PrstJkn_Click(sender As Object, e As EventArgs) Handles Btn_Chk_PrstJkn.Click

        ' Opens the condition check screen modally, so this dialog waits until it closes.
        frmChkPrstCase.ShowDialog()

    End Sub
End Class
