Option Compare Text

''' <summary>
''' ヘルプ－バージョン情報：製品名、バージョン、ライセンスの状態（SP_MODE = -1 は評価版）。
''' 『ユーザー登録』でユーザー登録画面（FrmSrial）を開く。
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With the current constants this shows Ver1.71.06（データバージョン 17106）.
        Lbl_Ver.Text = "Ver" & SYSTEM_VER & "（データバージョン " & CStr(SYS_VER_NUM) & "）"
        Call Dsp_License()
    End Sub

    ''' <summary>ライセンスの状態を表示する。</summary>
    Private Sub Dsp_License()
        ' Any SP_MODE other than -1 is treated as registered and shows the stored serial number.
        If SP_MODE = -1 Then
            Lbl_License.Text = "評価版"
        Else
            Lbl_License.Text = "シリアルNo " & Srial_No
        End If
    End Sub

    Private Sub Btn_Srial_Click(sender As Object, e As EventArgs) Handles Btn_Srial.Click
        ' Dsp_License runs again once the dialog has closed, so any change the dialog made to
        ' SP_MODE or Srial_No appears at once.
        FrmSrial.ShowDialog()
        Call Dsp_License()
    End Sub

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        Me.Close()
    End Sub
End Class
