' Runs every brute-force calculation case on a BackgroundWorker while showing progress. Load sizes
' the bar to Eltenia.Prst.CalNum and starts the worker. DoWork calls frmRslt_Para.Cal_Prst_Main
' for each case and reports the completed count. ProgressChanged then updates the bar, the label
' and the result grid for that case. RunWorkerCompleted shows the outcome and swaps Cancel for OK,
' which saves the results and reloads the base file.
Option Compare Text
Public Class frmProgBar

    Private Sub frmBackGroundWork_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ProgressChanged イベントを発生させる
        BackgroundWorker1.WorkerReportsProgress = True

        ' キャンセルをサポートする
        BackgroundWorker1.WorkerSupportsCancellation = True

        ' ProgressBar1 の初期化
        ProgressBar1.Minimum = 0
        ' Maximum equals the case count, so the count reported after each case maps directly onto
        ' Value.
        ProgressBar1.Maximum = Eltenia.Prst.CalNum
        ProgressBar1.Value = 0

        Lbl_Status.Text = "実行中"

        Lbl_Progress.Text = ""

        Btn_OK.Visible = False
        Btn_Cancel.Visible = True

        ' バックグラウンド処理の実行

        ' DoWork イベントの発生
        BackgroundWorker1.RunWorkerAsync(Eltenia.Prst.CalNum)

    End Sub

    Private Sub BackgroundWorker1_DoWork( _
        ByVal sender As Object, _
        ByVal e As System.ComponentModel.DoWorkEventArgs) _
        Handles BackgroundWorker1.DoWork

        ' イベントを発生させたオブジェクト (BackgroundWorker1)
        Dim bgWorker As System.ComponentModel.BackgroundWorker
        bgWorker = CType(sender, System.ComponentModel.BackgroundWorker)

        ' Cancellation is checked only between cases, so a cancel during Cal_Prst_Main takes
        ' effect after that case finishes.
        For i As Integer = 0 To Eltenia.Prst.CalNum - 1

            ' キャンセルの確認
            If bgWorker.CancellationPending = True Then

                ' キャンセル処理の設定
                e.Cancel = True

                Exit Sub

            End If

            ' 処理
            frmRslt_Para.Cal_Prst_Main(i)

            ' CalDoNum holds the number of finished cases, so after a cancel it keeps the last
            ' completed count.
            Eltenia.Prst.CalDoNum = i + 1

            ' カウント更新をレポートする
            ' ProgressChanged イベントの発生
            bgWorker.ReportProgress(i + 1)

        Next

        ' 終了時に設定する値
        e.Result = "処理完了"

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged( _
            ByVal sender As Object, _
            ByVal e As System.ComponentModel.ProgressChangedEventArgs) _
            Handles BackgroundWorker1.ProgressChanged

        ' ProgressPercentage carries the completed case count, not a percentage; for example, 3
        ' means the case at index 2 just finished.
        Dim intValue As Integer = CType(e.ProgressPercentage, Integer)

        ProgressBar1.Value = intValue

        Lbl_Status.Text = "実行中"
        Lbl_Progress.Text = intValue.ToString & "/" & Eltenia.Prst.CalNum

        ' Switches the result tab to the grid that holds the finished case, then fills its row.
        frmRslt_Para.PrstTabCon.SelectedIndex = Eltenia.Prst.Cs(intValue - 1).Grid.ID
        Me.Text = "総当たり計算を実行中です"
        frmRslt_Para.Set_Grid_PrstRst_Data(intValue - 1)
        ' Past row 21 the grid scrolls down one row per case so the newest row stays visible;
        ' otherwise it stays at the top.
        If Eltenia.Prst.Cs(intValue - 1).Grid.RowNo > 21 Then
            frmRslt_Para.GridofPrstRslt(Eltenia.Prst.Cs(intValue - 1).Grid.ID).FirstDisplayedScrollingRowIndex += 1
        Else
            frmRslt_Para.GridofPrstRslt(Eltenia.Prst.Cs(intValue - 1).Grid.ID).FirstDisplayedScrollingRowIndex = 0
        End If


    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted( _
            ByVal sender As Object, _
            ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
            Handles BackgroundWorker1.RunWorkerCompleted

        ' A cancelled run is tested first; no error with a non-empty Result counts as complete,
        ' and anything else as abnormal.
        If e.Cancelled Then
            Me.Text = "総当たり計算を中止しました"
            Lbl_Status.Text = "中止"
        ElseIf e.Error Is Nothing AndAlso e.Result.ToString <> String.Empty Then
            Me.Text = "総当たり計算が完了しました"
            Lbl_Status.Text = e.Result.ToString
        Else
            Me.Text = "総当たり計算が異常終了しました"
            Lbl_Status.Text = "異常終了"
        End If

        ' OK replaces Cancel only after completion, so saving cannot start while the worker runs.
        Btn_OK.Visible = True
        Btn_Cancel.Visible = False

    End Sub

    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click

        ' 非同期動作の中止
        BackgroundWorker1.CancelAsync()

    End Sub

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click

        Dim strSavFile As String
        Dim blnDataread As Boolean

        frmRslt_Para.Save_Prst_Rslt()

        strSavFile = ELTENIA_PATH & "\ELTENIA_WIN_BASEPRST.CAL"
        blnDataread = System.IO.File.Exists(strSavFile)
        ' If the base calculation file is missing, the form stays open and nothing is reloaded.
        If blnDataread = False Then
            MsgBox("「ELTENIA_WIN_BASEPRST.CAL」がないため読み込みできません")
            Exit Sub
        Else
            OpenFile_ws4(strSavFile)


            ' Closes this form and disposes the result form before clicking the results display
            ' button on frmTabPara.
            Me.Close()
            frmRslt_Para.Dispose()
            frmTabPara.Btn_Dis_ParaRlst.PerformClick()
        End If

    End Sub
End Class
