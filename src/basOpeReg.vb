Imports Microsoft.Win32

''' <summary>ユーザー毎のレジストリ値（HKEY_CURRENT_USER）の読み書き。無い時は "" / 0。</summary>
Public Module basOpeReg

    ''' <summary>
    ''' A missing key, a missing value or any exception gives "", and CStr turns a stored number
    ''' into its text.
    ''' </summary>
    Public Function GetRegValue(ByVal subKey As String, ByVal name As String) As String
        Try
            Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(subKey)
                If k Is Nothing Then Return ""
                Return CStr(k.GetValue(name, ""))
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' A missing key or value gives 0, and a value that CInt cannot convert, such as non-numeric
    ''' text, throws inside the Try and also gives 0.
    ''' </summary>
    Public Function GetRegWORD(ByVal subKey As String, ByVal name As String) As Integer
        Try
            Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(subKey)
                If k Is Nothing Then Return 0
                Return CInt(k.GetValue(name, 0))
            End Using
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' CreateSubKey opens the key or creates it together with any missing parents, and Nothing is
    ''' stored as "". Errors are swallowed, so a failed write gives no sign.
    ''' </summary>
    Public Sub SetRegValue(ByVal subKey As String, ByVal name As String, ByVal value As String)
        Try
            Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(subKey)
                k.SetValue(name, If(value, ""), RegistryValueKind.String)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The value is stored as a 32-bit DWord, and errors are swallowed in the same way as in
    ''' SetRegValue.
    ''' </summary>
    Public Sub SetRegWORD(ByVal subKey As String, ByVal name As String, ByVal value As Integer)
        Try
            Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(subKey)
                k.SetValue(name, value, RegistryValueKind.DWord)
            End Using
        Catch ex As Exception
        End Try
    End Sub

End Module
