' Edits the fill data of the pile selected by Kui_Index in Eltenia.kus: a grid of position rows
' with a fill choice, two numeric text boxes and a hidden check box. The constructor builds the
' drawing surface and grid layout. Load copies the stored arrays into the controls and draws them
' through Dsp_GmnPic.Draw_Kui_Juten, which runs again after each grid cell edit. Only OK writes
' the controls back to the arrays; Cancel closes without storing anything. Option Compare Text
' puts the string comparisons below in text mode.
Option Compare Text

Public Class frmKuiJuten

    ''' <summary>
    ''' Graphics bound to the bitmap in Pic_gm. It is created in New, passed to every draw call, and
    ''' disposed together with the bitmap when the form is disposed.
    ''' </summary>
    Public Pic_bm As Graphics

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        ' グラフィックインスタンスを生成 
        Pic_bm = Graphics.FromImage(Pic_gm.Image)
        ' 以後 Pic_bm を通じてピクチャボックスに描画する
        Set_Grid_Juten(GridofJuten)


    End Sub

    Private Sub frmKuiJuten_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_Grid_Juten_Data(GridofJuten)
        ' "##0.000" always shows three decimals; for example 1.5 appears as "1.500".
        Txt_gm10.Text = Format(Eltenia.kus.m_dEjt(Kui_Index), "##0.000")
        Txt_gm11.Text = Format(Eltenia.kus.J_Jiju(Kui_Index), "##0.000")
        ' Drawn only after the grid is filled, so the picture matches the loaded rows.
        Call Dsp_GmnPic.Draw_Kui_Juten(Pic_bm, Pic_gm, GridofJuten, Dsp_GmnPic.Disp_Length)

        ' Any nonzero sw_Jtn ticks the box. OK stores back only 0 or 1, so a stored 2 comes back
        ' as 1.
        If Eltenia.kus.sw_Jtn(Kui_Index) = 0 Then
            Me.Chk_gm00.Checked = False
        Else
            Me.Chk_gm00.Checked = True
        End If

        Me.GridofJuten.Visible = True
        ' The box is hidden but still written on OK, so the loaded switch value is kept.
        Me.Chk_gm00.Visible = False

    End Sub

    ''' <summary>
    ''' Sets fixed layout only. The values are filled in by Set_Grid_Juten_Data during Load.
    ''' </summary>
    Private Sub Set_Grid_Juten(ByVal Grid As AEC_GRID)
        Grid.AEC_LineMenuFlag = True            ' Enter = OFF, Insert = OFF, Delete = OFF

        ' 行数設定（ｸﾞﾘｯﾄﾞ # の設定があとにあるので注意！！！）
        Grid.Set_GridofRowCount_TxtAll(2)
        ' =========================
        Grid.Set_GridofCol_ComboBox(1, "充填無|充填有")
        ' =============================

        ' グリッドの幅、高さ設定
        Grid.AllowUserToAddRows = False               '行数自動増加OFF
        Grid.AllowUserToDeleteRows = False            '行削除禁止
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False


        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.StandardTab = True

        Grid.RowHeadersWidth = 45
        Grid.ColumnHeadersHeight = 50

        Dim I As Integer
        Dim Total_Width As Single
        Dim Total_Height As Single
        Total_Width = Grid.RowHeadersWidth + 0
        Total_Height = Grid.ColumnHeadersHeight + 0

        ' Ten rows are fixed. Adding and deleting rows is turned off, so the editable row count
        ' never changes.
        Grid.RowCount = 10
        For I = 0 To Grid.ColumnCount - 1
            Grid.Columns.Item(I).Width = 78
            Total_Width = Total_Width + Grid.Columns(I).Width
        Next I

        For I = 0 To Grid.RowCount - 1
            Grid.Rows.Item(I).Height = 21
        Next I

        ' The height shows the header plus six rows (50 + 6 × 21 = 176), so the remaining four
        ' rows scroll.
        Total_Height = Total_Height + (Grid.Rows(0).Height * 6)


        Grid.BorderStyle = BorderStyle.None
        Grid.Width = Total_Width + 17
        Grid.Height = Total_Height

        ' ===============================
        Grid.Columns(0).HeaderText = "上限位置 (m)"

        Grid.Columns(1).HeaderText = "充填の有無"
        ' =============================
        Grid.Set_KetaMoji(0, "##0.000", True)

        Grid.AEC_LineNoFlag = True              ' 行 No. 表示フラグ = TRUE
        Grid.AEC_EnterFlg = True
        ' Clears the initial highlight. Any exception is ignored so that form construction
        ' continues.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rows beyond Jtn_N are blanked. Otherwise leftover text would be read as data by
    ''' Get_Grid_Juten_Data.
    ''' </summary>
    Private Sub Set_Grid_Juten_Data(ByVal Grid As AEC_GRID)
        Dim R As Integer
        For R = 0 To Eltenia.kus.Jtn_N(Kui_Index) - 1
            Grid.Rows.Item(R).HeaderCell.Value = CStr(R + 1)
            Grid.Rows.Item(R).Cells(0).Value = Format(Eltenia.kus.JtnHyoko(Kui_Index, R), "#0.000")

            ' A stored 0 shows "充填無"; any other value shows "充填有".
            If Eltenia.kus.Jtn_Hnti(Kui_Index, R) = 0 Then
                Grid.Rows.Item(R).Cells(1).Value = "充填無"
            Else
                Grid.Rows.Item(R).Cells(1).Value = "充填有"
            End If
        Next R

        For R = Eltenia.kus.Jtn_N(Kui_Index) To Grid.Rows.Count - 1
            Grid.Rows.Item(R).HeaderCell.Value = ""
            ' =============================
            Grid.Rows.Item(R).Cells(0).Value = ""
            Grid.Rows.Item(R).Cells(1).Value = ""
            ' =============================
        Next R
        Grid.AEC_RowCount = Eltenia.kus.Jtn_N(Kui_Index)
    End Sub


    ''' <summary>
    ''' Counts rows from the top until the first row that has an empty cell. For example, if rows 1,
    ''' 2 and 4 are filled but row 3 has no position, Jtn_N becomes 2 and row 4 is dropped.
    ''' </summary>
    Private Sub Get_Grid_Juten_Data(ByVal Grid As AEC_GRID)
        Dim R As Integer
        Dim MaxRow As Integer = 0
        For R = 0 To Grid.Rows.Count - 1
            ' =============================
            If Not (Grid.Rows.Item(R).Cells(0).Value <> "" And Grid.Rows.Item(R).Cells(1).Value <> "") Then Exit For
            MaxRow = MaxRow + 1
        Next R

        If Eltenia.kus.Jtn_N(Kui_Index) <> MaxRow Then

            Eltenia.kus.Jtn_N(Kui_Index) = MaxRow

        End If

        For R = 0 To Eltenia.kus.Jtn_N(Kui_Index) - 1
            ' ===============================
            Eltenia.kus.JtnHyoko(Kui_Index, R) = Val(Grid.Rows.Item(R).Cells(0).Value)

            ' Any text other than "充填無" stores 1.
            If Grid.Rows.Item(R).Cells(1).Value = "充填無" Then
                Eltenia.kus.Jtn_Hnti(Kui_Index, R) = 0
            Else
                Eltenia.kus.Jtn_Hnti(Kui_Index, R) = 1
            End If
        Next R
    End Sub

    ''' <summary>
    ''' Redraws after each edit, so the picture follows the grid even before OK is pressed.
    ''' </summary>
    Private Sub GridofJuten_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofJuten.CellEndEdit
        Call Dsp_GmnPic.Draw_Kui_Juten(Pic_bm, Pic_gm, GridofJuten, Dsp_GmnPic.Disp_Length)
    End Sub

    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm10.Enter, Txt_gm11.Enter
        ' Resetting here makes the first click after entering a box select all of its text.
        MD_TXT_SEL_FLG = False
    End Sub

    Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm10.Leave, Txt_gm11.Leave
        Dim txtTgt As TextBox = sender
        ' Normalizes the entry when focus leaves. For example, "2.5" becomes "2.500" and "abc"
        ' becomes "0.000".
        txtTgt.Text = Format(Val(txtTgt.Text), "##0.000")
    End Sub

    Private Sub Txt_gm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm10.MouseDown, Txt_gm11.MouseDown
        Dim txtTgt As TextBox
        txtTgt = sender
        ' The flag alternates on each click. The first click selects all, and the next click
        ' leaves the caret where the user clicked.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG = True Then txtTgt.SelectAll()
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        ' The grid is read first and the text boxes after it. Nothing reaches Eltenia.kus unless
        ' OK is pressed.
        Call Get_Grid_Juten_Data(GridofJuten)

        Eltenia.kus.m_dEjt(Kui_Index) = Val(Txt_gm10.Text)
        Eltenia.kus.J_Jiju(Kui_Index) = Val(Txt_gm11.Text)
        If Me.Chk_gm00.Checked = False Then
            Eltenia.kus.sw_Jtn(Kui_Index) = 0
        Else
            Eltenia.kus.sw_Jtn(Kui_Index) = 1
        End If
        Me.Close()
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Chk_gm00_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm00.CheckedChanged

    End Sub

    Private Sub frmKuiJuten_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' The Graphics is released before the bitmap it draws on.
        If Pic_bm IsNot Nothing Then Pic_bm.Dispose()
        If Pic_gm.Image IsNot Nothing Then Pic_gm.Image.Dispose()
    End Sub
End Class
