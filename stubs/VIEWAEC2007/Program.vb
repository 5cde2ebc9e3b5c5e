' Stand-in for VIEWAEC2007.EXE, the maker's report viewer, which is not available here. Started by
' 帳票印刷 (frmMain.MenuItem_Print_Click) as "VIEWAEC2007.EXE /NotEdit /PDTOPEN": /PDTOPEN opens the
' report data (*.pdt, Shift-JIS text written by wkbprn.exe) of the working folder, /NotEdit shows it
' read-only. A file name given instead of /PDTOPEN is opened. The program waits until the window is closed.
Module Program
    <STAThread>
    Function Main(args() As String) As Integer
        Dim fn As String = ""
        For Each a As String In args
            If a.ToUpper() = "/PDTOPEN" Then
                fn = Directory.GetFiles(".", "*.pdt").OrderBy(Function(x) x).FirstOrDefault()
            ElseIf Not a.StartsWith("/") Then
                fn = a
            End If
        Next
        Dim txt As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .WordWrap = False,
            .Font = New Font(FontFamily.GenericMonospace, 10), .ReadOnly = args.Any(Function(a) a.ToUpper() = "/NOTEDIT")}
        Dim frm As New Form With {.Text = "帳票ビューア", .Width = 1000, .Height = 720}
        If fn <> "" AndAlso File.Exists(fn) Then
            txt.Text = File.ReadAllText(fn, Text.Encoding.GetEncoding("Shift-JIS")).Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            frm.Text &= " - " & Path.GetFileName(fn)
        Else
            txt.Text = "帳票データ (*.pdt) がありません"
        End If
        txt.Select(0, 0)
        frm.Controls.Add(txt)
        Application.Run(frm)
        Return 0
    End Function
End Module
