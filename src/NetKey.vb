''' <summary>
''' オフライン認証キー（NetKey.DAT）。このプログラムはキーを作らない：どれも拒否を返す。
''' </summary>
Module NetKey
    Public g_Avoid As Boolean = False

    ''' <summary>
    ''' Each function in this module reports refusal: -1 codes, False flags and an empty limit, so
    ''' callers always take the unlicensed path.
    ''' </summary>
    Public Function NetKey_On() As Integer
        Return -1
    End Function

    Public Function NetKey_Check(ByRef okFlg As Boolean) As Integer
        okFlg = False
        Return -1
    End Function

    Public Function NetKey_Avoid() As Boolean
        Return False
    End Function

    Public Function NetKey_Limit(ByRef okFlg As Boolean) As String
        okFlg = False
        Return ""
    End Function

    ''' <summary>
    ''' The body is empty, so no key is written.
    ''' </summary>
    Public Sub NetKey_Create(ByVal limit As String)
    End Sub
End Module
