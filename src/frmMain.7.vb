' Keeps the main form's status-bar hints, option-dependent control states, byte-limited text
' fields and partial-coefficient (.bkt) file load and save in step. Enter handlers for radio
' buttons, combo boxes and group boxes take two numbers from the control's name and show the
' Disp_Msg text in tssl1. CheckedChanged handlers read the current state of every related option,
' not just the sender, and recompute enabled or visible flags on this form, frmTabCal and
' frmTabDos. Because of Option Compare Text, string comparisons here, such as tab page names and
' the "Con" prefix test, ignore case.
Option Compare Text

Imports System.Text
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    Private Sub Opt_gm0000_Enter(sender As Object, e As EventArgs) Handles Opt_gm0007.Enter, Opt_gm0008.Enter, Opt_gm0009.Enter, Opt_gm0000.Enter, Opt_gm0002.Enter, Opt_gm0005.Enter, Opt_gm0010.Enter, Opt_gm0011.Enter, Opt_gm0012.Enter, Opt_gm0013.Enter, Opt_gm0014.Enter, Opt_gm0017.Enter, Opt_gm0018.Enter, Opt_gm0021.Enter, Opt_gm0022.Enter, Opt_gm0025.Enter, Opt_gm0026.Enter, Opt_gm0001.Enter, Opt_gm0003.Enter, Opt_gm0004.Enter, Opt_gm0006.Enter

        Dim Rb_gm00 As RadioButton = sender

        ' Characters 7–8 and 9–10 of the name give the two message indices. For example,
        ' "Opt_gm0010" gives "00" and "10", so 0 and 10. Val returns 0 for non-numeric text.
        Dim Msg_idx1 As Integer = Val(Mid(Rb_gm00.Name, 7, 2))
        Dim Msg_idx2 As Integer = Val(Mid(Rb_gm00.Name, 9, 2))

        tssl1.Text = Disp_Msg(sender, Msg_idx1, Msg_idx2)

    End Sub

    Private Sub Cmb_gm0000_Enter(sender As Object, e As EventArgs) Handles Cmb_gm0000.Enter, Cmb_gm0001.Enter, Cmb_gm0002.Enter, Cmb_gm0003.Enter

        Dim Cmb_gm00 As ComboBox = sender

        Dim Msg_idx1 As Integer = Val(Mid(Cmb_gm00.Name, 7, 2))
        Dim Msg_idx2 As Integer = Val(Mid(Cmb_gm00.Name, 9, 2))

        tssl1.Text = Disp_Msg(sender, Msg_idx1, Msg_idx2)


    End Sub
    Private Sub Gpb_gm0000_Enter(sender As Object, e As EventArgs) Handles Gpb_gm0000.Enter, Gpb_gm0001.Enter, Gpb_gm0002.Enter, Gpb_gm0003.Enter, Gpb_gm0004.Enter, Gpb_gm0005.Enter, Gpb_gm0006.Enter, Gpb_gm0007.Enter, Gpb_gm0008.Enter, Gpb_gm0009.Enter, Gpb_gm0012.Enter, Gpb_gm0013.Enter

        Dim Gpb_gm00 As GroupBox = sender

        Dim Msg_idx1 As Integer = Val(Mid(Gpb_gm00.Name, 7, 2))
        Dim Msg_idx2 As Integer = Val(Mid(Gpb_gm00.Name, 9, 2))

        tssl1.Text = Disp_Msg(sender, Msg_idx1, Msg_idx2)

    End Sub

    ''' <summary>
    ''' This uses the same name positions as the other Enter handlers: "Btn_gm0000" gives 0 and 0.
    ''' </summary>
    Private Sub Btn_gm0000_Enter(sender As Object, e As EventArgs)

        Dim Bt_gm00 As Button = sender

        Dim Msg_idx1 As Integer = Val(Mid(Bt_gm00.Name, 7, 2))
        Dim Msg_idx2 As Integer = Val(Mid(Bt_gm00.Name, 9, 2))

        tssl1.Text = Disp_Msg(sender, Msg_idx1, Msg_idx2)

    End Sub


    Private Sub Cmb_gm0000_Leave(sender As Object, e As EventArgs) Handles Cmb_gm0000.Leave, Cmb_gm0001.Leave, Cmb_gm0002.Leave, Cmb_gm0003.Leave
        ' The count returned by Chk_Hko is discarded; only its toolbar side effect matters here.
        Chk_Hko()

    End Sub
    ''' <summary>
    ''' Counts the combos in Cmb_gm00 whose SelectedIndex is 0, 1, 2, 4 or 5. Index 3, no selection
    ''' (-1) and higher indices do not count. If none qualify, toolbar button and menu item 1 are
    ''' disabled; otherwise they are enabled. The count is returned.
    ''' </summary>
    Private Function Chk_Hko()
        Dim Idx As Integer
        Dim ct As Integer = 0

        For Idx = 0 To Cmb_gm00.Length - 1
            If Cmb_gm00(Idx).SelectedIndex = 0 Or
               Cmb_gm00(Idx).SelectedIndex = 1 Or
               Cmb_gm00(Idx).SelectedIndex = 2 Or
               Cmb_gm00(Idx).SelectedIndex = 4 Or
               Cmb_gm00(Idx).SelectedIndex = 5 Then
                ct += 1
            End If
        Next

        If ct = 0 Then
            ToolBt(1).Enabled = False
            ToolSt(1).Enabled = False
        Else
            ToolBt(1).Enabled = True
            ToolSt(1).Enabled = True
        End If

        Return ct

    End Function

    Private Sub Opt_gm0010_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0010.CheckedChanged, Opt_gm0011.CheckedChanged, Opt_gm0012.CheckedChanged, Opt_gm0013.CheckedChanged, Opt_gm0014.CheckedChanged
        Dim kdx As Integer

        ' Elements 12 to 14 of Opt_gm00 are enabled only when Opt_gm0002 is checked. In every
        ' other case they are disabled, and Opt_gm0010 is forced on if neither Opt_gm0010 nor
        ' Opt_gm0011 is checked.
        If Opt_gm0000.Checked = True Then
            For kdx = 0 To 2
                Opt_gm00(kdx + 12).Enabled = False
            Next
            If Opt_gm0010.Checked = False And Opt_gm0011.Checked = False Then
                ' Setting Checked here raises this handler again. On that pass the If is false, so
                ' the recursion stops after one level.
                Opt_gm0010.Checked = True
            End If
        ElseIf Opt_gm0002.Checked = True Then
            For kdx = 0 To 2
                Opt_gm00(kdx + 12).Enabled = True
            Next
        Else
            For kdx = 0 To 2
                Opt_gm00(kdx + 12).Enabled = False
            Next
            If Opt_gm0010.Checked = False And Opt_gm0011.Checked = False Then
                Opt_gm0010.Checked = True
            End If
        End If

        If Opt_gm0010.Checked = True Or Opt_gm0011.Checked = True Then
            Gpb_gm0008.Text = "鋼管頭部の許容変位量(cm)"
        Else
            Gpb_gm0008.Text = "上部工の許容変位量(cm)"
        End If

        If Opt_gm0010.Checked = True Or Opt_gm0011.Checked = True Then
            frmTabCal.Chk_gm0904.Enabled = True
        Else
            frmTabCal.Chk_gm0904.Enabled = False
        End If

        ' The next lines enable or show controls on this form and frmTabDos. Each control follows
        ' a single option's state, and Gpb_gm0023 and Gpb_gm0024 also depend on Opt_gm0021 or
        ' Opt_gm0022.
        frmTabCal.Gpb_gm0010.Enabled = Opt_gm0010.Checked
        Gpb_gm0013.Enabled = Opt_gm0012.Checked
        Gpb_gm0023.Visible = Opt_gm0012.Checked And Opt_gm0021.Checked
        Gpb_gm0024.Visible = Opt_gm0012.Checked And Opt_gm0022.Checked

        With frmTabDos
            .Opt_gm0601.Visible = Opt_gm0013.Checked
            .Opt_gm0602.Visible = Opt_gm0014.Checked
            .Opt_gm0603.Visible = Opt_gm0013.Checked
            .Opt_gm0604.Visible = Opt_gm0014.Checked
            .Pnl_gm0603.Visible = Opt_gm0013.Checked
            .Pnl_gm0604.Visible = Opt_gm0014.Checked
        End With

        With frmTabCal
            ' These three expressions are repeated in Opt_gm0005_CheckedChanged. Either handler
            ' may run last, so the two copies must stay identical.
            .Gpb_gm0021.Enabled = Opt_gm0005.Checked And (Opt_gm0010.Checked Or Opt_gm0011.Checked)
            ToolBt(9).Enabled = .Opt_gm0024.Checked And Opt_gm0005.Checked And (Opt_gm0010.Checked Or Opt_gm0011.Checked)
            ToolSt(9).Enabled = .Opt_gm0024.Checked And Opt_gm0005.Checked And (Opt_gm0010.Checked Or Opt_gm0011.Checked)
        End With

    End Sub

    Private Sub Opt_gm0007_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0007.CheckedChanged, Opt_gm0008.CheckedChanged, Opt_gm0009.CheckedChanged

        ' Toolbar and menu item 8 are available only for Opt_gm0008 or Opt_gm0009.
        ToolBt(8).Enabled = Opt_gm0008.Checked Or Opt_gm0009.Checked
        ToolSt(8).Enabled = Opt_gm0008.Checked Or Opt_gm0009.Checked

        Dim gdx As Integer
        Dim badd As Integer = 0
        ' The pages are scanned by name so that Tab_P002 is added only when absent and removed
        ' only when present. Adding it twice or removing a missing page is avoided. A re-added
        ' page goes at the end of the tab order.
        For gdx = 0 To Tab_C000.TabPages.Count - 1
            If Tab_C000.TabPages(gdx).Name = "Tab_P002" Then
                badd = 1
            End If
        Next

        If Opt_gm0009.Checked = True Then
            If badd = 0 Then
                Tab_C000.TabPages.Add(Tab_P002)
            End If
        Else
            If badd = 1 Then
                Tab_C000.TabPages.Remove(Tab_P002)
            End If
        End If

        If Opt_gm0007.Checked = True Then
            frmTabCal.Lbl_KuiTou_Masi.Enabled = True
            frmTabCal.Chk_Masi_Jiku.Enabled = True
            frmTabCal.Chk_Masi_Mom.Enabled = True
        Else
            frmTabCal.Lbl_KuiTou_Masi.Enabled = False
            frmTabCal.Chk_Masi_Jiku.Enabled = False
            frmTabCal.Chk_Masi_Mom.Enabled = False
        End If


        Dim idx As Integer
        Dim icc As Integer
        Dim imm As Integer = 0

        ' Each of the four combos is refilled by one of two list builders. Its previous
        ' SelectedIndex is saved first and restored after the refill.
        If Opt_gm0007.Checked = True Then
            For idx = 0 To 3
                icc = Cmb_gm00(idx).SelectedIndex
                Call Set_Cmb_Hko_Gyo(Cmb_gm00(idx))
                Cmb_gm00(idx).SelectedIndex = icc
            Next idx
        Else
            For idx = 0 To 3
                icc = Cmb_gm00(idx).SelectedIndex
                ' Before the other list is loaded, selections 4 and 5 are mapped to 0 and 1. imm
                ' counts how many combos were remapped this way.
                If icc = 4 Or icc = 5 Then imm = imm + 1
                If icc = 4 Then icc = 0
                If icc = 5 Then icc = 1
                Call Set_Cmb_Hko_Kwn(Cmb_gm00(idx))
                Cmb_gm00(idx).SelectedIndex = icc
            Next idx

            ' The dialog is shown once, however many combos were remapped. The error globals are
            ' set before ShowDialog because frmMsgError shows their values, and its help button is
            ' hidden.
            If imm <> 0 Then
                ErrIndex = 1
                ErType = 0
                ErNumber = 1
                ErMsgMoji = "各潮位の検討パターンを以下のように変更します"
                ErMsgMoji += vbCr & "　波圧時(異常時) → 波圧時 "
                ErMsgMoji += vbCr & "　波圧時(異常時)+地震時 → 波圧時+地震時 "
                ErMsgTitl = "設定値変更"
                frmMsgError.CB_Help.Visible = False
                frmMsgError.ShowDialog()
            End If
        End If


    End Sub


    Private Sub Opt_gmChang_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0021.CheckedChanged, Opt_gm0022.CheckedChanged

        ' Only the two group-box visibilities are refreshed here. Both expressions match the ones
        ' in Opt_gm0010_CheckedChanged.
        Gpb_gm0023.Visible = Opt_gm0012.Checked And Opt_gm0021.Checked
        Gpb_gm0024.Visible = Opt_gm0012.Checked And Opt_gm0022.Checked

    End Sub

    Private Sub Opt_gm0005_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0006.CheckedChanged, Opt_gm0005.CheckedChanged

        frmTabCal.Gpb_gm0021.Enabled = Opt_gm0005.Checked And (Opt_gm0010.Checked Or Opt_gm0011.Checked)
        ToolBt(9).Enabled = frmTabCal.Opt_gm0024.Checked And Opt_gm0005.Checked And (Opt_gm0010.Checked Or Opt_gm0011.Checked)
        ToolSt(9).Enabled = frmTabCal.Opt_gm0024.Checked And Opt_gm0005.Checked And (Opt_gm0010.Checked Or Opt_gm0011.Checked)

    End Sub

    Private Sub Txt_gm0000_Validating(sender As Object, e As CancelEventArgs) Handles Txt_gm0000.Validating
        Dim Txt_gm00 As TextBox = sender

        ' Limits the title field to 60 Shift_JIS bytes when it is validated; Txt_gm0010 below is
        ' limited to 8.
        Txt_gm00.Text = Set_Moji(Txt_gm00.Text, 60)

    End Sub
    Private Sub Txt_gm0010_Validating(sender As Object, e As CancelEventArgs) Handles Txt_gm0010.Validating
        Dim Txt_gm00 As TextBox = sender

        Txt_gm00.Text = Set_Moji(Txt_gm00.Text, 8)

    End Sub
    ''' <summary>
    ''' Builds the longest prefix of Moji that fits in p Shift_JIS bytes, counting double-byte
    ''' characters as 2 and all others as 1. It stops before the first character that would
    ''' overflow. For example, with p = 8, "日本語ab12" counts 2, 4, 6, 7, 8, then 9 &gt; 8, so it
    ''' returns "日本語ab". An empty string returns "".
    ''' </summary>
    Private Function Set_Moji(ByVal Moji As String, ByVal p As Integer) As String

        ' The Static encoding is created on first use and reused on later calls.
        Static enc As Encoding = Encoding.GetEncoding("Shift_JIS")

        Dim str_Rtn As String
        Dim Skara As String
        Dim LenSkara As Integer
        Dim inum As Integer

        Set_Moji = ""

        str_Rtn = ""
        LenSkara = 0

        For inum = 0 To Moji.Length - 1
            Skara = Mid(Moji, inum + 1, 1)

            If enc.GetByteCount(Skara) = 2 Then
                LenSkara = LenSkara + 2
            Else
                LenSkara = LenSkara + 1
            End If

            If LenSkara > p Then Exit For

            str_Rtn = str_Rtn & Skara

        Next inum

        ' Trimming happens after the cut, so leading and trailing spaces are removed and the
        ' result can be shorter than p bytes.
        Set_Moji = Trim(str_Rtn)

    End Function
    Private Sub Bt_Help000_Click(sender As Object, e As EventArgs) Handles Bt_Help000.Click, Bt_Help001.Click, Bt_Help002.Click
        Dim CurButton As Button = sender

        ' Character 8–9 and character 10 of the name give the two HlpNm indices. For example,
        ' "Bt_Help002" gives 0 and 2.
        Dim idx01 As Integer = Val(Mid(CurButton.Name, 8, 2))
        Dim idx02 As Integer = Val(Mid(CurButton.Name, 10, 1))


        System.Diagnostics.Process.Start(HlpEXE, HlpNm(idx01, idx02))

    End Sub

    Private Sub Btn_gm0000_Click(sender As Object, e As EventArgs) Handles Btn_gm0000.Click
        Dim str_File As String = ""

        With OpenFileDialog1
            .AddExtension = True
            .FileName = ""
            .Filter = "部分係数(*.bkt)|*.bkt"
            .InitialDirectory = ELTENIA_BPATH
            .DefaultExt = ".bkt"
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            str_File = OpenFileDialog1.FileName
        Else
            str_File = ""
            ' On cancel, nothing is read and ELTENIA_BPATH is left as it was.
            Exit Sub
        End If

        ' The chosen file's folder and title are stored before the read, so the next open or save
        ' dialog starts in that folder. Set_KKS_Data runs only after Read_B_KS_Data has finished.
        Call GetFilePath(str_File, ELTENIA_BPATH, ELTENIA_BTitle)
        Call Read_B_KS_Data(str_File, 1)

        Call Set_KKS_Data()

    End Sub

    Private Sub Btn_gm0001_Click(sender As Object, e As EventArgs) Handles Btn_gm0001.Click
        Dim Ret01 As Integer
        Dim Str_File As String = ""

        ' Get_KKS_Data runs before the dialog, so it still runs if the user then cancels.
        Call Get_KKS_Data()

        ' The loop repeats until a file name is accepted. OverwritePrompt is off, so the
        ' existing-file check is done with MsgBox instead. Yes (6) accepts the name, and Cancel or
        ' a cancelled dialog leaves without writing.
        Do While (Ret01 = 0)
            With SaveFileDialog1
                .AddExtension = True
                .FileName = Str_File
                .Filter = "部分係数(*.bkt)|*.bkt"
                .InitialDirectory = ELTENIA_BPATH
                .DefaultExt = ".bkt"
                .OverwritePrompt = False
            End With

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Str_File = SaveFileDialog1.FileName
            Else
                Str_File = ""
            End If

            If Str_File <> "" Then
                If Dir(Str_File) <> "" Then
                    Ret01 = MsgBox("既存の［" & Microsoft.VisualBasic.Left(Str_File, Len(Str_File) - 4) & "］に上書きしますか？", vbYesNoCancel + vbExclamation, "CHECK")
                    If Ret01 = 6 Then
                        Ret01 = 1
                    ElseIf Ret01 = 7 Then
                        ' On No (7), the last four characters are dropped and the dialog reopens
                        ' with that name. For example, "a.bkt" becomes "a".
                        Str_File = Microsoft.VisualBasic.Left(Str_File, Len(Str_File) - 4)
                        Ret01 = 0
                    Else
                        Exit Sub
                    End If
                Else
                    ' A file that Dir cannot find is new and is accepted without asking.
                    Ret01 = 1
                End If
            Else
                Exit Sub
            End If

        Loop

        Call GetFilePath(Str_File, ELTENIA_BPATH, ELTENIA_BTitle)
        Call Write_B_KS_Data(Str_File)

    End Sub


    Private Sub Bt_Help002_Click(sender As Object, e As EventArgs) Handles Bt_Help002.Click

    End Sub

    Private Sub Gpb_gm1104_Enter(sender As Object, e As EventArgs)
        Dim Gpb_gm00 As AEC_GRID = sender

        ' Thanks to Option Compare Text, "Con", "CON" or "con" at position 7 of the grid's name
        ' all select the Stad drawing; any other name draws the Slit variant.
        If Mid(Gpb_gm00.Name, 7, 3) = "Con" Then
            Draw_Kui_Hokyo_Stad(Pic_bm(12), Pic_gm(12))
        Else
            Draw_Kui_Hokyo_Slit(Pic_bm(12), Pic_gm(12))
        End If
    End Sub

    Private Sub Gpb_gm1104_Leave(sender As Object, e As EventArgs)
        ' Clears drawing surface 12 to black and refreshes its picture, so the sketch drawn on
        ' Enter disappears when focus leaves.
        Pic_bm(12).Clear(Color.Black)
        Pic_gm(12).Refresh()
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Child components are released only when disposing is true. The base Dispose in
            ' Finally runs even if that release throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
