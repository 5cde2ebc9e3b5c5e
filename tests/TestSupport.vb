' テストの共通部分：画面（WinForms）を使うので並列実行しない。作業フォルダはプログラムの出力フォルダ。
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestSupport
    ''' <summary>プログラムの出力フォルダ（データファイルと外部プログラムのある所）。</summary>
    Public ReadOnly Property OutDir As String
        Get
            Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "out"))
        End Get
    End Property

    ''' <summary>最初の起動で開いた画面（メッセージボックスなど）。</summary>
    Public StartDialogs As List(Of String)

    ''' <summary>起動と同じ手順でメイン画面を作り、Load まで実行する（作業フォルダ = 出力フォルダ）。</summary>
    Public Function StartMain() As frmMain
        Directory.SetCurrentDirectory(OutDir)
        If StartDialogs IsNot Nothing Then Return Global.VELNONIA.My.MyProject.Forms.frmMain
        Using w As New DialogWatcher()
            Dim f As frmMain = Global.VELNONIA.My.MyProject.Forms.frmMain
            f.Show()
            Application.DoEvents()
            StartDialogs = w.Seen
            Return f
        End Using
    End Function
End Module

''' <summary>
''' テスト中に開くモーダル画面（メッセージボックスを含む）を記録して閉じる。
''' Press に文字を与えると、その文字を含むボタンを押して閉じる。
''' </summary>
Public Class DialogWatcher
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Public Press As String = ""
    Private WithEvents T As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal press As String = "")
        Me.Press = press
        T.Start()
    End Sub

    Private Sub T_Tick(sender As Object, e As EventArgs) Handles T.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal Then Continue For
            Dim texts As New List(Of String) From {f.Text}
            Dim btn As Button = Nothing
            For Each c As Control In AllControls(f)
                If TypeOf c Is Label OrElse TypeOf c Is TextBox Then texts.Add(c.Text)
                If Press <> "" AndAlso TypeOf c Is Button AndAlso c.Text.Contains(Press) Then btn = CType(c, Button)
            Next
            Seen.Add(String.Join(" ", texts))
            If btn IsNot Nothing Then btn.PerformClick()
            If f.Visible Then f.Close()
        Next
    End Sub

    Private Shared Iterator Function AllControls(ByVal p As Control) As IEnumerable(Of Control)
        For Each c As Control In p.Controls
            Yield c
            For Each d In AllControls(c)
                Yield d
            Next
        Next
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        T.Stop()
        T.Dispose()
    End Sub
End Class
