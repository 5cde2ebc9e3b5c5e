' Builds control arrays and three pairs of wave-data grids for a tab of partial factors, material
' constants and calculation switches, then loads values from the shared Include.Eltenia data into
' them. Set_Control_Gnk must run before SetTabData_Gnk, because SetTabData_Gnk writes through the
' arrays and grid lists that Set_Control_Gnk creates. SetTabData_Gnk relabels controls by kjk.ssw,
' turns flags into checkbox and option-button states, formats numbers into text boxes, shows the
' one grid pair chosen by njk.swa and fills all three pairs. Five checkboxes drive
' Chk_Gnk_CW_Tab_Enabled, which adds or removes two pages of Tab_C008. Option Compare Text makes
' string comparisons here case-insensitive, including the tab-page name checks.
Option Compare Text

Imports AecLicenseLib

Partial Public Class frmTabGnk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates the individually named controls that Set_Control_Gnk later
    ''' gathers into arrays.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Nothing runs on Load, so the arrays and grids exist only after Set_Control_Gnk has been
    ''' called.
    ''' </summary>
    Private Sub frmTabGnk_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Collects the designer controls into indexed arrays so that SetTabData_Gnk can fill them by
    ''' position, then places and configures the six grids. Array slot order is the order of the
    ''' assignments below, and SetTabData_Gnk depends on it.
    ''' </summary>
    Public Sub Set_Control_Gnk()
        ' Upper bounds 37, 16, 3 and 11 give 38, 17, 4 and 12 slots, which is exactly the number
        ' of controls assigned to each array below.
        ReDim Txt_gm100(0 To 37)
        ReDim Txt_gm101(0 To 16)
        ReDim Txt_gm102(0 To 3)
        ReDim Opt_gm100(0 To 11)

        Dim c1 As Integer = 0
        Txt_gm100(c1) = Txt_gm1000 : c1 += 1
        Txt_gm100(c1) = Txt_gm1001 : c1 += 1
        Txt_gm100(c1) = Txt_gm1002 : c1 += 1
        Txt_gm100(c1) = Txt_gm1003 : c1 += 1
        Txt_gm100(c1) = Txt_gm1004 : c1 += 1
        Txt_gm100(c1) = Txt_gm1005 : c1 += 1
        Txt_gm100(c1) = Txt_gm1006 : c1 += 1
        Txt_gm100(c1) = Txt_gm1007 : c1 += 1
        Txt_gm100(c1) = Txt_gm1008 : c1 += 1
        Txt_gm100(c1) = Txt_gm1009 : c1 += 1
        Txt_gm100(c1) = Txt_gm1010 : c1 += 1
        Txt_gm100(c1) = Txt_gm1011 : c1 += 1
        Txt_gm100(c1) = Txt_gm1012 : c1 += 1
        Txt_gm100(c1) = Txt_gm1013 : c1 += 1
        Txt_gm100(c1) = Txt_gm1014 : c1 += 1
        Txt_gm100(c1) = Txt_gm1015 : c1 += 1
        Txt_gm100(c1) = Txt_gm1016 : c1 += 1
        Txt_gm100(c1) = Txt_gm1017 : c1 += 1
        Txt_gm100(c1) = Txt_gm1018 : c1 += 1
        Txt_gm100(c1) = Txt_gm1019 : c1 += 1
        Txt_gm100(c1) = Txt_gm1020 : c1 += 1
        Txt_gm100(c1) = Txt_gm1021 : c1 += 1
        Txt_gm100(c1) = Txt_gm1022 : c1 += 1
        Txt_gm100(c1) = Txt_gm1023 : c1 += 1
        Txt_gm100(c1) = Txt_gm1024 : c1 += 1
        Txt_gm100(c1) = Txt_gm1025 : c1 += 1
        Txt_gm100(c1) = Txt_gm1026 : c1 += 1
        Txt_gm100(c1) = Txt_gm1027 : c1 += 1
        Txt_gm100(c1) = Txt_gm1028 : c1 += 1
        Txt_gm100(c1) = Txt_gm1029 : c1 += 1
        Txt_gm100(c1) = Txt_gm1030 : c1 += 1
        Txt_gm100(c1) = Txt_gm1031 : c1 += 1
        Txt_gm100(c1) = Txt_gm1032 : c1 += 1
        Txt_gm100(c1) = Txt_gm1033 : c1 += 1
        Txt_gm100(c1) = Txt_gm1034 : c1 += 1
        Txt_gm100(c1) = Txt_gm1035 : c1 += 1
        Txt_gm100(c1) = Txt_gm1036 : c1 += 1
        Txt_gm100(c1) = Txt_gm1037 : c1 += 1

        ' Txt_gm101 reuses the same counter, reset to zero; the last assignment needs no
        ' increment.
        c1 = 0
        Txt_gm101(c1) = Txt_gm1050 : c1 += 1
        Txt_gm101(c1) = Txt_gm1051 : c1 += 1
        Txt_gm101(c1) = Txt_gm1052 : c1 += 1
        Txt_gm101(c1) = Txt_gm1053 : c1 += 1
        Txt_gm101(c1) = Txt_gm1054 : c1 += 1
        Txt_gm101(c1) = Txt_gm1055 : c1 += 1
        Txt_gm101(c1) = Txt_gm1056 : c1 += 1
        Txt_gm101(c1) = Txt_gm1057 : c1 += 1
        Txt_gm101(c1) = Txt_gm1058 : c1 += 1
        Txt_gm101(c1) = Txt_gm1059 : c1 += 1
        Txt_gm101(c1) = Txt_gm1060 : c1 += 1
        Txt_gm101(c1) = Txt_gm1061 : c1 += 1
        Txt_gm101(c1) = Txt_gm1062 : c1 += 1
        Txt_gm101(c1) = Txt_gm1063 : c1 += 1
        Txt_gm101(c1) = Txt_gm1064 : c1 += 1
        Txt_gm101(c1) = Txt_gm1065 : c1 += 1
        Txt_gm101(c1) = Txt_gm1066

        c1 = 0
        ' Txt_gm102 holds the four 0902–0905 boxes, which SetTabData_Gnk fills from cal.Kgb(0..3).
        Txt_gm102(c1) = Txt_gm0902 : c1 += 1
        Txt_gm102(c1) = Txt_gm0903 : c1 += 1
        Txt_gm102(c1) = Txt_gm0904 : c1 += 1
        Txt_gm102(c1) = Txt_gm0905 : c1 += 1

        c1 = 0
        Opt_gm100(c1) = Opt_gm1000 : c1 += 1
        Opt_gm100(c1) = Opt_gm1001 : c1 += 1
        Opt_gm100(c1) = Opt_gm1002 : c1 += 1
        Opt_gm100(c1) = Opt_gm1003 : c1 += 1
        Opt_gm100(c1) = Opt_gm1004 : c1 += 1
        Opt_gm100(c1) = Opt_gm1005 : c1 += 1
        Opt_gm100(c1) = Opt_gm1006 : c1 += 1
        Opt_gm100(c1) = Opt_gm1007 : c1 += 1
        Opt_gm100(c1) = Opt_gm1008 : c1 += 1
        Opt_gm100(c1) = Opt_gm1009 : c1 += 1
        Opt_gm100(c1) = Opt_gm1010 : c1 += 1
        Opt_gm100(c1) = Opt_gm1011

        ReDim Lbl_gm10(0 To 3)
        Lbl_gm10(0) = Lbl_gm1000
        Lbl_gm10(1) = Lbl_gm1001
        Lbl_gm10(2) = Lbl_gm1002
        Lbl_gm10(3) = Lbl_gm1003

        ' Slot i of each grid array pairs with slot i of the other; Set_Grid_Wsg and Set_Grid_Whg
        ' pick their column layout from the same index, and SetTabData_Gnk later shows only one
        ' pair.
        ReDim GridofWsg(2)
        ReDim GridofWhg(2)
        GridofWsg(0) = GridofWsg0
        GridofWsg(1) = GridofWsg1
        GridofWsg(2) = GridofWsg2
        GridofWhg(0) = GridofWhg0
        GridofWhg(1) = GridofWhg1
        GridofWhg(2) = GridofWhg2
        For i As Integer = 0 To 2
            ' All three Wsg grids share one spot against the right edge of Pnl_gm1010, overlapping
            ' it by one pixel, and all three Whg grids share the point (20, 70); visibility
            ' decides which grid is seen.
            GridofWsg(i).Left = Pnl_gm1010.Left + Pnl_gm1010.Width - 1
            GridofWsg(i).Top = Pnl_gm1010.Top
            GridofWhg(i).Left = 20
            GridofWhg(i).Top = 70

            Call Set_Grid_Wsg(GridofWsg(i), i)

            Call Set_Grid_Whg(GridofWhg(i), i)
        Next i

        ' Giving these labels the form's own colour makes them blend into the background.
        Lbl_gm1010.BackColor = Me.BackColor
        Lbl_gm1011.BackColor = Me.BackColor
        Lbl_gm1012.BackColor = Me.BackColor
        Lbl_gm1013.BackColor = Me.BackColor
        Lbl_gm1014.BackColor = Me.BackColor
        Lbl_gm1015.BackColor = Me.BackColor
        Lbl_gm1016.BackColor = Me.BackColor
        Lbl_gm1017.BackColor = Me.BackColor

        ' Panel86 is both hidden and disabled, so its controls cannot take focus or input.
        Panel86.Visible = False
        Panel86.Enabled = False
    End Sub
    ' 列は Set_/Get_Grid_Wsg_Data_*（使用限界、4潮位）と Set_/Get_Grid_Whg_Data_*（疲労限界、np段）の順。
    ' Wsg の R0～R2 は Whg の λ0～λ2 と同じ位置の補正係数。
    Private Sub Set_Grid_Wsg_Goda(ByVal Grid As AEC_GRID)
        frmTabNami.Set_Grid_Wave_Clm(Grid, "sw4 hd sw1 tt ll bt hb ram0 ram1 ram2")
    End Sub
    Private Sub Set_Grid_Wsg_KroHro(ByVal Grid As AEC_GRID)
        frmTabNami.Set_Grid_Wave_Clm(Grid, "hy hd sw1 tt ll bt")
    End Sub
    Private Sub Set_Grid_Wsg_OkiNami(ByVal Grid As AEC_GRID)
        frmTabNami.Set_Grid_Wave_Clm(Grid, "hy hd sw1 tt ll")
    End Sub
    ''' <summary>
    ''' Each Whg column list ends with "ni", which Set_Grid_Whg formats as a whole number in a wider
    ''' last column.
    ''' </summary>
    Private Sub Set_Grid_Whg_Goda(ByVal Grid As AEC_GRID)
        frmTabNami.Set_Grid_Wave_Clm(Grid, "hd sw4 sw1 tt ll bt hb ram0 ram1 ram2 ni")
    End Sub
    Private Sub Set_Grid_Whg_KroHro(ByVal Grid As AEC_GRID)
        frmTabNami.Set_Grid_Wave_Clm(Grid, "hd hy sw1 tt ll bt ni")
    End Sub
    Private Sub Set_Grid_Whg_OkiNami(ByVal Grid As AEC_GRID)
        frmTabNami.Set_Grid_Wave_Clm(Grid, "hd hy sw1 tt ll ni")
    End Sub
    ''' <summary>
    ''' Builds a four-row grid with hidden row headers whose columns come from the layout chosen by
    ''' Index (0, 1 or 2); any other Index adds no columns. The grid is sized to fit its contents
    ''' exactly, so no scroll bars are needed.
    ''' </summary>
    Private Sub Set_Grid_Wsg(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Grid.BorderStyle = BorderStyle.None
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.AEC_LineMenuFlag = True

        Select Case (Index)
            Case 0 : Call Set_Grid_Wsg_Goda(Grid)
            Case 1 : Call Set_Grid_Wsg_KroHro(Grid)
            Case 2 : Call Set_Grid_Wsg_OkiNami(Grid)
        End Select

        Grid.AEC_HelpMsgCtl = tssl1
        Grid.AEC_HelpMsgFlag = True

        Grid.Set_CellTVal(3, 2, "直接入力")
        Grid.Set_CellTVal(4, 2, "Ｔ→Ｌ")

        Grid.RowCount = 4
        Grid.ColumnHeadersHeight = 57
        Grid.RowHeadersWidth = 90
        ' Every column gets width 75, and only text-box columns get the three-decimal display
        ' format.
        For c1 As Integer = 0 To Grid.ColumnCount - 1
            Grid.Columns(c1).Width = 75
            If TypeOf (Grid.Columns(c1)) Is DataGridViewTextBoxColumn Then
                Grid.Set_KetaMoji(c1, "##0.000", True)
            End If
        Next

        Grid.RowHeadersVisible = False

        ' Row headers are hidden, so the width is only the columns plus 1; for example, the
        ' ten-column index-0 layout gives 1 + 10 × 75 = 751.
        Dim gwid As Double = 1
        For c1 As Integer = 0 To Grid.Columns.Count - 1
            gwid += Grid.Columns(c1).Width
        Next

        ' Height is the header plus 21 per row: 57 + 4 × 21 = 141.
        Dim ghgt As Double = Grid.ColumnHeadersHeight
        For c1 As Integer = 0 To Grid.Rows.Count - 1
            Grid.Rows(c1).Height = 21
            ghgt += Grid.Rows(c1).Height
        Next

        Grid.TopLeftHeaderCell.Value = "使用限界" '入力　_cal_syu0_GnkSI2_dgv

        Grid.Width = gwid
        Grid.Height = ghgt

        ' Setting and then deselecting cell (0, 0) leaves the grid with no highlighted cell; if
        ' that fails, such as with no columns, the exception is swallowed and the grid keeps its
        ' state.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
            Exit Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the 16-row grid with visible, numbered row headers, using the same per-index layout
    ''' choice as Set_Grid_Wsg. Its header label follows kjk.ssw, the same switch Set_Gnk_name uses.
    ''' </summary>
    Private Sub Set_Grid_Whg(ByVal Grid As AEC_GRID, ByVal Index As Integer)
        Grid.BorderStyle = BorderStyle.None
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.AEC_LineMenuFlag = True

        Select Case (Index)
            Case 0 : Call Set_Grid_Whg_Goda(Grid)
            Case 1 : Call Set_Grid_Whg_KroHro(Grid)
            Case 2 : Call Set_Grid_Whg_OkiNami(Grid)
        End Select

        Grid.AEC_HelpMsgCtl = tssl1
        Grid.AEC_HelpMsgFlag = True

        Grid.Set_CellTVal(3, 2, "直接入力")
        Grid.Set_CellTVal(4, 2, "Ｔ→Ｌ")

        Grid.RowCount = 16
        Grid.ColumnHeadersHeight = 57
        Grid.RowHeadersWidth = 55

        For c1 As Integer = 0 To Grid.ColumnCount - 1
            Grid.Columns(c1).Width = 75
        Next
        ' The last column, "ni" in every Whg layout, is widened to 120 after the uniform width
        ' pass.
        Grid.Columns(Grid.ColumnCount - 1).Width = 120

        ' Here the visible row headers count toward the width: for index 0 with eleven columns, 55
        ' + 10 × 75 + 120 = 925.
        Dim gwid As Double = Grid.RowHeadersWidth
        For c1 As Integer = 0 To Grid.Columns.Count - 1
            If TypeOf (Grid.Columns(c1)) Is DataGridViewTextBoxColumn Then
                Grid.Set_KetaMoji(c1, "##0.000", True)
            End If
            gwid += Grid.Columns(c1).Width
        Next

        ' This runs after the loop, so the integer format replaces the three-decimal format that
        ' the loop gave the last column.
        Grid.Set_KetaMoji(Grid.Columns.Count - 1, "##########0", True)

        Dim ghgt As Double = Grid.ColumnHeadersHeight
        ' Height is 57 + 16 × 21 = 393.
        For c1 As Integer = 0 To Grid.Rows.Count - 1
            Grid.Rows(c1).Height = 21
            ghgt += Grid.Rows(c1).Height
        Next

        If Include.Eltenia.kjk.ssw = 2 Then
            Grid.TopLeftHeaderCell.Value = "疲労破壊" '入力　_cal_syu0_GnkSI2_dgv
        Else
            Grid.TopLeftHeaderCell.Value = "疲労限界" '入力　_cal_syu0_GnkSI2_dgv
        End If

        Grid.Width = gwid
        Grid.Height = ghgt

        ' These two flags are set only on Whg grids.
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
            Exit Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the shared data into the controls built by Set_Control_Gnk; calling it first would
    ''' fail on unset arrays. Labels are renamed first, so the captions match kjk.ssw before any
    ''' value is shown.
    ''' </summary>
    Public Sub SetTabData_Gnk()
        Dim n(1) As Integer
        Dim s(1) As String

        ' Clears both status-bar texts on frmMain so no message from another tab remains.
        frmMain.tssl1.Text = ""
        frmMain.tssl2.Text = ""

        Call Set_Gnk_name()

        ' A stored value of 2 means checked, and any other value means unchecked. Changing
        ' Chk_gm1010, 1011 or 1020–1022 also fires their CheckedChanged handler, but the explicit
        ' call below updates the tabs even when no state changes.
        If Include.Eltenia.GNs.sw_eg(0) = 2 Then
            Chk_gm1000.Checked = True
        Else
            Chk_gm1000.Checked = False
        End If

        If Include.Eltenia.GNs.sw_eg(1) = 2 Then
            Chk_gm1001.Checked = True
        Else
            Chk_gm1001.Checked = False
        End If

        If Include.Eltenia.GNs.sw_sg(0) = 2 Then
            Chk_gm1010.Checked = True
        Else
            Chk_gm1010.Checked = False
        End If

        If Include.Eltenia.GNs.sw_sg(1) = 2 Then
            Chk_gm1011.Checked = True
        Else
            Chk_gm1011.Checked = False
        End If

        If Include.Eltenia.GNs.sw_hg(0) = 2 Then
            Chk_gm1020.Checked = True
        Else
            Chk_gm1020.Checked = False
        End If

        If Include.Eltenia.GNs.sw_hg(1) = 2 Then
            Chk_gm1021.Checked = True
        Else
            Chk_gm1021.Checked = False
        End If

        If Include.Eltenia.GNs.sw_hg(2) = 2 Then
            Chk_gm1022.Checked = True
        Else
            Chk_gm1022.Checked = False
        End If

        ' Gpb_gm1054 is shown under the same kjk.ssw = 2 switch that selects the alternate
        ' captions.
        If Include.Eltenia.kjk.ssw = 2 Then
            Gpb_gm1054.Visible = True
        Else
            Gpb_gm1054.Visible = False
        End If

        'チェックボックスまわりの表示
        Call Chk_Gnk_CW_Tab_Enabled()

        ' Txt_gm100 is laid out in blocks of four per factor: (0,0), (0,1), (1,0), (2,0). Gfa
        ' fills slots 0–3, Gfb 4–7, Gfc 8–11, Gfd 12–15 and Gfe 16–19. The ix += 3 steps skip the
        ' two slots that the loop below fills.
        Dim ix As Integer = 0
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gfa(0, 0), "#0.00") : ix += 1
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gfa(0, 1), "#0.00") : ix += 3
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gfb(0, 0), "#0.00") : ix += 1
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gfb(0, 1), "#0.00") : ix += 3
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gfc(0, 0), "#0.00") : ix += 1
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gfc(0, 1), "#0.00") : ix += 3
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gfd(0, 0), "#0.00") : ix += 1
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gfd(0, 1), "#0.00") : ix += 3
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gfe(0, 0), "#0.00") : ix += 1
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gfe(0, 1), "#0.00")
        ' For i = 1 and 2, Gfa(i,0) lands in slots 2 and 3 and Gfe(i,0) in 18 and 19, completing
        ' each block of four.
        For i As Integer = 1 To 2
            Txt_gm100(i + 1).Text = Format(Include.Eltenia.Azk.Gfa(i, 0), "#0.00")
            Txt_gm100(i + 5).Text = Format(Include.Eltenia.Azk.Gfb(i, 0), "#0.00")
            Txt_gm100(i + 9).Text = Format(Include.Eltenia.Azk.Gfc(i, 0), "#0.00")
            Txt_gm100(i + 13).Text = Format(Include.Eltenia.Azk.Gfd(i, 0), "#0.00")
            Txt_gm100(i + 17).Text = Format(Include.Eltenia.Azk.Gfe(i, 0), "#0.00")
        Next

        ' Gmc(0..2) fills slots 20–22 and Gms(0..2) fills 23–25; both have only three entries.
        For i As Integer = 0 To 2
            Txt_gm100(i + 20).Text = Format(Include.Eltenia.Azk.Gmc(i), "#0.00")
            Txt_gm100(i + 23).Text = Format(Include.Eltenia.Azk.Gms(i), "#0.00")

        Next
        ' The second group restarts at slot 26 with the same block-of-four pattern: Gba 26–29, Gbb
        ' 30–33, Gia 34–37, which ends exactly at the array's last slot.
        ix = 26
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gba(0, 0), "#0.00") : ix += 1
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gba(0, 1), "#0.00") : ix += 3
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gbb(0, 0), "#0.00") : ix += 1
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gbb(0, 1), "#0.00") : ix += 3
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gia(0, 0), "#0.00") : ix += 1
        Txt_gm100(ix).Text = Format(Include.Eltenia.Azk.Gia(0, 1), "#0.00")
        For i As Integer = 1 To 2
            Txt_gm100(i + 27).Text = Format(Include.Eltenia.Azk.Gba(i, 0), "#0.00")
            Txt_gm100(i + 31).Text = Format(Include.Eltenia.Azk.Gbb(i, 0), "#0.00")
            Txt_gm100(i + 35).Text = Format(Include.Eltenia.Azk.Gia(i, 0), "#0.00")
        Next
        ' These three boxes are not in Txt_gm100 and are written directly.
        Txt_gm1038.Text = Format(Include.Eltenia.Azk.Ga_s, "#0.00")
        Txt_gm1039.Text = Format(Include.Eltenia.Azk.Gb_s, "#0.00")
        Txt_gm1040.Text = Format(Include.Eltenia.Azk.Gc_s, "#0.00")

        For i As Integer = 0 To 3
            Txt_gm102(i).Text = Format(Include.Eltenia.cal.Kgb(i), "#0.00")
        Next i
        ' Only entries 2 and 3 of Kgb depend on kjk.jkt; they accept input only when jkt is 0 or
        ' 1, and entries 0 and 1 are never disabled here.
        For i As Integer = 2 To 3
            If (Include.Eltenia.kjk.jkt = 0 Or Include.Eltenia.kjk.jkt = 1) Then
                Txt_gm102(i).Enabled = True
            Else
                Txt_gm102(i).Enabled = False
            End If
        Next i

        ' The three curtain-wall group boxes use the same condition, bsw = 0 and sw_Cwl = 0, that
        ' Chk_Gnk_CW_Tab_Enabled uses for its tab pages.
        Gpb_gm1051.Enabled = (Include.Eltenia.kjk.bsw = 0 And Include.Eltenia.kjk.sw_Cwl = 0)
        Gpb_gm1052.Enabled = (Include.Eltenia.kjk.bsw = 0 And Include.Eltenia.kjk.sw_Cwl = 0)
        Gpb_gm1053.Enabled = (Include.Eltenia.kjk.bsw = 0 And Include.Eltenia.kjk.sw_Cwl = 0)

        Gpb_gm1022.Visible = False

        ' Each constant gets its own display precision, such as seven decimals for EpF and none
        ' for W_C and the two C entries.
        Txt_gm101(0).Text = Format(Include.Eltenia.GNs.EpF, "#0.0000000")
        Txt_gm101(1).Text = Format(Include.Eltenia.GNs.Wlim, "0.0000")
        Txt_gm101(2).Text = Format(Include.Eltenia.GNs.TKsg, "##0.0")
        Txt_gm101(3).Text = Format(Include.Eltenia.GNs.mdK2, "0.00")
        Txt_gm101(4).Text = Format(Include.Eltenia.GNs.W_C, "##0")
        Txt_gm101(5).Text = Format(Include.Eltenia.GNs.Ganmacb, "0.00")
        Txt_gm101(6).Text = Format(Include.Eltenia.GNs.Betae, "0.00")
        Txt_gm101(7).Text = Format(Include.Eltenia.GNs.Ganmae, "0.00")
        Txt_gm101(8).Text = Format(Include.Eltenia.GNs.Cb_C, "##0")
        Txt_gm101(9).Text = Format(Include.Eltenia.GNs.Cbr_Ck, "##0")
        ' Each switch value is an offset into a fixed range of Opt_gm100; for example, SW_DDCAL =
        ' 1 checks Opt_gm100(3). An offset outside the array throws.
        Opt_gm100(Include.Eltenia.GNs.SW_CAL + 0).Checked = True
        Opt_gm100(Include.Eltenia.GNs.SW_DDCAL + 2).Checked = True
        Opt_gm100(Include.Eltenia.GNs.SW_Ckval + 4).Checked = True
        Opt_gm100(Include.Eltenia.GNs.SW_DKCAL + 6).Checked = True
        ' sw5 counts from 1, so sw5 = 1 checks slot 8 and sw5 = 3 checks slot 10. A value of zero
        ' or below falls back to slot 9, the same as sw5 = 2.
        If Include.Eltenia.GNs.sw5 > 0 Then
            Opt_gm100(Include.Eltenia.GNs.sw5 - 1 + 8).Checked = True
        Else
            Opt_gm100(9).Checked = True
        End If
        Txt_gm101(10).Text = Format(Include.Eltenia.GNs.Clim, "#0.000")
        Txt_gm101(11).Text = Format(Include.Eltenia.GNs.C0, "#0.000")
        Txt_gm101(12).Text = Format(Include.Eltenia.GNs.D0, "##0.0")
        Txt_gm101(13).Text = Format(Include.Eltenia.GNs.Dk, "#0.000")
        Txt_gm101(14).Text = Format(Include.Eltenia.GNs.Kk_a, "#0.00")
        Txt_gm101(15).Text = Format(Include.Eltenia.GNs.Ganmasp, "#0.00")
        Txt_gm101(16).Text = Format(Include.Eltenia.GNs.Ganmacl, "#0.00")

        ' The four kjk.wtl values are shown read-only in labels, formatted to three decimals.
        For i As Integer = 0 To 3
            Lbl_gm10(i).Text = Format(Include.Eltenia.kjk.wtl(i), "#0.000")
        Next i

        ' njk.swa counts from 1 to choose the grid pair, so swa = 2 shows pair 1. Zero or below
        ' shows pair 0, and a value above 3 hides all three pairs.
        If Include.Eltenia.njk.swa > 0 Then
            For i As Integer = 0 To 2
                If Include.Eltenia.njk.swa - 1 = i Then
                    GridofWsg(i).Visible = True
                    GridofWhg(i).Visible = True
                Else
                    GridofWsg(i).Visible = False
                    GridofWhg(i).Visible = False
                End If
            Next
        Else
            For i As Integer = 0 To 2
                If i = 0 Then
                    GridofWsg(i).Visible = True
                    GridofWhg(i).Visible = True
                Else
                    GridofWsg(i).Visible = False
                    GridofWhg(i).Visible = False
                End If
            Next
        End If

        ' Gpb_gm1040 is enabled when swa is 0 or 1, and disabled for any other value.
        If Include.Eltenia.njk.swa > 0 Then                   'フレームを使用する場合はフレームで
            If Include.Eltenia.njk.swa = 1 Then
                Gpb_gm1040.Enabled = True
            Else
                Gpb_gm1040.Enabled = False
            End If
        Else
            Gpb_gm1040.Enabled = True    'コントローラパネルは表示設定
        End If

        Txt_gm1072.Text = Format(Include.Eltenia.GNm.Wl, "##0.000")

        ' All three grid pairs are filled, hidden ones included, so switching swa later needs no
        ' reload.
        For i As Integer = 0 To 2
            Call Set_Grid_Wsg_Data(GridofWsg(i), i)
            Call Set_Grid_Whg_Data(GridofWhg(i), i)

        Next i
    End Sub
    ''' <summary>
    ''' Picks one of two caption sets by kjk.ssw = 2; each branch writes the same fourteen controls,
    ''' so every caption is replaced whichever set was shown before.
    ''' </summary>
    Private Sub Set_Gnk_name()
        If Include.Eltenia.kjk.ssw = 2 Then
            Gpb_gm1051.Text = "カーテン版-安全性(断面破壊)"
            Gpb_gm1052.Text = "カーテン版-使用性"
            Gpb_gm1053.Text = "カーテン版-安全性(疲労破壊)"

            Lbl_gm0800.Text = "断面破壊"
            Lbl_gm0801.Text = "使用性"
            Lbl_gm0802.Text = "疲労破壊"
            Lbl_gm0817.Text = "断面破壊"
            Lbl_gm0822.Text = "使用性"
            Lbl_gm0823.Text = "疲労破壊"
            Lbl_gm0830.Text = "断面破壊"
            Lbl_gm0831.Text = "使用性"
            Lbl_gm0832.Text = "疲労破壊"
            Gpb_gm1010.Text = "使用性の検討"
            Lbl_gd0800.Text = "使用性"
        Else
            Gpb_gm1051.Text = "カーテン版-終局限界"
            Gpb_gm1052.Text = "カーテン版-使用限界"
            Gpb_gm1053.Text = "カーテン版-疲労限界"

            Lbl_gm0800.Text = "終局限界"
            Lbl_gm0801.Text = "使用限界"
            Lbl_gm0802.Text = "疲労限界"
            Lbl_gm0817.Text = "終局限界"
            Lbl_gm0822.Text = "使用限界"
            Lbl_gm0823.Text = "疲労限界"
            Lbl_gm0830.Text = "終局限界"
            Lbl_gm0831.Text = "使用限界"
            Lbl_gm0832.Text = "疲労限界"
            Gpb_gm1010.Text = "使用限界の検討"
            Lbl_gd0800.Text = "使用限界"
        End If
    End Sub


    ''' <summary>
    ''' One handler serves five checkboxes; Chk_gm1000 and Chk_gm1001 are not wired to it and do not
    ''' affect the tabs.
    ''' </summary>
    Private Sub Chk_gm1010_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm1022.CheckedChanged, Chk_gm1020.CheckedChanged, Chk_gm1021.CheckedChanged, Chk_gm1010.CheckedChanged, Chk_gm1011.CheckedChanged
        Call Chk_Gnk_CW_Tab_Enabled()
    End Sub

    ''' <summary>
    ''' Makes the presence of Tab_P081 and Tab_P082 in Tab_C008 match the checkboxes and kjk
    ''' switches. Each page is first looked up by name, so repeated calls never add a page twice or
    ''' remove one that is absent.
    ''' </summary>
    Private Sub Chk_Gnk_CW_Tab_Enabled()
        Dim sw As Integer = 0
        For i As Integer = 0 To Tab_C008.TabPages.Count - 1
            If Tab_C008.TabPages(i).Name = "Tab_P081" Then
                sw = 1
            End If
        Next
        ' Tab_P081 is allowed either for the bsw = 0 and sw_Cwl = 0 case or whenever sw_Hky is
        ' nonzero; Tab_P082 below does not look at sw_Hky.
        If (Include.Eltenia.kjk.bsw = 0 And Include.Eltenia.kjk.sw_Cwl = 0) Or (Include.Eltenia.kjk.sw_Hky <> 0) Then
            If Chk_gm1010.Checked = True Or Chk_gm1011.Checked = True Then
                ' Tab_P081 is inserted as the second page, not appended, so its position stays
                ' fixed whatever other pages follow.
                If sw = 0 Then Tab_C008.TabPages.Insert(1, Tab_P081)     'タブを追加
            Else
                If sw = 1 Then Tab_C008.TabPages.Remove(Tab_P081)
            End If
        Else
            If sw = 1 Then Tab_C008.TabPages.Remove(Tab_P081)
        End If

        ' The flag is reset so the same scan can be reused for Tab_P082.
        sw = 0
        For i As Integer = 0 To Tab_C008.TabPages.Count - 1
            If Tab_C008.TabPages(i).Name = "Tab_P082" Then
                sw = 1
            End If
        Next

        ' In the bsw = 0 and sw_Cwl = 0 case, Chk_gm1020 or Chk_gm1021 decides the page, and
        ' Tab_P082 is appended at the end.
        If Include.Eltenia.kjk.bsw = 0 And Include.Eltenia.kjk.sw_Cwl = 0 Then
            If Chk_gm1020.Checked = True Or Chk_gm1021.Checked = True Then
                If sw = 0 Then Tab_C008.TabPages.Add(Tab_P082)
            Else
                If sw = 1 Then Tab_C008.TabPages.Remove(Tab_P082)
            End If
        Else
            ' Otherwise the page appears only when kjk.ssw = 2 and Chk_gm1022 is checked; in every
            ' other case it is removed if present.
            If Include.Eltenia.kjk.ssw = 2 And Chk_gm1022.Checked = True Then
                If Chk_gm1022.Checked = True Then
                    If sw = 0 Then Tab_C008.TabPages.Add(Tab_P082)
                Else
                    If sw = 1 Then Tab_C008.TabPages.Remove(Tab_P082)
                End If
            Else
                If sw = 1 Then Tab_C008.TabPages.Remove(Tab_P082)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Fills one Wsg grid with the data routine that matches its column layout, using the same
    ''' Index order as Set_Grid_Wsg.
    ''' </summary>
    Private Sub Set_Grid_Wsg_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer)

        Select Case (Index)
            Case 0 : Call Set_Grid_Wsg_Data_Goda(Grid)
            Case 1 : Call Set_Grid_Wsg_Data_KroHro(Grid)
            Case 2 : Call Set_Grid_Wsg_Data_OkiNami(Grid)
        End Select

        ' Runs after whichever fill routine ran, and also for an Index outside 0–2, where no data
        ' was written.
        Grid.Set_GridofCellEditData()

    End Sub

End Class
