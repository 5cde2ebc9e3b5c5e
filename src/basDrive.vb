''' <summary>
''' VB の ChDrive はドライブ文字の無いパス（Windows 以外）で例外になるので、Windows 以外では何もしない。
''' </summary>
Module basDrive
    Public Sub ChDrive(ByVal Drive As String)
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then FileSystem.ChDrive(Drive)
    End Sub
End Module
