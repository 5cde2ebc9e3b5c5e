' PLACEHOLDER (being written): stand-in for VIEWAEC2007.exe.
Module Program
    Function Main() As Integer
        Return 0
    End Function
End Module
