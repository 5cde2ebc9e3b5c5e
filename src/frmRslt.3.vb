' Gathers the form's individually named designer controls into indexed arrays, so other code of
' the form can reach text boxes, combo boxes, panels, labels, lines and grids by number, and fills
' combo boxes with fixed or count-driven choices. Set_Control re-creates each array with ReDim and
' points its slots at the controls, so code that reads these arrays needs it to have run first. It
' also hides and disables three grids and fills their selector combo boxes through Set_Cmb_TKK. It
' then loads DTK with the same ten codes in the same order, so a selector's index lines up with a
' DTK entry. The two column-list helpers build numbered entries from counts held in Include.Kka
' and Cal_Hky.
Partial Public Class frmRslt
    Inherits Form

    ''' <summary>
    ''' A ReDim bound is the highest index, so ReDim X(2) gives three slots. ReDim without Preserve
    ''' drops the old contents, so a second call builds fresh arrays that point at the same
    ''' controls.
    ''' </summary>
    Sub Set_Control()
        ' The array index equals the control name's suffix. For example, Cmb_Lst(4) is Cmb_Lst04,
        ' and the seven combo boxes fill indices 0 to 6.
        ReDim Txt_Lst(2) : ReDim Cmb_Lst(6)
        Txt_Lst(0) = Txt_Lst00
        Txt_Lst(1) = Txt_Lst01 : Txt_Lst(2) = Txt_Lst02
        Cmb_Lst(0) = Cmb_Lst00 : Cmb_Lst(1) = Cmb_Lst01 : Cmb_Lst(2) = Cmb_Lst02 : Cmb_Lst(3) = Cmb_Lst03 : Cmb_Lst(4) = Cmb_Lst04 : Cmb_Lst(5) = Cmb_Lst05 : Cmb_Lst(6) = Cmb_Lst06

        ' For each panel group the index is the last digit of the name minus one. For example,
        ' Pnl_gm103 sits at Pnl_Tob(2) and Pnl_gm402 at Pnl_Chf(1).
        ReDim Pnl_Tob(2) : Pnl_Tob(0) = Pnl_gm101 : Pnl_Tob(1) = Pnl_gm102 : Pnl_Tob(2) = Pnl_gm103
        ReDim Pnl_Chf(1) : Pnl_Chf(0) = Pnl_gm401 : Pnl_Chf(1) = Pnl_gm402

        ReDim Pnl_CWb(3) : ReDim Pnl_Edt(1)
        Pnl_CWb(0) = Pnl_gm501 : Pnl_CWb(1) = Pnl_gm502 : Pnl_CWb(2) = Pnl_gm503 : Pnl_CWb(3) = Pnl_gm504
        ' The Pnl_Edt index is the last digit of the name, so gm510 is at 0 and gm511 is at 1.
        Pnl_Edt(0) = Pnl_gm510 : Pnl_Edt(1) = Pnl_gm511

        ReDim Lbl_Tit(5) : Lbl_Tit(0) = Lbl_tit00 : Lbl_Tit(1) = Lbl_tit01 : Lbl_Tit(2) = Lbl_tit02 : Lbl_Tit(3) = Lbl_tit03 : Lbl_Tit(4) = Lbl_tit04 : Lbl_Tit(5) = Lbl_tit05

        ' ii rises by one before each assignment, so Lbl_Gnk0NN lands at index NN. The 25 labels
        ' fill indices 0 to 24.
        ReDim Lbl_gk0(24)
        Dim ii As Integer = 0
        Lbl_gk0(ii) = Lbl_Gnk000 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk001 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk002
        ii += 1 : Lbl_gk0(ii) = Lbl_Gnk003 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk004 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk005
        ii += 1 : Lbl_gk0(ii) = Lbl_Gnk006 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk007 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk008
        ii += 1 : Lbl_gk0(ii) = Lbl_Gnk009 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk010 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk011
        ii += 1 : Lbl_gk0(ii) = Lbl_Gnk012 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk013 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk014
        ii += 1 : Lbl_gk0(ii) = Lbl_Gnk015 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk016 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk017
        ii += 1 : Lbl_gk0(ii) = Lbl_Gnk018 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk019 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk020
        ii += 1 : Lbl_gk0(ii) = Lbl_Gnk021 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk022 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk023 : ii += 1 : Lbl_gk0(ii) = Lbl_Gnk024
        ReDim Lin_gk0(4)
        ii = 0
        Lin_gk0(ii) = Lin_Gnk000 : ii += 1 : Lin_gk0(ii) = Lin_Gnk001 : ii += 1 : Lin_gk0(ii) = Lin_Gnk002 : ii += 1 : Lin_gk0(ii) = Lin_Gnk003
        ii += 1 : Lin_gk0(ii) = Lin_Gnk004

        ' Uses the same counter pattern, so Lbl_Gnk1NN lands at index NN. Gnk100 to Gnk114 go to
        ' indices 0 to 14.
        ReDim Lbl_gk1(24)
        ii = 0
        Lbl_gk1(ii) = Lbl_Gnk100 : ii += 1 : Lbl_gk1(ii) = Lbl_Gnk101 : ii += 1 : Lbl_gk1(ii) = Lbl_Gnk102
        ii += 1 : Lbl_gk1(ii) = Lbl_Gnk103 : ii += 1 : Lbl_gk1(ii) = Lbl_Gnk104 : ii += 1 : Lbl_gk1(ii) = Lbl_Gnk105
        ii += 1 : Lbl_gk1(ii) = Lbl_Gnk106 : ii += 1 : Lbl_gk1(ii) = Lbl_Gnk107 : ii += 1 : Lbl_gk1(ii) = Lbl_Gnk108
        ii += 1 : Lbl_gk1(ii) = Lbl_Gnk109 : ii += 1 : Lbl_gk1(ii) = Lbl_Gnk110 : ii += 1 : Lbl_gk1(ii) = Lbl_Gnk111
        ii += 1 : Lbl_gk1(ii) = Lbl_Gnk112 : ii += 1 : Lbl_gk1(ii) = Lbl_Gnk113 : ii += 1 : Lbl_gk1(ii) = Lbl_Gnk114

        ReDim Lin_gk1(4)
        ii = 0
        Lin_gk1(ii) = Lin_Gnk100 : ii += 1 : Lin_gk1(ii) = Lin_Gnk101 : ii += 1 : Lin_gk1(ii) = Lin_Gnk102 : ii += 1 : Lin_gk1(ii) = Lin_Gnk103
        ii += 1 : Lin_gk1(ii) = Lin_Gnk104

        ' The first digit of the name is the row and the second is the column. For example,
        ' Lbl_Ysc12 is at (1, 2).
        ReDim Lbl_ysc(1, 2)
        Lbl_ysc(0, 0) = Lbl_Ysc00
        Lbl_ysc(0, 1) = Lbl_Ysc01 : Lbl_ysc(0, 2) = Lbl_Ysc02
        Lbl_ysc(1, 0) = Lbl_Ysc10
        Lbl_ysc(1, 1) = Lbl_Ysc11 : Lbl_ysc(1, 2) = Lbl_Ysc12

        ' The name's first digit picks the row (ii) and the last two digits pick the column (jj),
        ' which is reset to 0 at the start of each row. For example, Lbl_cwk205 is at (2, 5).
        ReDim Lbl_Cwk(2, 8)
        ii = 0 : Dim jj As Integer = 0
        Lbl_Cwk(ii, jj) = Lbl_cwk000 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk001 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk002 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk003 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk004 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk005 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk006 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk007 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk008
        ii += 1 : jj = 0 : Lbl_Cwk(ii, jj) = Lbl_cwk100 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk101 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk102 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk103 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk104 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk105 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk106 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk107 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk108
        ii += 1 : jj = 0 : Lbl_Cwk(ii, jj) = Lbl_cwk200 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk201 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk202 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk203 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk204 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk205 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk206 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk207 : jj += 1 : Lbl_Cwk(ii, jj) = Lbl_cwk208

        ' Uses the same row and column mapping over three rows of 33 labels, so Lbl_cwg132 sits at
        ' (1, 32).
        ReDim Lbl_Cwg(2, 32)
        ii = 0 : jj = 0 : Lbl_Cwg(ii, jj) = Lbl_cwg000 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg001 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg002 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg003 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg004 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg005 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg006 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg007 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg008 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg009 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg010 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg011 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg012 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg013 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg014 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg015 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg016 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg017 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg018 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg019 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg020 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg021 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg022 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg023 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg024 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg025 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg026 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg027 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg028 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg029 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg030 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg031 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg032
        ii += 1 : jj = 0 : Lbl_Cwg(ii, jj) = Lbl_cwg100 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg101 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg102 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg103 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg104 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg105 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg106 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg107 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg108 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg109 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg110 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg111 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg112 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg113 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg114 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg115 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg116 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg117 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg118 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg119 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg120 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg121 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg122 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg123 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg124 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg125 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg126 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg127 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg128 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg129 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg130 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg131 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg132
        ii += 1 : jj = 0 : Lbl_Cwg(ii, jj) = Lbl_cwg200 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg201 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg202 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg203 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg204 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg205 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg206 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg207 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg208 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg209 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg210
        ' jj is not reset here, so row 2 carries on from column 10. Lbl_cwg211 therefore lands at
        ' (2, 11), matching its name.
        jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg211 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg212 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg213 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg214 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg215 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg216 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg217 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg218 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg219 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg220 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg221 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg222 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg223 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg224 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg225 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg226 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg227 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg228 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg229 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg230 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg231 : jj += 1 : Lbl_Cwg(ii, jj) = Lbl_cwg232

        ' Lines follow the same mapping over three rows of eleven, for example Lin_CWg110 at (1,
        ' 10).
        ReDim Lin_Cwg(2, 10)
        ii = 0 : jj = 0 : Lin_Cwg(ii, jj) = Lin_CWg000 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg001 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg002 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg003 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg004 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg005 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg006 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg007 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg008 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg009 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg010
        ii += 1 : jj = 0 : Lin_Cwg(ii, jj) = Lin_CWg100 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg101 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg102 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg103 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg104 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg105 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg106 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg107 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg108 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg109 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg110
        ii += 1 : jj = 0 : Lin_Cwg(ii, jj) = Lin_CWg200 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg201 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg202 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg203 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg204 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg205 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg206 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg207 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg208 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg209 : jj += 1 : Lin_Cwg(ii, jj) = Lin_CWg210

        ' The six single-digit names fold into two rows of three: Lbl_c_StdK goes to (K \ 3, K Mod
        ' 3). For example, Std4 goes to (1, 1).
        ReDim Lbl_Std(1, 2)
        ii = 0 : jj = 0 : Lbl_Std(ii, jj) = Lbl_c_Std0 : jj += 1 : Lbl_Std(ii, jj) = Lbl_c_Std1 : jj += 1 : Lbl_Std(ii, jj) = Lbl_c_Std2
        ii += 1 : jj = 0 : Lbl_Std(ii, jj) = Lbl_c_Std3 : jj += 1 : Lbl_Std(ii, jj) = Lbl_c_Std4 : jj += 1 : Lbl_Std(ii, jj) = Lbl_c_Std5

        ' Grid_TK and Cmb_TKK are paired by index, so grid i sits beside selector Cmb_Edt0i.
        ReDim Grid_TK(2)
        Grid_TK(0) = GridofTKK00
        Grid_TK(1) = GridofTKK01 : Grid_TK(2) = GridofTKK02
        ReDim Cmb_TKK(2)
        Cmb_TKK(0) = Cmb_Edt00
        Cmb_TKK(1) = Cmb_Edt01 : Cmb_TKK(2) = Cmb_Edt02
        ' Each selector gets the ten codes. Each grid starts hidden and disabled, so a grid stays
        ' out of view and takes no input until other code turns it on.
        For ii = 0 To 2
            Set_Cmb_TKK(Cmb_TKK(ii))
            Grid_TK(ii).Visible = False
            Grid_TK(ii).Enabled = False
        Next
        ' Cmb_Edt40 receives the same list but is not a Cmb_TKK element, so loops over Cmb_TKK do
        ' not reach it.
        Set_Cmb_TKK(Cmb_Edt40)

        ' DTK is written at indices 0 to 9 without a ReDim here, so it must already hold at least
        ' ten elements. The order matches Set_Cmb_TKK, so selector index 3 maps to DTK(3), which
        ' is "D22".
        DTK(0) = "D13" : DTK(1) = "D16" : DTK(2) = "D19" : DTK(3) = "D22" : DTK(4) = "D25"
        DTK(5) = "D29" : DTK(6) = "D32" : DTK(7) = "D35" : DTK(8) = "D38" : DTK(9) = "D41"

        ' A TabPage with UseVisualStyleBackColor set to True paints the visual-style background
        ' and ignores BackColor. Turning it off lets every page of both tab controls take the
        ' form's color.
        For ii = 0 To Tab_Crslt.TabPages.Count - 1
            Tab_Crslt.TabPages(ii).UseVisualStyleBackColor = False : Tab_Crslt.TabPages(ii).BackColor = Me.BackColor
        Next
        For ii = 0 To Tab_CrstK.TabPages.Count - 1
            Tab_CrstK.TabPages(ii).UseVisualStyleBackColor = False : Tab_CrstK.TabPages(ii).BackColor = Me.BackColor
        Next

    End Sub
    ''' <summary>
    ''' Adds one entry per column in Include.Kka.N_Kui, with labels that count from 1 (item 0 is
    ''' "1列目"). Clearing first keeps repeat calls from stacking duplicates. Setting SelectedIndex to
    ''' 0 on an empty list throws, so this needs N_Kui to be at least 1.
    ''' </summary>
    Private Sub Set_Cmb_Kui(ByVal Cmb As ComboBox)

        Cmb.Items.Clear()
        For ii = 0 To Include.Kka.N_Kui - 1
            Cmb.Items.Add(CStr(ii + 1) + "列目")
        Next ii
        Cmb.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Lists only the columns whose sw_Hky is 1, and each label keeps the column's own number. For
    ''' example, if only columns 0 and 2 are flagged, the items are "1列目" and "3列目", and
    ''' SelectedIndex 1 refers to column 2. Mapping a selection back to a column therefore means
    ''' walking the same filter again. At least one column must be flagged for SelectedIndex = 0 to
    ''' succeed.
    ''' </summary>
    Private Sub Set_Cmb_Kui_Hky(ByVal Cmb As ComboBox)

        Cmb.Items.Clear()
        For ii = 0 To Cal_Hky.HkyKhn.kui_n - 1
            If Cal_Hky.KuiHky(ii).sw_Hky = 1 Then
                Cmb.Items.Add(CStr(ii + 1) + "列目")
            End If
        Next ii
        Cmb.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Clears and then adds the ten codes in the same order as DTK, so an item's index matches its
    ''' DTK slot. No item is selected afterwards: Clear leaves SelectedIndex at -1 and nothing here
    ''' sets it.
    ''' </summary>
    Private Sub Set_Cmb_TKK(ByVal Cmb As ComboBox)

        Cmb.Items.Clear()
        Cmb.Items.Add("D13") : Cmb.Items.Add("D16")
        Cmb.Items.Add("D19") : Cmb.Items.Add("D22")
        Cmb.Items.Add("D25") : Cmb.Items.Add("D29")
        Cmb.Items.Add("D32") : Cmb.Items.Add("D35")
        Cmb.Items.Add("D38") : Cmb.Items.Add("D41")

    End Sub

End Class
