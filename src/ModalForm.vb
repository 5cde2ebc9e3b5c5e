''' <summary>
''' 自分のボタン処理で Dispose して閉じるダイアログ（次回は既定インスタンスが新しく作られる）の基底。
''' Mono ではそうして閉じると ShowDialog が ObjectDisposedException を出し、他の画面が使用不可のまま
''' 残るので、Windows と同じく閉じた時の結果を返し、開く前に使えた画面を使えるように戻す。
''' </summary>
Public Class ModalForm
    Inherits Form

    Public Shadows Function ShowDialog() As DialogResult
        ' Forms that are enabled now are listed before ShowDialog disables them, so only these are
        ' enabled again afterwards and forms that were already disabled stay disabled.
        Dim others As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot Me AndAlso f.Enabled).ToList()
        Try
            Return MyBase.ShowDialog()
        Catch ex As ObjectDisposedException When IsDisposed
            Return DialogResult
        Finally
            For Each f As Form In others
                If Not f.IsDisposed Then f.Enabled = True
            Next
        End Try
    End Function
End Class
