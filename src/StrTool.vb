''' <summary>
''' 数値の文字列化。ファイルは Val(Mid(..)) と Split(" ") で読み戻されるので、小数点は常に "." とする。
''' </summary>
Public Module StrTool

    ''' <summary>value を書式 fmt で文字列にし、width 桁まで左を空白で埋める（切り詰めない）。</summary>
    Public Function ValToStr(ByVal value As Double, ByVal fmt As String, Optional ByVal width As Integer = 0) As String
        Return value.ToString(fmt, Globalization.CultureInfo.InvariantCulture).PadLeft(width)
    End Function

    ''' <summary>value を書式 fmt で文字列にし、後ろに空白を一つ付ける。</summary>
    Public Function ValToStrB(ByVal value As Double, ByVal fmt As String) As String
        Return value.ToString(fmt, Globalization.CultureInfo.InvariantCulture) & " "
    End Function

End Module
