' Gathers this form's separately named panels, text boxes, combo boxes, buttons and check boxes
' into indexed arrays so loops can handle them, then fills the combo boxes with their choice
' lists. Set_Control_Kui does the gathering and links a 2-by-3 grid array whose first row comes
' from frmTabHky and whose second comes from this form. It then calls the Set_Cmb_ helpers for
' each of three column groups. Each helper clears a combo box and refills it, two of them from the
' lists in Eltenia.kus, so those lists must be filled before this runs.
Option Strict On

Partial Public Class frmTabKui
    Inherits System.Windows.Forms.Form

    Sub Set_Control_Kui()
        ' ReDim without Preserve discards whatever these arrays held before, so every call
        ' rebuilds them from scratch.
        ReDim Pnl_gm04(6)
        Pnl_gm04(0) = Pnl_gm0400
        Pnl_gm04(1) = Pnl_gm0401
        Pnl_gm04(2) = Pnl_gm0402
        Pnl_gm04(3) = Pnl_gm0403

        Pnl_gm04(6) = Pnl_gm0406

        ' The twelve panels 0410 to 0421 are interleaved across four arrays. For slot i, the B1,
        ' Ku, Hk and B2 arrays hold Pnl_gm04(10+4i) through Pnl_gm04(13+4i), so slot 1 gets 0414,
        ' 0415, 0416 and 0417.
        ReDim Pnl_gmB1(2)
        ReDim Pnl_gmKu(2)
        ReDim Pnl_gmHk(2)
        ReDim Pnl_gmB2(2)

        Pnl_gmB1(0) = Pnl_gm0410
        Pnl_gmB1(1) = Pnl_gm0414
        Pnl_gmB1(2) = Pnl_gm0418

        Pnl_gmKu(0) = Pnl_gm0411
        Pnl_gmKu(1) = Pnl_gm0415
        Pnl_gmKu(2) = Pnl_gm0419

        Pnl_gmHk(0) = Pnl_gm0412
        Pnl_gmHk(1) = Pnl_gm0416
        Pnl_gmHk(2) = Pnl_gm0420

        Pnl_gmB2(0) = Pnl_gm0413
        Pnl_gmB2(1) = Pnl_gm0417
        Pnl_gmB2(2) = Pnl_gm0421

        ReDim Pnl_Fsk1(2)
        Pnl_Fsk1(0) = Pnl_gm0439
        Pnl_Fsk1(1) = Pnl_gm0440
        Pnl_Fsk1(2) = Pnl_gm0441

        ReDim Cmb_gm040(41)
        ReDim Txt_gm040(56)
        ReDim Btn_gm040(2)
        ReDim Chk_gm040(2)

        ' Text box indices run one below the control number, so Txt_gm040(n) holds Txt_gm04(n+1)
        ' and slot 44 holds Txt_gm0445. The combo boxes below keep the index equal to the number.
        Txt_gm040(00) = Txt_gm0401
        Txt_gm040(01) = Txt_gm0402
        Txt_gm040(02) = Txt_gm0403
        Txt_gm040(03) = Txt_gm0404
        Txt_gm040(04) = Txt_gm0405
        Txt_gm040(05) = Txt_gm0406
        Txt_gm040(06) = Txt_gm0407
        Txt_gm040(07) = Txt_gm0408
        Txt_gm040(08) = Txt_gm0409
        Txt_gm040(09) = Txt_gm0410
        Txt_gm040(10) = Txt_gm0411
        Txt_gm040(11) = Txt_gm0412
        Txt_gm040(12) = Txt_gm0413
        Txt_gm040(13) = Txt_gm0414
        Txt_gm040(14) = Txt_gm0415
        Txt_gm040(15) = Txt_gm0416
        Txt_gm040(16) = Txt_gm0417
        Txt_gm040(17) = Txt_gm0418
        Txt_gm040(18) = Txt_gm0419
        Txt_gm040(19) = Txt_gm0420
        Txt_gm040(20) = Txt_gm0421
        Txt_gm040(21) = Txt_gm0422
        Txt_gm040(22) = Txt_gm0423
        Txt_gm040(23) = Txt_gm0424
        Txt_gm040(24) = Txt_gm0425
        Txt_gm040(25) = Txt_gm0426
        Txt_gm040(26) = Txt_gm0427
        Txt_gm040(27) = Txt_gm0428
        Txt_gm040(28) = Txt_gm0429
        Txt_gm040(29) = Txt_gm0430
        Txt_gm040(30) = Txt_gm0431
        Txt_gm040(31) = Txt_gm0432
        Txt_gm040(32) = Txt_gm0433
        Txt_gm040(33) = Txt_gm0434
        Txt_gm040(34) = Txt_gm0435
        Txt_gm040(35) = Txt_gm0436
        Txt_gm040(36) = Txt_gm0437
        Txt_gm040(37) = Txt_gm0438
        Txt_gm040(38) = Txt_gm0439
        Txt_gm040(39) = Txt_gm0440
        Txt_gm040(40) = Txt_gm0441
        Txt_gm040(41) = Txt_gm0442
        Txt_gm040(42) = Txt_gm0443
        Txt_gm040(43) = Txt_gm0444
        Txt_gm040(44) = Txt_gm0445

        Cmb_gm040(00) = Cmb_gm0400
        Cmb_gm040(01) = Cmb_gm0401
        Cmb_gm040(02) = Cmb_gm0402
        Cmb_gm040(03) = Cmb_gm0403
        Cmb_gm040(04) = Cmb_gm0404
        Cmb_gm040(05) = Cmb_gm0405
        Cmb_gm040(06) = Cmb_gm0406
        Cmb_gm040(07) = Cmb_gm0407
        Cmb_gm040(08) = Cmb_gm0408
        Cmb_gm040(09) = Cmb_gm0409
        Cmb_gm040(10) = Cmb_gm0410
        Cmb_gm040(11) = Cmb_gm0411
        Cmb_gm040(12) = Cmb_gm0412
        Cmb_gm040(13) = Cmb_gm0413
        Cmb_gm040(14) = Cmb_gm0414
        Cmb_gm040(15) = Cmb_gm0415
        Cmb_gm040(16) = Cmb_gm0416
        Cmb_gm040(17) = Cmb_gm0417
        Cmb_gm040(18) = Cmb_gm0418
        Cmb_gm040(19) = Cmb_gm0419
        Cmb_gm040(20) = Cmb_gm0420
        Cmb_gm040(21) = Cmb_gm0421
        Cmb_gm040(22) = Cmb_gm0422
        Cmb_gm040(23) = Cmb_gm0423
        Cmb_gm040(24) = Cmb_gm0424
        Cmb_gm040(25) = Cmb_gm0425
        Cmb_gm040(26) = Cmb_gm0426
        Cmb_gm040(27) = Cmb_gm0427
        Cmb_gm040(28) = Cmb_gm0428
        Cmb_gm040(29) = Cmb_gm0429
        Cmb_gm040(30) = Cmb_gm0430
        Cmb_gm040(31) = Cmb_gm0431
        Cmb_gm040(32) = Cmb_gm0432
        Cmb_gm040(33) = Cmb_gm0433
        Cmb_gm040(34) = Cmb_gm0434
        Cmb_gm040(35) = Cmb_gm0435
        Cmb_gm040(36) = Cmb_gm0436
        Cmb_gm040(37) = Cmb_gm0437
        Cmb_gm040(38) = Cmb_gm0438
        Cmb_gm040(39) = Cmb_gm0439
        Cmb_gm040(40) = Cmb_gm0440
        Cmb_gm040(41) = Cmb_gm0441

        Btn_gm040(00) = Btn_gm0400
        Btn_gm040(01) = Btn_gm0401
        Btn_gm040(02) = Btn_gm0402

        Chk_gm040(00) = Chk_gm0400
        Chk_gm040(01) = Chk_gm0401
        Chk_gm040(02) = Chk_gm0402

        ' Row 0 takes the grids from the frmTabHky form instance and row 1 takes this form's own
        ' grids. Set_Grid_Fsk receives the row index as its second argument.
        ReDim Me.GridofFsk(1, 2)

        Me.GridofFsk(0, 0) = frmTabHky.GridofFsk00
        Me.GridofFsk(0, 1) = frmTabHky.GridofFsk01
        Me.GridofFsk(0, 2) = frmTabHky.GridofFsk02
        Me.GridofFsk(1, 0) = GridofFsk10
        Me.GridofFsk(1, 1) = GridofFsk11
        Me.GridofFsk(1, 2) = GridofFsk12
        For i01 As Integer = 0 To 1
            For i02 As Integer = 0 To 2
                Me.Set_Grid_Fsk(Me.GridofFsk(i01, i02), i01)
            Next
        Next

        ' Group i owns a block of twelve combo boxes starting at 12i, plus a separate box at 36+i.
        ' For i = 2, box 38 gets the Yknk list, box 34 the Jkhk list, box 25 the KuiKei list and
        ' box 35 the H_Sers list.
        For i = 0 To 2
            Me.Chk_gm040(i).Checked = True
            Me.Set_Cmb_Yknk(Cmb_gm040(36 + i * 1))
            Me.Set_Cmb_Jkhk(Cmb_gm040(10 + i * 12))
            Me.Set_Cmb_KuiKei(Cmb_gm040(0 + i * 12 + 1))
            Me.Set_Cmb_H_Sers(Cmb_gm040(0 + i * 12 + 11))
        Next

    End Sub
    ''' <summary>
    ''' Fills five fixed entries and preselects the first, so the box never starts empty.
    ''' </summary>
    Private Sub Set_Cmb_Yknk(Cmb As ComboBox)
        Cmb.Items.Clear()
        Cmb.Items.Add("L65x65x8")
        Cmb.Items.Add("L75x75x9")
        Cmb.Items.Add("L100x75x10")
        Cmb.Items.Add("P-T型")
        Cmb.Items.Add("P-P型")

        Cmb.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Sets no SelectedIndex, so after Clear the box is left with no selection (index -1) until the
    ''' user picks one.
    ''' </summary>
    Private Sub Set_Cmb_Jkhk(Cmb As ComboBox)
        Cmb.Items.Clear()
        Cmb.Items.Add("強軸")
        Cmb.Items.Add("弱軸")
    End Sub
    Private Sub Set_Cmb_KuiKei(Cmb As ComboBox)
        Cmb.Items.Clear()
        ' The upper bound is inclusive, giving Kt_Num+1 entries, and "##0.0" keeps one decimal, so
        ' 12.34 shows as "12.3" and 0.5 shows as "0.5".
        For i01 = 0 To Eltenia.kus.Kt_Num
            Cmb.Items.Add(Format(Eltenia.kus.Kt_Kui(i01).Kuikei, "##0.0"))
        Next
        Cmb.SelectedIndex = 0
    End Sub
    Private Sub Set_Cmb_H_Sers(Cmb As ComboBox)
        Cmb.Items.Clear()
        ' The bound excludes Hk_Num, giving Hk_Num entries. If Hk_Num is 0 the list stays empty
        ' and setting SelectedIndex to 0 throws ArgumentOutOfRangeException.
        For i01 = 0 To Eltenia.kus.Hk_Num - 1
            Cmb.Items.Add(Eltenia.kus.Hk_Kui(i01).Sers)
        Next
        Cmb.SelectedIndex = 0
    End Sub
End Class
