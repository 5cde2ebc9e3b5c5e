' Shows a modal notice dialog. The caller passes a date string, a day count and a flag through the
' ShowDialog overload, which stores them in fields. The Load handler then uses those fields to
' fill the labels and the checkbox.
Option Compare Text

Public Class FrmExpiry
    Private oDays As Integer
    Private oEMsw As String
    Private oDate As String

    Public Overloads Function ShowDialog(ByVal Owner As IWin32Window,
        ByVal wDate As String, ByVal wDays As Integer, ByVal wEMsw As String) As DialogResult    'V1.01 Overloads追加
        ' These fields must be set before MyBase.ShowDialog runs, because the Load handler reads
        ' them.
        oDays = wDays
        oEMsw = wEMsw
        oDate = wDate
        Return MyBase.ShowDialog(Owner)
    End Function

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FrmExpiry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centres the form within the primary screen's working area.
        Me.Top = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height / 2 - Me.Height / 2
        Me.Left = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width / 2 - Me.Width / 2

        Me.Text = "お知らせ"
        PictureBox1.Image = SystemIcons.Information.ToBitmap()
        LblDays.Text = oDays & "日"
        ' oDate must parse as a date, or DateValue throws while the form loads.
        LblLMdate.Text = Format(DateValue(oDate), "yyyy年MM月dd日")

        LblProduct.Text = My.Application.Info.ProductName
        ' Only the exact string "1" ticks the box; any other value, including Nothing, leaves it
        ' clear.
        If oEMsw = "1" Then
            ChkView.CheckState = CheckState.Checked
        Else
            ChkView.CheckState = CheckState.Unchecked
        End If
    End Sub
End Class
