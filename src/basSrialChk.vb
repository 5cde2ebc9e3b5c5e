' Checks a serial number, showing a message box for each rule it breaks, and returns True only if
' no check failed. Option Compare Text makes the prefix comparison ignore letter case.
Option Compare Text

Module basSrialChk
#Region "シリアル番号のチェック"

    '===============================================================
    '　機能：シリアル番号の桁数と先頭文字をチェックする
    '　戻値：True=正常 / False=エラー
    '　備考：
    '
    '    作成日：2021/09/24
    '===============================================================
    Public Function funChkSrial(sno As String)
        ' Starts True and is only ever cleared, so both checks run and each can show its own
        ' message before the result is returned.
        Dim FncReturn As Object
        FncReturn = True

        '桁数のチェック
        If Len(sno) < 12 Then
            MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰは12桁です", MsgBoxStyle.OkOnly, "ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ")
            FncReturn = False
        End If
        ' The prefix check runs only when HaspChk.NetMode is 0. In any other mode, any prefix
        ' passes.
        If HaspChk.NetMode = 0 Then
            If Mid(sno, 1, 5) <> "PPPPS" And Mid(sno, 1, 5) <> "WPTB4" Then
                MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ", MsgBoxStyle.OkOnly, "ｴﾗｰ")
                FncReturn = False
            End If
        End If
        funChkSrial = FncReturn
    End Function
#End Region

End Module
