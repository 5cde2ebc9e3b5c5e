''' <summary>起動時のスプラッシュ画面（製品名とバージョン）。</summary>
Public Class frmSplash
    Inherits Form

    ''' <summary>
    ''' The form is built entirely in code: a borderless white 400×160 window, centred on screen and
    ''' left out of the taskbar, filled by a single label.
    ''' </summary>
    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
        Me.Size = New Size(400, 160)
        Me.BackColor = Color.White
        Dim Lbl As New Label()
        Lbl.Dock = DockStyle.Fill
        Lbl.TextAlign = ContentAlignment.MiddleCenter
        Lbl.Font = New Font("MS UI Gothic", 14.25!)
        Lbl.Text = "鋼管式防波堤4" & vbCrLf & "Ver" & SYSTEM_VER
        Me.Controls.Add(Lbl)
    End Sub
End Class
