' Stand-ins for the Windows DLL functions the program declares: shell32 ShellExecute and
' FindExecutable, user32 GetDesktopWindow, and the dongle driver AECHSP32.DLL (HaspLogIn,
' HaspLogOut). The shell calls hand documents and URLs to this desktop's opener (xdg-open);
' the dongle driver always refuses.
Public Module WinApi

    ''' <summary>The desktop's document opener, as the Windows shell's file associations.</summary>
    Public Opener As String = "xdg-open"

    ''' <summary>A Windows path (backslashes, relative to dir or the working folder) as a path here.</summary>
    Public Function LocalPath(ByVal file As String, ByVal dir As String) As String
        If file Is Nothing Then Return ""
        If file.Contains("://") Then Return file
        Dim p As String = file.Replace("\"c, "/"c)
        If Not p.StartsWith("/") Then
            Dim d As String = If(String.IsNullOrEmpty(dir), IO.Directory.GetCurrentDirectory(), dir.Replace("\"c, "/"c))
            p = IO.Path.Combine(d, p)
        End If
        Return p
    End Function

    ''' <summary>The full path of the opener, or "" when it is not on PATH.</summary>
    Private Function OpenerPath() As String
        If Opener.Contains("/") Then Return If(IO.File.Exists(Opener), Opener, "")
        For Each d As String In If(Environment.GetEnvironmentVariable("PATH"), "").Split(":"c)
            If d <> "" AndAlso IO.File.Exists(IO.Path.Combine(d, Opener)) Then Return IO.Path.Combine(d, Opener)
        Next
        Return ""
    End Function

    ''' <summary>Opens a document or URL; above 32 on success, 2 when the file is missing, 31 with no opener.</summary>
    Public Function ShellExecute(ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        Dim target As String = LocalPath(lpFile, lpDirectory)
        If Not target.Contains("://") AndAlso Not IO.File.Exists(target) Then Return 2
        Dim exe As String = OpenerPath()
        If exe = "" Then Return 31
        Try
            Dim psi As New ProcessStartInfo(exe, """" & target & """")
            psi.UseShellExecute = False
            Process.Start(psi)
            Return 42
        Catch
            Return 31
        End Try
    End Function

    ''' <summary>The program that opens lpFile (the opener) in lpResult; above 32 on success.</summary>
    Public Function FindExecutable(ByVal lpFile As String, ByVal lpDirectory As String, ByVal lpResult As System.Text.StringBuilder) As Integer
        If Not IO.File.Exists(LocalPath(lpFile, lpDirectory)) Then Return 2
        Dim exe As String = OpenerPath()
        If exe = "" Then Return 31
        lpResult.Length = 0
        lpResult.Append(exe)
        Return 42
    End Function

    ''' <summary>There is no window handle to give here.</summary>
    Public Function GetDesktopWindow() As Integer
        Return 0
    End Function

    ''' <summary>The dongle driver: no dongle, always refuses.</summary>
    Public Function HaspLogIn(ByVal SeedCode As Integer, ByVal ProgramNum As Integer, ByVal pass1 As Integer, ByVal pass2 As Integer, ByVal RetValue1 As Integer, ByVal RetValue2 As Integer, ByVal RetValue3 As Integer, ByVal RetValue4 As Integer) As Integer
        Return -1
    End Function

    Public Function HaspLogOut(ByVal SeedCode As Integer, ByVal ProgramNum As Integer, ByVal pass1 As Integer, ByVal pass2 As Integer, ByVal RetValue1 As Integer, ByVal RetValue2 As Integer, ByVal RetValue3 As Integer, ByVal RetValue4 As Integer, ByVal LoginMode As Integer) As Integer
        Return -1
    End Function

End Module
