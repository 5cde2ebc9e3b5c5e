' Stand-in for the Superpro dongle class. There is no dongle here: every call answers
' "unit not found", so the program stays in evaluation mode.
Public Class Superpro
    Implements IDisposable

    Public Const SP_UNIT_NOT_FOUND As Integer = 3

    Public Function RNBOsproFormatPacket(ByVal size As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    Public Function RNBOsproInitialize() As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    Public Function RNBOsproSetContactServer(ByVal server As String) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    ''' <summary>
    ''' Answers SP_UNIT_NOT_FOUND for any developer ID without searching, whereas the real SuperPro
    ''' client looks for an attached key with that ID.
    ''' </summary>
    Public Function RNBOsproFindFirstUnit(ByVal developerId As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    Public Function RNBOsproFindNextUnit() As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    Public Function RNBOsproRead(ByVal address As Integer, ByRef data As Integer) As Integer
        data = 0
        Return SP_UNIT_NOT_FOUND
    End Function

    Public Function RNBOsproWrite(ByVal writePassword As Integer, ByVal address As Short, ByVal data As Integer, ByVal accessCode As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    Public Function RNBOsproDecrement(ByVal writePassword As Integer, ByVal address As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
