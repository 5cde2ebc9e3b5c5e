''' <summary>バージョン。SYS_VER_NUM はデータファイルの１行目に書くデータバージョン。</summary>
Public Module SysVer
    Public Const SYS_VER_NUM As Integer = 17106
    ''' <summary>
    ''' These are the same digits as SYS_VER_NUM: 17106 reads as 1.71.06.
    ''' </summary>
    Public Const SYSTEM_VER As String = "1.71.06"
    Public Const SW_SHOW As Integer = 5
End Module
