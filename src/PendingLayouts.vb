' TEMPORARY: empty layout routines so the build compiles; each moves into its form when written.
Partial Public Class frmTabNami
    Private Sub Set_Grid_Wave_Goda(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_Wave_KroHro(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_Wave_OkiNami(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_WPow(ByVal Grid As AEC_GRID)
    End Sub
End Class
Partial Public Class frmTabGnk
    Private Sub Set_Grid_Wsg_Goda(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_Wsg_KroHro(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_Wsg_OkiNami(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_Whg_Goda(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_Whg_KroHro(ByVal Grid As AEC_GRID)
    End Sub
    Private Sub Set_Grid_Whg_OkiNami(ByVal Grid As AEC_GRID)
    End Sub
End Class
Partial Public Class frmTabHoka
    Private Sub Set_Grid_GPow(ByVal Grid As AEC_GRID)
    End Sub
End Class
