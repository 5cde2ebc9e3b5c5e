' Declares a private structure holding an integer np and parallel x and y arrays of doubles.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Structure work_jyobuko
        Public np As Integer
        Public x() As Double
        Public y() As Double

        ''' <summary>
        ''' Call before use, because array fields start as Nothing; ReDim(50) gives 51 elements
        ''' each, indices 0 to 50.
        ''' </summary>
        Public Sub Init()
            ReDim x(50)
            ReDim y(50)
        End Sub
    End Structure
End Class
