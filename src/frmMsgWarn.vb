' Shows a yes/no dialog for the shared message QstMsgMoji, sizing the label and form to the
' message's longest line and line count, then centring over frmMain. Clicking a button stores the
' answer in the shared QstFlg (1 for yes, 0 for no) and disposes the form, so callers read QstFlg
' after it closes.
Option Compare Text


Public Class frmMsgWarn
    Dim ErMoji As String

    Private Sub frmQuestion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Short
        Dim Wdh As Single
        Dim Cnt As Short
        Dim Posi(0 To 0) As Short

        Lbl_gm.Text = QstMsgMoji

        ' Posi gets 1, then each vbCr position, then one past the end, so adjacent gaps give line
        ' widths: "ab" & vbCr & "c" gives Posi 1,3,5, so Cnt=2 and widths 2,2.
        Posi(0) = 1
        Cnt = 0
        For i = 1 To Len(QstMsgMoji)
            If Mid(QstMsgMoji, i, 1) = vbCr Then
                Cnt = Cnt + 1
                ReDim Preserve Posi(0 To Cnt)
                Posi(Cnt) = i
            End If
        Next i
        Cnt = Cnt + 1
        ReDim Preserve Posi(0 To Cnt)
        Posi(Cnt) = i

        If Cnt = 1 Then
            ErMoji = QstMsgMoji
        Else
            ErMoji = Mid(QstMsgMoji, 1, Posi(1) - 1)
        End If

        For i = 0 To Cnt - 1
            If Wdh < Posi(i + 1) - Posi(i) Then
                Wdh = Posi(i + 1) - Posi(i)
            End If
        Next i

        Lbl_gm.Width = Lbl_gm.Font.SizeInPoints * Wdh * 4 / 3
        ' A single-line message gets three line heights; longer messages get Cnt+1.
        If Cnt = 1 Then
            Lbl_gm.Height = Lbl_gm.Font.SizeInPoints * (Cnt + 2) * 4 / 3
        Else
            Lbl_gm.Height = Lbl_gm.Font.SizeInPoints * (Cnt + 1) * 4 / 3
        End If
        Me.Width = Lbl_gm.Width + 100
        Me.Height = Lbl_gm.Height + 120
        CB_Yes.Left = Me.Width / 2 - CB_Yes.Width - 2
        CB_Yes.Top = Lbl_gm.Height + 40
        CB_No.Left = Me.Width / 2 + 2
        CB_No.Top = Lbl_gm.Height + 40

        Me.Location = New Point(frmMain.Location.X + (frmMain.Width - Me.Width) \ 2, frmMain.Location.Y + (frmMain.Height - Me.Height) \ 2)
    End Sub

    Private Sub CB_Yes_Click(sender As Object, e As EventArgs) Handles CB_Yes.Click
        QstFlg = 1
        Me.Dispose()
    End Sub

    Private Sub CB_No_Click(sender As Object, e As EventArgs) Handles CB_No.Click
        QstFlg = 0
        Me.Dispose()
    End Sub

    Private Sub Btn_Chk_PrstJkn_Click(sender As Object, e As EventArgs)
        frmChkPrstCase.ShowDialog()

    End Sub
End Class
