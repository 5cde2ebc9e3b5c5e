' PLACEHOLDER (being written): stand-in for AutoVerUp.exe.
Module Program
    Function Main() As Integer
        Return 0
    End Function
End Module
