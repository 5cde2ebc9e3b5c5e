Public Class frmRslt_Para
    Inherits Form
    Friend WithEvents PrstTabCon As New TabControl
    Public GridofPrstRslt() As AEC_GRID
    Public Shared Sub Cal_Prst_Main(ByVal no As Integer)
    End Sub
    Public Sub Set_Grid_PrstRst_Data(ByVal no As Integer)
    End Sub
    Public Sub Save_Prst_Rslt()
    End Sub
End Class
