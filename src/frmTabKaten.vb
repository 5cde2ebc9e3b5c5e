''' <summary>
''' Binds the form's designer controls into indexed arrays and copies values between those arrays
''' and the shared record Eltenia.cwl. SetTabData_Cwl fills the controls from the record, and
''' GetTabData_Cwl reads them back using the same index layout. Set_Control_Cwl must run first,
''' because both methods and several handlers index the arrays and bitmaps it creates. The
''' radio-button handlers enable, disable or relabel inputs to match the selected shape option and
''' redraw previews on frmMain. The text-box focus handlers show a status message on Enter and
''' reformat the number on Leave.
''' </summary>
Public Class frmTabKaten
    ''' <summary>
    ''' Each index equals the last two digits of the control name, e.g. Txt_gm03(12) is Txt_gm0312.
    ''' SetTabData_Cwl, GetTabData_Cwl and the enabling logic address the boxes by these positions.
    ''' </summary>
    Private Txt_gm03() As TextBox
    ''' <summary>
    ''' Row 0 holds Lbl_gm0300 to 0306 and row 1 holds Lbl_gm0310 to 0316. Column k of both rows is
    ''' enabled by the same rule as Txt_gm03(k).
    ''' </summary>
    Private Lbl_gm03(,) As Label
    ''' <summary>
    ''' Indices 0 to 4 form one five-way group. After that, pairs 5/6, 7/8, and so on up to 19/20
    ''' each map to a 0/1 field, where the first button means 0.
    ''' </summary>
    Private Opt_gm03() As RadioButton
    ''' <summary>
    ''' Slots 0 and 1 get the Set_Cmb_Kbr list and slots 2 and 3 get the Set_Cmb_TKK list.
    ''' </summary>
    Private Cmb_gm03() As ComboBox

    ''' <summary>
    ''' Bitmap n is the image drawn when Opt_gm030n raises CheckedChanged.
    ''' </summary>
    Private Bmp_cwl() As Drawing.Bitmap

    Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' Must be called once before SetTabData_Cwl, GetTabData_Cwl or any handler that indexes these
    ''' arrays, since until then they are Nothing. Each ReDim bound is the upper index, so ReDim
    ''' Txt_gm03(23) holds 24 boxes.
    ''' </summary>
    Public Sub Set_Control_Cwl()
        Dim i, j As Integer

        '***** TextBoxの登録
        ReDim Txt_gm03(23)
        Txt_gm03(00) = Txt_gm0300
        Txt_gm03(01) = Txt_gm0301
        Txt_gm03(02) = Txt_gm0302
        Txt_gm03(03) = Txt_gm0303
        Txt_gm03(04) = Txt_gm0304
        Txt_gm03(05) = Txt_gm0305
        Txt_gm03(06) = Txt_gm0306
        Txt_gm03(07) = Txt_gm0307
        Txt_gm03(08) = Txt_gm0308
        Txt_gm03(09) = Txt_gm0309
        Txt_gm03(10) = Txt_gm0310
        Txt_gm03(11) = Txt_gm0311
        Txt_gm03(12) = Txt_gm0312
        Txt_gm03(13) = Txt_gm0313
        Txt_gm03(14) = Txt_gm0314
        Txt_gm03(15) = Txt_gm0315
        Txt_gm03(16) = Txt_gm0316
        Txt_gm03(17) = Txt_gm0317
        Txt_gm03(18) = Txt_gm0318
        Txt_gm03(19) = Txt_gm0319
        Txt_gm03(20) = Txt_gm0320
        Txt_gm03(21) = Txt_gm0321
        Txt_gm03(22) = Txt_gm0322
        Txt_gm03(23) = Txt_gm0323

        '***** Labelの登録
        ReDim Lbl_gm03(1, 6)
        i = 0
        Lbl_gm03(i, 0) = Lbl_gm0300
        Lbl_gm03(i, 1) = Lbl_gm0301
        Lbl_gm03(i, 2) = Lbl_gm0302
        Lbl_gm03(i, 3) = Lbl_gm0303
        Lbl_gm03(i, 4) = Lbl_gm0304
        Lbl_gm03(i, 5) = Lbl_gm0305
        Lbl_gm03(i, 6) = Lbl_gm0306
        i = 1
        Lbl_gm03(i, 0) = Lbl_gm0310
        Lbl_gm03(i, 1) = Lbl_gm0311
        Lbl_gm03(i, 2) = Lbl_gm0312
        Lbl_gm03(i, 3) = Lbl_gm0313
        Lbl_gm03(i, 4) = Lbl_gm0314
        Lbl_gm03(i, 5) = Lbl_gm0315
        Lbl_gm03(i, 6) = Lbl_gm0316

        '***** RadioButtonの登録
        ReDim Opt_gm03(20)
        Opt_gm03(00) = Opt_gm0300
        Opt_gm03(01) = Opt_gm0301
        Opt_gm03(02) = Opt_gm0302
        Opt_gm03(03) = Opt_gm0303
        Opt_gm03(04) = Opt_gm0304
        Opt_gm03(05) = Opt_gm0305
        Opt_gm03(06) = Opt_gm0306
        Opt_gm03(07) = Opt_gm0307
        Opt_gm03(08) = Opt_gm0308
        Opt_gm03(09) = Opt_gm0309
        Opt_gm03(10) = Opt_gm0310
        Opt_gm03(11) = Opt_gm0311
        Opt_gm03(12) = Opt_gm0312
        Opt_gm03(13) = Opt_gm0313
        Opt_gm03(14) = Opt_gm0314
        Opt_gm03(15) = Opt_gm0315
        Opt_gm03(16) = Opt_gm0316
        Opt_gm03(17) = Opt_gm0317
        Opt_gm03(18) = Opt_gm0318
        Opt_gm03(19) = Opt_gm0319
        Opt_gm03(20) = Opt_gm0320

        '***** ComboBoxの登録
        ReDim Cmb_gm03(3)
        Cmb_gm03(00) = Cmb_gm0300 'Cmb_kbr[0]
        Cmb_gm03(01) = Cmb_gm0301 'Cmb_kbr[1]
        Cmb_gm03(02) = Cmb_gm0302 'Cmb_kTKK[0]
        Cmb_gm03(03) = Cmb_gm0303 'Cmb_kTKK[1]
        ' With i = 0 this fills Cmb_gm03(0) and (2), and with i = 1 it fills (1) and (3).
        For i = 0 To 1
            Call Set_Cmb_Kbr(Cmb_gm03(i + 0))
            Call Set_Cmb_TKK(Cmb_gm03(i + 2))
        Next

        '***** 画像登録
        ReDim Bmp_cwl(4)
        For i = 0 To 4
            ' Because + binds tighter than &, i = 0 gives "cwl1.PNG", so Bmp_cwl(0) holds cwl1
            ' through Bmp_cwl(4) holding cwl5. The Bitmap constructor throws if a file cannot be
            ' opened, which aborts the rest of the setup.
            Bmp_cwl(i) = New Drawing.Bitmap(IO.Path.Combine(Include.ELTENIA_PATH, "cwl" & i + 1 & ".PNG"))
        Next

        ' This group is hidden and disabled during setup, before any data is loaded.
        Gpb_gm0302.Visible = False
        Gpb_gm0302.Enabled = False

    End Sub

    ''' <summary>
    ''' GetTabData_Cwl stores the selected index, not the text, so the order of these Add calls
    ''' fixes meaning: st_kbr 0 is "50" and 1 is "70".
    ''' </summary>
    Private Sub Set_Cmb_Kbr(ByVal Cmb As ComboBox)
        Cmb.Items.Clear()
        Cmb.Items.Add("50")
        Cmb.Items.Add("70")
        Cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Ten entries with indices 0 to 9. TK_cwl stores the index, so inserting or reordering items
    ''' changes how saved values are read.
    ''' </summary>
    Private Sub Set_Cmb_TKK(ByVal Cmb As ComboBox)
        Cmb.Items.Clear()
        Cmb.Items.Add("D13")
        Cmb.Items.Add("D16")
        Cmb.Items.Add("D19")
        Cmb.Items.Add("D22")
        Cmb.Items.Add("D25")
        Cmb.Items.Add("D29")
        Cmb.Items.Add("D32")
        Cmb.Items.Add("D35")
        Cmb.Items.Add("D38")
        Cmb.Items.Add("D41")
        ' Only a default. SetTabData_Cwl later selects the stored entry through SelectedIndex.
        Cmb.Text = Cmb.Items(0)
    End Sub

    ''' <summary>
    ''' Every 0/1 field checks the first button of its pair for 0 and the second for any other
    ''' value, so a stored 2 shows as 1 and is saved back as 1. Checking a button raises its
    ''' CheckedChanged handler, so loading also relabels inputs and redraws the previews.
    ''' </summary>
    Public Sub SetTabData_Cwl()
        Dim i, j As Integer

        frmMain.tssl1.Text = ""
        frmMain.tssl2.Text = ""
        For i = 0 To 6
            ' "##0.000" always gives three decimals, e.g. 1.5 becomes "1.500" and 0 becomes
            ' "0.000".
            Txt_gm03(i).Text = Format(Eltenia.cwl.sp(i), "##0.000")
        Next
        Txt_gm03(7).Text = Format(Eltenia.cwl.kGx, "##0.000")
        ' tp 1 to 5 selects Opt_gm03(0) to (4), e.g. tp 3 checks Opt_gm0302. Zero or a negative
        ' value falls back to the first option.
        If Eltenia.cwl.tp > 0 Then
            Opt_gm03(Eltenia.cwl.tp - 1).Checked = True
        Else
            Opt_gm03(0).Checked = True
        End If
        If Eltenia.cwl.ccl = 0 Then
            Opt_gm03(5).Checked = True
        Else
            Opt_gm03(6).Checked = True
        End If
        If Eltenia.cwl.l_cw = 0 Then
            Opt_gm03(7).Checked = True
        Else
            Opt_gm03(8).Checked = True
        End If

        ' i = 0 fills boxes 8, 12 and 13, and i = 1 fills boxes 9, 14 and 15. GetTabData_Cwl reads
        ' the same positions.
        For i = 0 To 1
            Txt_gm03(i + 8).Text = Format(Eltenia.cwl.gm(i), "##0.000")
            ' "##0" rounds to a whole number, e.g. 125.6 shows as "126".
            Txt_gm03(12 + i * 2).Text = Format(Eltenia.cwl.pit(i), "##0")
            Txt_gm03(13 + i * 2).Text = Format(Eltenia.cwl.kab(i), "##0")
        Next
        Txt_gm03(16).Text = Format(Eltenia.cwl.Lhds, "##0.000")

        ' When ELTENIA_SW(0) is 0, Tr_sw, ly_cw, B_Ritsu, Lyds and the vertical pitch and cover are
        ' zeroed before the controls below are filled. The hidden boxes then show zero and
        ' GetTabData_Cwl writes zero back.
        If ELTENIA_SW(0) = 0 Then
            ' The four groups are only hidden here, never shown again within this method.
            Gpb_gm0304.Visible = False
            Gpb_gm0307.Visible = False
            Gpb_gm0310.Visible = False
            Gpb_gm0311.Visible = False

            Eltenia.cwl.Tr_sw = 0
            Eltenia.cwl.ly_cw = 0
            Eltenia.cwl.B_Ritsu = 0
            Eltenia.cwl.Lyds = 0
            For i = 0 To 1
                Eltenia.cwl.yPit(i) = 0
                Eltenia.cwl.yKab(i) = 0
            Next
        End If
        ' With the first switch off, the fields were just zeroed, so this always checks
        ' Opt_gm03(9), and the check below always checks Opt_gm03(15).
        If Eltenia.cwl.Tr_sw = 0 Then
            Opt_gm03(9).Checked = True
        Else
            Opt_gm03(10).Checked = True
        End If
        If Eltenia.cwl.ly_cw = 0 Then
            Opt_gm03(15).Checked = True
        Else
            Opt_gm03(16).Checked = True
        End If
        ' i = 0 uses boxes 17 and 18, and i = 1 uses boxes 19 and 20. These are the same positions
        ' GetTabData_Cwl reads into yPit and yKab.
        For i = 0 To 1
            Txt_gm03(17 + i * 2).Text = Format(Eltenia.cwl.yPit(i), "##0")
            Txt_gm03(18 + i * 2).Text = Format(Eltenia.cwl.yKab(i), "##0")
        Next
        Txt_gm03(21).Text = Format(Eltenia.cwl.B_Ritsu, "##0")
        Txt_gm03(22).Text = Format(Eltenia.cwl.Mr_Atsu, "0.000")
        Txt_gm03(23).Text = Format(Eltenia.cwl.Lyds, "#0.000")

        ' Unlike the first switch, this one only hides the groups. Their record values stay as
        ' loaded and still round-trip through GetTabData_Cwl.
        If ELTENIA_SW(1) = 0 Then
            Gpb_gm0308.Visible = False
            Gpb_gm0309.Visible = False
        End If
        If Eltenia.cwl.cl_kbr = 0 Then
            Opt_gm03(11).Checked = True
        Else
            Opt_gm03(12).Checked = True
        End If
        If Eltenia.cwl.sw_kbr = 0 Then
            Opt_gm03(13).Checked = True
        Else
            Opt_gm03(14).Checked = True
        End If
        If Eltenia.cwl.sw_TK_cwl = 0 Then
            Opt_gm03(17).Checked = True
        Else
            Opt_gm03(18).Checked = True
        End If
        If Eltenia.cwl.sw_TKh_keta = 0 Then
            Opt_gm03(19).Checked = True
        Else
            Opt_gm03(20).Checked = True
        End If
        ' A stored index outside the list range makes the SelectedIndex setter throw
        ' ArgumentOutOfRangeException. The valid ranges are 0 to 1 for the first pair and 0 to 9
        ' for the second.
        For i = 0 To 1
            Cmb_gm03(i + 0).SelectedIndex = Eltenia.cwl.st_kbr(i)
            Cmb_gm03(i + 2).SelectedIndex = Eltenia.cwl.TK_cwl(i)
        Next

    End Sub

    ''' <summary>
    ''' Val reads the leading numeric part of the text and yields 0 when there is none, e.g. "12abc"
    ''' gives 12 and an empty box gives 0. Disabled or hidden boxes are read like any other.
    ''' </summary>
    Public Sub GetTabData_Cwl()
        Dim i As Integer

        For i = 0 To 6
            Eltenia.cwl.sp(i) = Val(Txt_gm03(i).Text)
        Next
        Eltenia.cwl.kGx = Val(Txt_gm03(7).Text)
        ' If none of the five buttons is checked, tp keeps its previous value.
        For i = 0 To 4
            If Opt_gm03(i + 0).Checked Then
                Eltenia.cwl.tp = i + 1
            End If
        Next
        ' For each pair, the field becomes 0 or 1 depending on which button is checked. If neither
        ' is checked, the field is left unchanged.
        For i = 0 To 1
            If Opt_gm03(i + 5).Checked Then
                Eltenia.cwl.ccl = i
            End If
            If Opt_gm03(i + 7).Checked Then
                Eltenia.cwl.l_cw = i
            End If
            If Opt_gm03(i + 9).Checked Then
                Eltenia.cwl.Tr_sw = i
            End If
            If Opt_gm03(i + 11).Checked Then
                Eltenia.cwl.cl_kbr = i
            End If
            If Opt_gm03(i + 13).Checked Then
                Eltenia.cwl.sw_kbr = i
            End If
            If Opt_gm03(i + 15).Checked Then
                Eltenia.cwl.ly_cw = i
            End If
            If Opt_gm03(i + 17).Checked Then
                Eltenia.cwl.sw_TK_cwl = i
            End If
            If Opt_gm03(i + 19).Checked Then
                Eltenia.cwl.sw_TKh_keta = i
            End If

            Eltenia.cwl.gm(i) = Val(Txt_gm03(i + 8).Text)
            Eltenia.cwl.pit(i) = Val(Txt_gm03(12 + i * 2).Text)
            Eltenia.cwl.kab(i) = Val(Txt_gm03(13 + i * 2).Text)

            Eltenia.cwl.yPit(i) = Val(Txt_gm03(17 + i * 2).Text)
            Eltenia.cwl.yKab(i) = Val(Txt_gm03(18 + i * 2).Text)

            ' SelectedIndex is -1 when nothing is selected, and that -1 is stored as is.
            Eltenia.cwl.st_kbr(i) = Cmb_gm03(i + 0).SelectedIndex
            Eltenia.cwl.TK_cwl(i) = Cmb_gm03(i + 2).SelectedIndex

        Next
        Eltenia.cwl.Lhds = Val(Txt_gm03(16).Text)

        Eltenia.cwl.B_Ritsu = Val(Txt_gm03(21).Text)
        Eltenia.cwl.Mr_Atsu = Val(Txt_gm03(22).Text)
        Eltenia.cwl.Lyds = Val(Txt_gm03(23).Text)

    End Sub

    ''' <summary>
    ''' Shared by the five shape options. Mid(Name, 9) takes the text from the ninth character on,
    ''' so "Opt_gm0303" yields "03" and n = 3, which selects Bmp_cwl(3), loaded from cwl4.PNG. The
    ''' image drawn is always the sender's, whether that button is gaining or losing the check.
    ''' </summary>
    Private Sub Opt_gm0300_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0300.CheckedChanged, Opt_gm0301.CheckedChanged, Opt_gm0302.CheckedChanged, Opt_gm0303.CheckedChanged, Opt_gm0304.CheckedChanged
        Dim i As Integer
        Dim n As Integer

        n = Val(Mid(CType(sender, RadioButton).Name, 9))

        ' Draws through frmMain.Pic_bm(4), then invalidates Pic_gm(4) so the control repaints with
        ' the new image.
        frmMain.Pic_bm(4).DrawImage(Bmp_cwl(n), 0, 0, Bmp_cwl(n).Width, Bmp_cwl(n).Height)
        frmMain.Pic_gm(4).Invalidate()

        If Opt_gm0303.Checked = True Or Opt_gm0304.Checked = True Then
            Lbl_gm0305.Text = "f"
        Else
            Lbl_gm0305.Text = "n"
        End If

        ' Column k of both label rows and Txt_gm03(k) share one rule. Option 0 enables columns 0,
        ' 1, 2 and 5. Option 1 enables 0 to 4. Option 2 enables only 0 and 2. Option 3 enables 0
        ' to 5. Option 4 enables all seven.
        For i = 0 To 1
            Lbl_gm03(i, 1).Enabled = Not (Opt_gm03(2).Checked)
            Lbl_gm03(i, 3).Enabled = Opt_gm03(1).Checked Or Opt_gm03(3).Checked Or Opt_gm03(4).Checked
            Lbl_gm03(i, 4).Enabled = Opt_gm03(1).Checked Or Opt_gm03(3).Checked Or Opt_gm03(4).Checked
            Lbl_gm03(i, 5).Enabled = Opt_gm03(0).Checked Or Opt_gm03(3).Checked Or Opt_gm03(4).Checked
            Lbl_gm03(i, 6).Enabled = Opt_gm03(4).Checked
        Next
        Txt_gm03(1).Enabled = Not (Opt_gm03(2).Checked)
        Txt_gm03(3).Enabled = Opt_gm03(1).Checked Or Opt_gm03(3).Checked Or Opt_gm03(4).Checked
        Txt_gm03(4).Enabled = Opt_gm03(1).Checked Or Opt_gm03(3).Checked Or Opt_gm03(4).Checked
        Txt_gm03(5).Enabled = Opt_gm03(0).Checked Or Opt_gm03(3).Checked Or Opt_gm03(4).Checked
        Txt_gm03(6).Enabled = Opt_gm03(4).Checked

        '*** set Lbl_Gm-0310 - 0316
        i = 1
        ' The row-1 captions match the enabled columns listed above and are blank for disabled
        ' columns. If a caption is added here, the enabling rule must change with it.
        If Opt_gm0300.Checked = True Then
            Lbl_gm03(i, 0).Text = ":高さ1"
            Lbl_gm03(i, 1).Text = ":高さ2"
            Lbl_gm03(i, 2).Text = ":幅"
            Lbl_gm03(i, 3).Text = ""
            Lbl_gm03(i, 4).Text = ""
            Lbl_gm03(i, 5).Text = ":比率"
            Lbl_gm03(i, 6).Text = ""
        ElseIf Opt_gm0301.Checked = True Then
            Lbl_gm03(i, 0).Text = ":高さ1"
            Lbl_gm03(i, 1).Text = ":高さ2"
            Lbl_gm03(i, 2).Text = ":幅　1"
            Lbl_gm03(i, 3).Text = ":幅　2"
            Lbl_gm03(i, 4).Text = ":幅　3"
            Lbl_gm03(i, 5).Text = ""
            Lbl_gm03(i, 6).Text = ""
        ElseIf Opt_gm0302.Checked = True Then
            Lbl_gm03(i, 0).Text = ":高さ"
            Lbl_gm03(i, 1).Text = ""
            Lbl_gm03(i, 2).Text = ":幅"
            Lbl_gm03(i, 3).Text = ""
            Lbl_gm03(i, 4).Text = ""
            Lbl_gm03(i, 5).Text = ""
            Lbl_gm03(i, 6).Text = ""
        ElseIf Opt_gm0303.Checked = True Then
            Lbl_gm03(i, 0).Text = ":高さ1"
            Lbl_gm03(i, 1).Text = ":高さ2"
            Lbl_gm03(i, 2).Text = ":幅　1"
            Lbl_gm03(i, 3).Text = ":幅　2"
            Lbl_gm03(i, 4).Text = ":ハンチ1"
            Lbl_gm03(i, 5).Text = ":ハンチ2"
            Lbl_gm03(i, 6).Text = ""
        ElseIf Opt_gm0304.Checked = True Then
            Lbl_gm03(i, 0).Text = ":高さ1"
            Lbl_gm03(i, 1).Text = ":高さ2"
            Lbl_gm03(i, 2).Text = ":高さ3"
            Lbl_gm03(i, 3).Text = ":幅　1"
            Lbl_gm03(i, 4).Text = ":幅　2"
            Lbl_gm03(i, 5).Text = ":幅　3"
            Lbl_gm03(i, 6).Text = ":ハンチ"
        End If

        ' Draw_CWL is passed the controls themselves, not Eltenia.cwl.
        Call Dsp_GmnPic.Draw_CWL(frmMain.Pic_bm(5), frmMain.Pic_gm(5), Opt_gm03, Txt_gm03)

    End Sub

    ''' <summary>
    ''' Opt_gm0306 is Opt_gm03(6), the button for ccl = 1. Cmb_gm0303 also depends on Opt_gm0318, so
    ''' both this handler and the next compute the same expression to keep it consistent whichever
    ''' pair changes.
    ''' </summary>
    Private Sub Opt_gmCW_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0305.CheckedChanged, Opt_gm0306.CheckedChanged
        Label54.Enabled = Opt_gm0306.Checked
        Label56.Enabled = Opt_gm0306.Checked
        Txt_gm0314.Enabled = Opt_gm0306.Checked
        Txt_gm0315.Enabled = Opt_gm0306.Checked

        Label23.Enabled = Opt_gm0306.Checked And Opt_gm0318.Checked
        Label24.Enabled = Opt_gm0306.Checked And Opt_gm0318.Checked
        Cmb_gm0303.Enabled = Opt_gm0306.Checked And Opt_gm0318.Checked
    End Sub

    ''' <summary>
    ''' Cmb_gm0302 depends only on Opt_gm0318, while Cmb_gm0303 additionally needs Opt_gm0306.
    ''' </summary>
    Private Sub Opt_gm0317_CheckedChanged(sender As Object, e As EventArgs) _
       Handles Opt_gm0317.CheckedChanged, Opt_gm0318.CheckedChanged
        Label23.Enabled = Opt_gm0306.Checked And Opt_gm0318.Checked
        Label24.Enabled = Opt_gm0306.Checked And Opt_gm0318.Checked
        Cmb_gm0302.Enabled = Opt_gm0318.Checked
        Cmb_gm0303.Enabled = Opt_gm0306.Checked And Opt_gm0318.Checked

    End Sub

    ''' <summary>
    ''' On switching to the tab at index 1, the Pic_bm(5) preview is redrawn from the current
    ''' control values.
    ''' </summary>
    Private Sub Tab_C003_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab_C003.SelectedIndexChanged
        If Tab_C003.SelectedIndex = 1 Then
            Dsp_GmnPic.Draw_CWL(frmMain.Pic_bm(5), frmMain.Pic_gm(5), Opt_gm03, Txt_gm03)

        End If
    End Sub

    ''' <summary>
    ''' Txt_gm0316, which maps to Lhds, is editable only when Opt_gm0308 is checked, i.e. when l_cw
    ''' is 1.
    ''' </summary>
    Private Sub Opt_gm0307_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0307.CheckedChanged, Opt_gm0308.CheckedChanged

        Txt_gm0316.Enabled = Opt_gm0308.Checked

    End Sub

    ''' <summary>
    ''' Name digits are parsed by position: for "Txt_gm0312", Mid(7, 2) gives "03" and Mid(9, 2)
    ''' gives "12", so i = 3 and j = 12. Resetting MD_TXT_SEL_FLG makes the first click after
    ''' entering select all text (see Txt_gm_Leave's neighbour Txt_gm_MouseDown).
    ''' </summary>
    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0320.Enter, Txt_gm0319.Enter, Txt_gm0318.Enter, Txt_gm0317.Enter, Txt_gm0315.Enter, Txt_gm0314.Enter, Txt_gm0323.Enter, Txt_gm0313.Enter, Txt_gm0312.Enter, Txt_gm0316.Enter, Txt_gm0311.Enter, Txt_gm0310.Enter, Txt_gm0322.Enter, Txt_gm0321.Enter, Txt_gm0309.Enter, Txt_gm0308.Enter, Txt_gm0307.Enter, Txt_gm0306.Enter, Txt_gm0305.Enter, Txt_gm0304.Enter, Txt_gm0303.Enter, Txt_gm0302.Enter, Txt_gm0301.Enter, Txt_gm0300.Enter
        Dim i, j As Integer

        i = Val(Mid(CType(sender, TextBox).Name, 7, 2))
        j = Val(Mid(CType(sender, TextBox).Name, 9, 2))

        MD_TXT_SEL_FLG = False
        Call frmMain.tab_control_chk()

        frmMain.tssl1.Text = Msg_Lst.Disp_Msg(sender, i, j)
    End Sub

    ''' <summary>
    ''' Every box on this form parses to i = 3, so the format depends only on j. Entering "12.345"
    ''' in Txt_gm0312 leaves "12", and non-numeric text becomes zero in that box's format, e.g.
    ''' "0.000".
    ''' </summary>
    Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0320.Leave, Txt_gm0319.Leave, Txt_gm0318.Leave, Txt_gm0317.Leave, Txt_gm0315.Leave, Txt_gm0314.Leave, Txt_gm0323.Leave, Txt_gm0312.Leave, Txt_gm0313.Leave, Txt_gm0316.Leave, Txt_gm0311.Leave, Txt_gm0310.Leave, Txt_gm0322.Leave, Txt_gm0321.Leave, Txt_gm0309.Leave, Txt_gm0308.Leave, Txt_gm0307.Leave, Txt_gm0306.Leave, Txt_gm0305.Leave, Txt_gm0304.Leave, Txt_gm0303.Leave, Txt_gm0302.Leave, Txt_gm0301.Leave, Txt_gm0300.Leave
        Dim i, j As Integer

        i = Val(Mid(CType(sender, TextBox).Name, 7, 2))
        j = Val(Mid(CType(sender, TextBox).Name, 9, 2))

        If i = 3 Then
            Select Case j
                Case 0 To 9, 16, 22, 23
                    CType(sender, TextBox).Text = Format(Val(CType(sender, TextBox).Text), "##0.000")
                Case 10, 11
                    CType(sender, TextBox).Text = Format(Val(CType(sender, TextBox).Text), "##0.0")
                Case 12 To 15, 17 To 21
                    CType(sender, TextBox).Text = Format(Val(CType(sender, TextBox).Text), "##0")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The flag toggles on each click. After Enter has reset it, the first click selects all, the
    ''' second lets the caret be placed normally, and the third selects all again.
    ''' </summary>
    Private Sub Txt_gm_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0320.MouseDown, Txt_gm0319.MouseDown, Txt_gm0318.MouseDown, Txt_gm0317.MouseDown, Txt_gm0315.MouseDown, Txt_gm0314.MouseDown, Txt_gm0323.MouseDown, Txt_gm0313.MouseDown, Txt_gm0312.MouseDown, Txt_gm0316.MouseDown, Txt_gm0311.MouseDown, Txt_gm0310.MouseDown, Txt_gm0322.MouseDown, Txt_gm0321.MouseDown, Txt_gm0309.MouseDown, Txt_gm0308.MouseDown, Txt_gm0307.MouseDown, Txt_gm0306.MouseDown, Txt_gm0305.MouseDown, Txt_gm0304.MouseDown, Txt_gm0303.MouseDown, Txt_gm0302.MouseDown, Txt_gm0301.MouseDown, Txt_gm0300.MouseDown
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG = True Then
            CType(sender, TextBox).SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same name layout as the text boxes, e.g. "Opt_gm0315" gives i = 3 and j = 15.
    ''' </summary>
    Private Sub Opt_gm0000_Enter(sender As Object, e As EventArgs) Handles Opt_gm0301.Enter, Opt_gm0311.Enter, Opt_gm0305.Enter, Opt_gm0315.Enter, Opt_gm0302.Enter, Opt_gm0312.Enter, Opt_gm0306.Enter, Opt_gm0316.Enter, Opt_gm0303.Enter, Opt_gm0313.Enter, Opt_gm0307.Enter, Opt_gm0317.Enter, Opt_gm0308.Enter, Opt_gm0318.Enter, Opt_gm0304.Enter, Opt_gm0314.Enter, Opt_gm0309.Enter, Opt_gm0319.Enter, Opt_gm0310.Enter, Opt_gm0320.Enter, Opt_gm0300.Enter
        Dim i As Integer
        Dim j As Integer

        i = Val(Mid(CType(sender, RadioButton).Name, 7, 2))
        j = Val(Mid(CType(sender, RadioButton).Name, 9, 2))

        frmMain.tssl1.Text = Msg_Lst.Disp_Msg(sender, i, j)
    End Sub

    ''' <summary>
    ''' Only Cmb_gm0300 and Cmb_gm0301 are wired here, so entering the other two combo boxes leaves
    ''' the status text unchanged.
    ''' </summary>
    Private Sub Cmb_gm0000_Enter(sender As Object, e As EventArgs) _
        Handles Cmb_gm0300.Enter, Cmb_gm0301.Enter
        Dim i As Integer
        Dim j As Integer

        i = Val(Mid(CType(sender, ComboBox).Name, 7, 2))
        j = Val(Mid(CType(sender, ComboBox).Name, 9, 2))

        frmMain.tssl1.Text = Msg_Lst.Disp_Msg(sender, i, j)
    End Sub
    Private Sub Gpb_gm0000_Enter(sender As Object, e As EventArgs) _
        Handles Gpb_gm0301.Enter, Gpb_gm0311.Enter, Gpb_gm0305.Enter, Gpb_gm0302.Enter, Gpb_gm0312.Enter, Gpb_gm0306.Enter, Gpb_gm0303.Enter, Gpb_gm0313.Enter, Gpb_gm0307.Enter, Gpb_gm0308.Enter, Gpb_gm0304.Enter, Gpb_gm0309.Enter, Gpb_gm0310.Enter, Gpb_gm0300.Enter
        Dim i As Integer
        Dim j As Integer

        i = Val(Mid(CType(sender, GroupBox).Name, 7, 2))
        j = Val(Mid(CType(sender, GroupBox).Name, 9, 2))

        frmMain.tssl1.Text = Msg_Lst.Disp_Msg(sender, i, j)
    End Sub
    ''' <summary>
    ''' The help button names are one character longer: "Bt_Help031" gives Mid(8, 2) = "03" and
    ''' Mid(10, 1) = "1", so i = 3 and j = 1. Process.Start then launches Msg_Lst.HlpEXE with
    ''' HlpNm(i, j) as its argument.
    ''' </summary>
    Private Sub Bt_Help000_Click(sender As Object, e As EventArgs) Handles Bt_Help030.Click, Bt_Help031.Click
        Dim i, j As Integer

        i = Val(Mid(CType(sender, Button).Name, 8, 2))
        j = Val(Mid(CType(sender, Button).Name, 10, 1))
        Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(i, j))

    End Sub
End Class
