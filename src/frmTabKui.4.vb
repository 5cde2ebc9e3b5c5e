' Handles the controls of one tab of frmTabKui. Selection changes fill dependent combo boxes from
' the tables in Eltenia.kus, and the cut options set Eltenia.kus.CutSw and redraw the picture.
' Text boxes are reformatted when left, and focusing a control shows a message in frmMain's status
' strip. Every handler takes its group and item numbers from fixed character positions in the
' control's name, so renaming a control changes what it reaches. Enter and MouseDown share
' MD_TXT_SEL_FLG, the button handler sets Kui_Index and Disp_Length before its modal dialog opens,
' and Option Compare Text makes the string comparisons here ignore case.
Option Compare Text

Imports System.Windows.Forms
Imports ExcelCreator
Imports VELNONIA.Dsp_GmnPic
Imports VELNONIA.frmMain

Partial Public Class frmTabKui
    Inherits System.Windows.Forms.Form

    '腐食代初期値　計算
    Private Sub Set_Cmb_Atsu(ByVal Cmb1 As ComboBox, ByVal Cmb2 As ComboBox, ByVal Kei As Double)
        Dim i As Integer
        Dim J As Integer

        ' Finds the first row whose Kuikei equals Kei within 0.0001, so a diameter carried through
        ' floating-point arithmetic still matches; with no match the loop runs out and leaves i at
        ' Kt_Num + 1.
        For i = 0 To Eltenia.kus.Kt_Num
            If Math.Abs(Eltenia.kus.Kt_Kui(i).Kuikei - Kei) < 0.0001 Then
                Exit For
            End If
        Next i

        ' Both combo boxes receive the same list, so they are filled in one loop over a
        ' two-element array.
        Dim Cmb(1) As ComboBox
        Cmb(0) = Cmb1
        Cmb(1) = Cmb2

        For J = 0 To 1
            Cmb(J).Items.Clear()
            ' The row's first ns thickness values become entries with one decimal, e.g. 2 shows as
            ' "2.0"; ns must be at least one because index 0 is selected next.
            For L As Integer = 0 To Eltenia.kus.Kt_Kui(i).ns - 1
                Cmb(J).Items.Add(Format(Eltenia.kus.Kt_Kui(i).Atsu(L), "##0.0"))
            Next L
            Cmb(J).SelectedIndex = 0
        Next J

    End Sub

    Private Sub Cmb_Keirtu_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Cmb_gm0411.SelectedIndexChanged, Cmb_gm0423.SelectedIndexChanged, Cmb_gm0435.SelectedIndexChanged
        Dim Cmb1 As ComboBox
        Cmb1 = CType(sender, ComboBox)

        ' The digits from position 9 of the name give the item number, mapped to a block of
        ' twelve: Cmb_gm0411 gives (11 - 11) / 12 = 0, Cmb_gm0423 gives 1 and Cmb_gm0435 gives 2.
        Dim gn As Integer = CInt((Val(Mid(Cmb1.Name, 9)) - 11) / 12)
        ' Each block's four dependent combos sit at offsets 5 to 8, so block 1 fills elements 17
        ' to 20 of Cmb_gm040 from the chosen series text.
        Set_Cmb_H_Data(Cmb_gm040(gn * 12 + 5), Cmb_gm040(gn * 12 + 6), Cmb_gm040(gn * 12 + 7), Cmb_gm040(gn * 12 + 8), Cmb1.Text)

    End Sub

    '【切欠き】
    Private Sub Opt_gm0400_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Opt_gm0400.CheckedChanged, Opt_gm0401.CheckedChanged
        ' Both option buttons route here, so CutSw is rewritten and the picture redrawn on every
        ' change: 0 while Opt_gm0400 is checked, 1 otherwise.
        If Opt_gm0400.Checked Then
            Eltenia.kus.CutSw = 0
        Else
            Eltenia.kus.CutSw = 1
        End If

        Draw_KuiSun(frmMain.Pic_bm(6), frmMain.Pic_gm(6), Eltenia.kjk.k_n, Eltenia.kus.CutSw, 0)

    End Sub

    Private Sub Btn_gm0400_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_gm0400.Click, Btn_gm0401.Click, Btn_gm0402.Click
        ' The characters from position 9 give the button number: Btn_gm0400 sets Kui_Index to 0
        ' and Btn_gm0402 sets it to 2.
        Kui_Index = Val(Mid(CType(sender, Button).Name, 9))

        ' The difference of the first two entries is projected through the angle in degrees from
        ' the third, e.g. 10 and 2 at 60 degrees give 8 × cos 60° = 4. Both shared values are set
        ' before ShowDialog, which blocks until frmKuiJuten closes.
        Disp_Length = (Val(Txt_gm040(1).Text) - Val(Txt_gm040(2).Text)) * Math.Cos(Val(Txt_gm040(3).Text) * Math.PI / 180)

        frmKuiJuten.ShowDialog()
    End Sub
    '桁の高さ、幅 ﾃﾞｰﾀ
    Private Sub Set_Cmb_H_Data(ByVal Cmb1 As ComboBox, ByVal Cmb2 As ComboBox, ByVal Cmb3 As ComboBox, ByVal Cmb4 As ComboBox, ByVal mj As String)
        Dim i As Integer
        Dim mjs As String
        Dim j As Integer

        ' A text whose next-to-last character is ")" carries a size suffix. Its first seven
        ' characters are the series key, and the digit at position 10, less one, picks the size
        ' column, so a "3" there gives j = 2. Any other text is used whole with column 0.
        If Mid(mj, mj.Length - 1, 1) = ")" Then
            mjs = Mid(mj, 1, 7)
            j = Val(Mid(mj, 10, 1)) - 1
        Else
            mjs = mj
            j = 0
        End If

        ' Case-insensitive match on the series name; with no match i ends at Hk_Num.
        For i = 0 To Eltenia.kus.Hk_Num - 1
            If Eltenia.kus.Hk_Kui(i).Sers = mjs Then Exit For
        Next i

        ' An index of 31 or more is stepped back by one, so a failed search over 31 entries reads
        ' entry 30, the last.
        If i >= 31 Then i = i - 1

        Dim Cmb(3) As ComboBox

        Cmb(0) = Cmb1
        Cmb(1) = Cmb2
        Cmb(2) = Cmb3
        Cmb(3) = Cmb4
        ' Each combo is cleared and given the single value of column j for its field, in the order
        ' H, B, t1, t2. It is then selected, so the combo shows that value.
        For K As Integer = 0 To 3
            Cmb(K).Items.Clear()
            Select Case K
                Case 0
                    Cmb(K).Items.Add(Eltenia.kus.Hk_Kui(i).H(j))
                Case 1
                    Cmb(K).Items.Add(Eltenia.kus.Hk_Kui(i).B(j))
                Case 2
                    Cmb(K).Items.Add(Eltenia.kus.Hk_Kui(i).t1(j))
                Case 3
                    Cmb(K).Items.Add(Eltenia.kus.Hk_Kui(i).t2(j))
            End Select

            Cmb(K).SelectedIndex = 0
        Next K

    End Sub


    Private Sub Btn_gm0002_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_gm0002.Click
        ' Opens frmKouYaita modally; the handler returns only after it closes.
        frmKouYaita.ShowDialog()

    End Sub


    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _
     Txt_gm0400.Enter, Txt_gm0401.Enter, Txt_gm0402.Enter, Txt_gm0403.Enter, Txt_gm0404.Enter, Txt_gm0405.Enter, Txt_gm0406.Enter, Txt_gm0407.Enter, Txt_gm0408.Enter, Txt_gm0409.Enter, _
     Txt_gm0410.Enter, Txt_gm0411.Enter, Txt_gm0412.Enter, Txt_gm0413.Enter, Txt_gm0414.Enter, _
     Txt_gm0415.Enter, Txt_gm0416.Enter, Txt_gm0417.Enter, Txt_gm0418.Enter, Txt_gm0419.Enter, _
     Txt_gm0420.Enter, Txt_gm0421.Enter, Txt_gm0422.Enter, Txt_gm0423.Enter, Txt_gm0424.Enter, _
      Txt_gm0425.Enter, Txt_gm0426.Enter, Txt_gm0427.Enter, Txt_gm0428.Enter, Txt_gm0429.Enter, Txt_gm0430.Enter, _
            Txt_gm0431.Enter, Txt_gm0432.Enter, Txt_gm0433.Enter, Txt_gm0434.Enter, Txt_gm0435.Enter, Txt_gm0436.Enter, Txt_gm0437.Enter, Txt_gm0438.Enter, Txt_gm0439.Enter, Txt_gm0440.Enter, _
            Txt_gm0441.Enter, Txt_gm0442.Enter, Txt_gm0443.Enter, Txt_gm0444.Enter, Txt_gm0445.Enter, Txt_gm0480.Enter, Txt_gm0481.Enter, Txt_gm0482.Enter, Txt_gm0485.Enter, Txt_gm0486.Enter


        Dim txt1 As TextBox = CType(sender, TextBox)
        ' Positions 7–8 of the name give the group and 9–10 the item, e.g. Txt_gm0482 gives gn 4
        ' and gno 82.
        Dim gn As Integer = Val(Mid(txt1.Name, 7, 2))
        Dim gno As Integer = Val(Mid(txt1.Name, 9, 2))

        ' Resetting the flag here makes the first MouseDown after focus arrives select the whole
        ' text.
        MD_TXT_SEL_FLG = False

        ' Only entering the first box of group 4 redraws picture 6 with Draw_Kui_Judan.
        If gn = 4 And gno = 0 Then
            Draw_Kui_Judan(frmMain.Pic_bm(6), frmMain.Pic_gm(6), Eltenia.kjk.k_n)
        End If

        frmMain.tab_control_chk()
        frmMain.tssl1.Text = Disp_Msg(sender, gn, gno)

    End Sub

    Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles _
        Txt_gm0400.Leave, Txt_gm0401.Leave, Txt_gm0402.Leave, Txt_gm0403.Leave, Txt_gm0404.Leave, Txt_gm0405.Leave, Txt_gm0406.Leave, Txt_gm0407.Leave, _
            Txt_gm0408.Leave, Txt_gm0409.Leave, _
        Txt_gm0410.Leave, Txt_gm0411.Leave, Txt_gm0412.Leave, Txt_gm0413.Leave, Txt_gm0414.Leave, _
            Txt_gm0415.Leave, Txt_gm0416.Leave, Txt_gm0417.Leave, Txt_gm0418.Leave, Txt_gm0419.Leave, Txt_gm0420.Leave, _
            Txt_gm0421.Leave, Txt_gm0422.Leave, Txt_gm0423.Leave, Txt_gm0424.Leave, Txt_gm0425.Leave, Txt_gm0426.Leave, Txt_gm0427.Leave, Txt_gm0428.Leave, Txt_gm0429.Leave, _
            Txt_gm0430.Leave, Txt_gm0431.Leave, Txt_gm0432.Leave, Txt_gm0433.Leave, Txt_gm0434.Leave, _
            Txt_gm0435.Leave, Txt_gm0436.Leave, Txt_gm0437.Leave, Txt_gm0438.Leave, Txt_gm0439.Leave, _
            Txt_gm0440.Leave, Txt_gm0441.Leave, Txt_gm0442.Leave, Txt_gm0443.Leave, Txt_gm0444.Leave, _
            Txt_gm0445.Leave, Txt_gm0480.Leave, Txt_gm0481.Leave, Txt_gm0482.Leave, Txt_gm0485.Leave, Txt_gm0486.Leave


        Dim txt1 As TextBox = CType(sender, TextBox)
        Dim gn As Integer = Val(Mid(txt1.Name, 7, 2))
        Dim gno As Integer = Val(Mid(txt1.Name, 9, 2))


        ' Group 4 boxes are rewritten in a fixed format chosen by item number. Val reads the
        ' leading number and stops at the first character it cannot parse, so "12.3456" becomes
        ' "12.346" under three decimals, and text with no leading number becomes zero.
        If gn = 4 Then
            Select Case gno
                Case 0, 1 To 4, 16 To 19, 31 To 34, 12, 27, 42, 85, 86
                    txt1.Text = Format(Val(txt1.Text), "##0.000")
                Case 5 To 11, 20 To 26, 35 To 41, _
                    13 To 15, 28 To 30, 43 To 45
                    txt1.Text = Format(Val(txt1.Text), "###0.0")
                Case 82
                    txt1.Text = Format(Val(txt1.Text), "##0.00")
                ' Items 80 and 81 are rounded to whole numbers, e.g. "7.6" becomes "8".
                Case 80, 81
                    txt1.Text = Format(Val(txt1.Text), "##0")
            End Select

            ' Leaving the first box redraws the cut picture after its text has been reformatted.
            If gno = 0 Then Draw_KuiSun(frmMain.Pic_bm(6), frmMain.Pic_gm(6), Eltenia.kjk.k_n, Eltenia.kus.CutSw, 0)
        End If

    End Sub

    Private Sub Txt_gm_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _
        Txt_gm0400.MouseDown, Txt_gm0401.MouseDown, Txt_gm0402.MouseDown, Txt_gm0403.MouseDown, Txt_gm0404.MouseDown, Txt_gm0405.MouseDown, Txt_gm0406.MouseDown, Txt_gm0407.MouseDown, Txt_gm0408.MouseDown, Txt_gm0409.MouseDown, _
        Txt_gm0410.MouseDown, Txt_gm0411.MouseDown, Txt_gm0412.MouseDown, Txt_gm0413.MouseDown, Txt_gm0414.MouseDown, _
        Txt_gm0415.MouseDown, Txt_gm0416.MouseDown, Txt_gm0417.MouseDown, Txt_gm0418.MouseDown, Txt_gm0419.MouseDown, _
        Txt_gm0420.MouseDown, Txt_gm0421.MouseDown, Txt_gm0422.MouseDown, Txt_gm0423.MouseDown, Txt_gm0424.MouseDown, _
         Txt_gm0425.MouseDown, Txt_gm0426.MouseDown, Txt_gm0427.MouseDown, Txt_gm0428.MouseDown, Txt_gm0429.MouseDown, Txt_gm0430.MouseDown, _
        Txt_gm0431.MouseDown, Txt_gm0432.MouseDown, Txt_gm0433.MouseDown, Txt_gm0434.MouseDown, Txt_gm0435.MouseDown, Txt_gm0436.MouseDown, Txt_gm0437.MouseDown, Txt_gm0438.MouseDown, Txt_gm0439.MouseDown, Txt_gm0440.MouseDown, _
        Txt_gm0441.MouseDown, Txt_gm0442.MouseDown, Txt_gm0443.MouseDown, Txt_gm0444.MouseDown, Txt_gm0445.MouseDown, Txt_gm0480.MouseDown, Txt_gm0481.MouseDown, Txt_gm0482.MouseDown, Txt_gm0485.MouseDown, Txt_gm0486.MouseDown

        Dim txt1 As TextBox = CType(sender, TextBox)

        ' Toggles on each click. The first click after Enter sets the flag and selects all, the
        ' next clears it so the click places the caret normally, and this alternates after that.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then txt1.SelectAll()

    End Sub


    '説明
    Private Sub Opt_gm0000_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _
        Opt_gm0400.Enter, Opt_gm0401.Enter

        Dim opt1 As RadioButton = CType(sender, RadioButton)
        ' Same name parsing as the text boxes, e.g. Opt_gm0401 gives gn 4 and gno 1, passed to
        ' Disp_Msg for the status text.
        Dim gn As Integer = Val(Mid(opt1.Name, 7, 2))
        Dim gno As Integer = Val(Mid(opt1.Name, 9, 2))
        Dim msg As String

        msg = Disp_Msg(sender, gn, gno)

        frmMain.tssl1.Text = msg

    End Sub

    Private Sub Cmb_gm0000_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _
         Cmb_gm0400.Enter, Cmb_gm0401.Enter, Cmb_gm0402.Enter, Cmb_gm0403.Enter, Cmb_gm0404.Enter, Cmb_gm0405.Enter, Cmb_gm0406.Enter, Cmb_gm0407.Enter, Cmb_gm0408.Enter, Cmb_gm0409.Enter, _
        Cmb_gm0410.Enter, Cmb_gm0411.Enter, Cmb_gm0412.Enter, Cmb_gm0413.Enter, Cmb_gm0414.Enter, _
        Cmb_gm0415.Enter, Cmb_gm0416.Enter, Cmb_gm0417.Enter, Cmb_gm0418.Enter, Cmb_gm0419.Enter, _
        Cmb_gm0420.Enter, Cmb_gm0421.Enter, Cmb_gm0422.Enter, Cmb_gm0423.Enter, Cmb_gm0424.Enter, _
         Cmb_gm0425.Enter, Cmb_gm0426.Enter, Cmb_gm0427.Enter, Cmb_gm0428.Enter, Cmb_gm0429.Enter, Cmb_gm0430.Enter, _
        Cmb_gm0431.Enter, Cmb_gm0432.Enter, Cmb_gm0433.Enter, Cmb_gm0434.Enter, Cmb_gm0435.Enter, Cmb_gm0436.Enter, Cmb_gm0437.Enter, Cmb_gm0438.Enter, Cmb_gm0439.Enter, Cmb_gm0440.Enter, _
        Cmb_gm0441.Enter

        Dim cmb1 As ComboBox = CType(sender, ComboBox)
        ' Cmb_gm0423 gives gn 4 and gno 23 for the status text.
        Dim gn As Integer = Val(Mid(cmb1.Name, 7, 2))
        Dim gno As Integer = Val(Mid(cmb1.Name, 9, 2))
        Dim msg As String

        msg = Disp_Msg(sender, gn, gno)

        frmMain.tssl1.Text = msg

    End Sub

    Private Sub Chk_gm0400_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Chk_gm0400.Enter, Chk_gm0401.Enter, Chk_gm0402.Enter

        Dim chk1 As CheckBox = CType(sender, CheckBox)
        Dim gn As Integer = Val(Mid(chk1.Name, 7, 2))
        Dim gno As Integer = Val(Mid(chk1.Name, 9, 2))
        Dim msg As String

        msg = Disp_Msg(sender, gn, gno)

        frmMain.tssl1.Text = msg

    End Sub


    Private Sub Gpb_gm0000_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Gpb_gm0400.Enter, Gpb_gm0401.Enter, Gpb_gm0402.Enter, Gpb_gm0403.Enter, Gpb_gm0404.Enter
        Dim gpb1 As GroupBox = CType(sender, GroupBox)
        ' Group boxes follow the same scheme, so Gpb_gm0404 gives gn 4 and gno 4.
        Dim gn As Integer = Val(Mid(gpb1.Name, 7, 2))
        Dim gno As Integer = Val(Mid(gpb1.Name, 9, 2))
        Dim msg As String

        msg = Disp_Msg(sender, gn, gno)

        frmMain.tssl1.Text = msg

    End Sub

    Private Sub Bt_Help000_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Bt_Help041.Click, Bt_Help040.Click

        Dim Cmd As Button = CType(sender, Button)
        ' Help button names have one more character before the digits, so positions 8–9 give the
        ' group and position 10 the single item digit: Bt_Help041 gives gn 4 and gno 1.
        Dim gn As Integer = Val(Mid(Cmd.Name, 8, 2))
        Dim gno As Integer = Val(Mid(Cmd.Name, 10, 1))

        ' Starts HlpEXE as a separate process with the HlpNm entry for that pair as its argument;
        ' the handler does not wait for it to exit.
        System.Diagnostics.Process.Start(HlpEXE, HlpNm(gn, gno))

    End Sub

End Class
