' Stand-in for the web licence client AECLicense2.Class1. There is no licence server here:
' every call refuses (login1 and logout -1, lock/hms/Avoid False, ymd no licence date).
Namespace Global.AECLicense2

    Public Class Class1
        Public Function login1(ByVal prod As Integer, ByVal pass As String, ByVal serial As String, ByVal uid As String, ByVal pkey As String, ByVal uname As String, ByVal pcno As String, ByVal mode As Integer) As Integer
            Return -1
        End Function

        Public Function logout(ByVal prod As Integer, ByVal pass As String, ByVal serial As String, ByVal uid As String, ByVal pkey As String, ByVal uname As String) As Integer
            Return -1
        End Function

        Public Function lock(ByVal prod As Integer, ByVal pass As String, ByVal serial As String, ByVal uid As String, ByVal pkey As String, ByVal uname As String) As Boolean
            Return False
        End Function

        Public Function hms(ByVal prod As Integer, ByVal pass As String, ByVal serial As String, ByVal uid As String, ByVal pkey As String, ByVal uname As String, ByRef remainDay As Long, ByRef msg As String, ByRef modeFlag As Integer) As Boolean
            remainDay = 0
            msg = ""
            modeFlag = 0
            Return False
        End Function

        Public Function ymd(ByVal prod As Integer, ByVal pass As String, ByVal serial As String, ByVal uid As String, ByVal pkey As String, ByVal uname As String, ByRef lmDate As String, ByRef tdDate As String, ByRef modeFlag As Integer) As Boolean
            modeFlag = 0
            Return False
        End Function

        Public Function Avoid(ByVal prod As Integer, ByVal pass As String, ByVal serial As String, ByVal uid As String, ByVal pkey As String, ByVal uname As String) As Boolean
            Return False
        End Function

        Public Function getMd5Hash(ByVal input As String) As String
            Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                Dim b() As Byte = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(If(input, "")))
                Dim sb As New System.Text.StringBuilder()
                For Each x As Byte In b
                    sb.Append(x.ToString("x2"))
                Next
                Return sb.ToString()
            End Using
        End Function
    End Class

End Namespace
