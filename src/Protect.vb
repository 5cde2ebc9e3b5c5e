' Holds the program's shared licensing and registration state: the mode flag SP_MODE, fixed code
' constants, a key table, a serial number, and user ID, password, name, renewal and PC-count
' fields. Sp_Pro_Menu_Check in sppckmnu.vb reads SP_MODE, and -1 there means evaluation mode.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32

Module Protect
    Public Const Protect_Sw As Integer = 1
    ''' <summary>
    ''' Not initialised here, so it starts at 0, which the menu check treats as a full mode that
    ''' enables every gated item.
    ''' </summary>
    Public SP_MODE As Integer

    ''' <summary>パスワード</summary>
    Public Const gPassName As String = "WPTB4"
    ''' <summary>起動管理制御キ1</summary>
    Public Const Cheng_Code As String = "FJW3P12AYVRCXZ8IM9UGKQH7TLE0546ODNBS"
    ''' <summary>管理キー</summary>
    Public key_tbl(36) As String
    ''' <summary>シリアル番号</summary>
    Public Srial_No As String
    ''' <summary>非ネットモード</summary>
    Public Const ModeNotNet As Boolean = False
    ''' <summary>非ネットモード（ネット）</summary>
    Public g_WebLicense As AECLicense2.Class1
    ''' <summary>ユーザIDCODE</summary>
    Public g_UserID As String
    ''' <summary>ユーザパスワード</summary>
    Public g_UserPass As String
    ''' <summary>ユーザ名</summary>
    Public g_UserName As String
    ''' <summary>更新期限</summary>
    Public g_PDC As Integer
    ''' <summary>使用PC台数</summary>
    Public g_UserPcno As String


End Module
