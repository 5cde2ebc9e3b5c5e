' TEMPORARY: empty layout routines so the build compiles; each moves into its form when written.
Partial Public Class frmTabJbko
    Private Sub Set_Grid_Jbk(ByVal Grid As AEC_GRID)
    End Sub
End Class
Partial Public Class frmTabDos
    Private Sub Set_Grid_Doso(ByVal Grid As AEC_GRID)
    End Sub
End Class
Partial Public Class frmTabCal
    Private Sub Set_Grid_CalJoken(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_KuiTob(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_D_Pos(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_KuiSeko(ByVal Grid As AEC_GRID)
    End Sub
End Class
Partial Public Class frmTabHky
    Private Sub Set_Grid_Hkyo_Check(ByVal Grid As AEC_GRID, ByVal k_n As Integer)
    End Sub
End Class
Partial Public Class frmTabHky_Kui
    Private Sub Set_Grid_Hkyo_C(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_Hkyo_S(ByVal Grid As AEC_GRID)
    End Sub
End Class
Partial Public Class frmTabKui
    Public Sub Set_Grid_Fsk(ByVal Grid As AEC_GRID, ByVal sw As Integer)
    End Sub
End Class
