' Drives an interactive view of a drawing held in frmMain's picture slot 10, with zoom and pan
' shared through pd (scale scl, pan kx/ky, screen centre Gx/Gy). The mouse wheel zooms in 20%
' steps about the pointer. The enlarge and reduce buttons arm a two-click rectangle pick, which is
' drawn as a yellow rubber band while the mouse moves and then passed to Dsp_Msk.Big_Disp or
' Small_Disp. SetTabData_Msk or the show-all button redraws the full view and resets the pick
' state, and right clicks step back out of a pick. Mouse moves also show the world coordinate
' under the pointer in the status bar.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Public Class frmTabMsk

    ''' <summary>
    ''' Mouse_sw is -1 when no pick is active, 0 while waiting for the rectangle's first corner, and
    ''' 1 once the first corner is set and the rubber band follows the mouse.
    ''' </summary>
    Public Mouse_sw As Integer = -1     '0:通常モード=1:拡大モード
    Public Mouse_xa As Integer          '拡大/縮小起点
    Public Mouse_ya As Integer
    Public Mouse_xb As Integer          '拡大/縮小終点
    Public Mouse_yb As Integer
    Public Mouse_kx As Double
    Public Mouse_ky As Double

    ''' <summary>
    ''' Disp_mode is -1 when idle, and clicks are then ignored. It is 0 to enlarge by rectangle and
    ''' 1 to reduce by rectangle, and it is set by the two buttons.
    ''' </summary>
    Public Disp_mode As Integer         'MouseWhell の動作モード
    ''' <summary>
    ''' MouseMove draws the yellow rectangle only while this is True. It is cleared whenever a pick
    ''' ends or is cancelled.
    ''' </summary>
    Public Raver_DispSW As Boolean = False    'ラバーバンド表示ＳＷ

    ''' <summary>
    ''' Draws the full view and returns to idle. Gx/Gy become the picture box centre, e.g. an 800 x
    ''' 600 box gives 400, 300, and every screen-to-world conversion here measures from that point.
    ''' </summary>
    Public Sub SetTabData_Msk()
        Dsp_Msk.Draw_MSK(frmMain.Pic_bm(10), frmMain.Pic_gm(10))
        Disp_mode = -1
        Mouse_sw = -1
        pd.Gx = CInt(Pic_Msk.Width * 0.5)
        pd.Gy = CInt(Pic_Msk.Height * 0.5)
        frmMain.Pic_gm(10).Refresh()
    End Sub

    Private Sub Pic_Msk_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Pic_Msk.MouseWheel
        ' Wheel up (positive Delta) enlarges and wheel down reduces, each centred on the pointer.
        ' The view is redrawn even when the scale limits blocked the change.
        If e.Delta > 0 Then
            Set_Dan_scl(0, e.X, e.Y)        '拡大率とパン（上下左右移動）を設定
        Else
            Set_Dan_scl(1, e.X, e.Y)        '拡大率とパン（上下左右移動）を設定
        End If
        Dsp_Msk.Mk_CWall_Disp(frmMain.Pic_bm(10), frmMain.Pic_gm(10), 0)
        Pic_Msk.Refresh()
    End Sub

    '-----------------------------------------------------------------------------------------------------
    '   拡大率とパン（上下左右移動）を設定
    '       In SclSw = 0:拡大率を20%拡大
    '                  0以外:拡大率を20%縮小
    '          kx        : 拡大の中心X
    '          ky        : 拡大の中心Y
    '-----------------------------------------------------------------------------------------------------
    Public Sub Set_Dan_scl(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)
        Dim sclx As Double
        If SclSw = 0 Then
            sclx = 1.2                                  '20%拡大
        Else
            sclx = 0.8                                  '20%縮小
        End If
        '--- 変更後の拡大率が 2.5 以上 10000 以下の場合 --------------------
        If pd.scl * sclx <= 10000 Then
            If pd.scl * sclx >= 2.5 Then
                pd.scl = pd.scl * sclx              '拡大率を設定
                ' The pan moves by a fifth of the pointer's offset from the centre, converted with
                ' the new scale. Enlarging adds to X and reducing subtracts, and Y uses the
                ' opposite sign because screen Y grows downward. Example: scl 10 becomes 12, and
                ' with pointer X 300 and Gx 200, kx grows by 100/12/5 ≈ 1.67.
                If SclSw = 0 Then
                    pd.kx = pd.kx + ((kx - pd.Gx) / pd.scl / 5)  '移動量を設定
                    pd.ky = pd.ky - ((ky - pd.Gy) / pd.scl / 5)  '移動量を設定
                Else
                    pd.kx = pd.kx - ((kx - pd.Gx) / pd.scl / 5)  '移動量を設定
                    pd.ky = pd.ky + ((ky - pd.Gy) / pd.scl / 5)  '移動量を設定
                End If
            End If
        End If
    End Sub

    Private Sub Pic_Msk_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Pic_Msk.MouseDown

        ' The first click after a mode button is pressed activates the pick. With no mode chosen,
        ' the click is ignored.
        If Mouse_sw < 0 Then                 '0:マウス左クリック（図面表示ＯＦＦ状態）
            If Disp_mode >= 0 Then
                Mouse_sw = 0
            Else
                Return
            End If
        End If
        If Disp_mode <> -1 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then          '左クリック
                ' On the first left click, both corners start at the click point, so the rubber
                ' band begins as a zero-size rectangle.
                If Mouse_sw = 0 Then                            '0:マウス左クリック（図面表示ＯＦＦ状態）
                    Mouse_xa = e.X                              '新規拡大領域の起点を設定
                    Mouse_ya = e.Y
                    Mouse_xb = e.X                              '新規拡大領域の終点を設定
                    Mouse_yb = e.Y
                    Mouse_sw = 1                                '1:マウス左クリック（図面表示ＯＮ状態）
                    Raver_DispSW = True

                    Select Case Disp_mode
                        Case 0
                            frmMain.tssl1.Text = "拡大領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
                        Case 1
                            frmMain.tssl1.Text = "縮小領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
                    End Select
                Else                                            '1:マウス左クリック（図面表示ＯＮ状態）
                    ' The second left click closes the rectangle and passes both corners to
                    ' Big_Disp or Small_Disp according to the mode, then waits for a new first
                    ' corner.
                    Mouse_xb = e.X
                    Mouse_yb = e.Y
                    Mouse_sw = 0                                '0:マウス左クリック（図面表示ＯＦＦ状態）

                    If Disp_mode = 0 Then                       '拡大モード
                        frmMain.tssl1.Text = "拡大領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                        Raver_DispSW = False
                        Dsp_Msk.Big_Disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb) '拡大表示
                    Else                                        '縮小モード
                        frmMain.tssl1.Text = "縮小領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                        Raver_DispSW = False
                        Dsp_Msk.Small_Disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb) '縮小表示
                    End If
                End If
            Else                                                '右クリック
                ' A right click with no corner set leaves the mode entirely. With a corner set, it
                ' only drops that corner and keeps the mode.
                If Mouse_sw = 0 Then                            '0:マウス左クリック（図面表示ＯＦＦ状態）
                    Disp_mode = -1                              '表示モードを初期値に
                    frmMain.tssl1.Text = ""
                    Me.ActiveControl = Nothing
                Else                                            '1:マウス左クリック（図面表示ＯＮ状態）
                    Mouse_sw = 0                                '0:マウス左クリック（図面表示ＯＦＦ状態）
                    Raver_DispSW = False
                    Select Case Disp_mode
                        Case 0                                  '拡大モード
                            frmMain.tssl1.Text = "拡大領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                        Case 1                                  '縮小モード
                            frmMain.tssl1.Text = "縮小領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                    End Select
                End If
            End If
            ' After every handled click, the scale and pan are recomputed and the view is redrawn,
            ' which also clears any rubber band drawn before.
            Call Dsp_Msk.Mk_CWall_Scl()                        '拡大率/パン(スクロール量)を設定
            Call Dsp_Msk.Mk_CWall_Disp(frmMain.Pic_bm(10), frmMain.Pic_gm(10), 0)
            frmMain.Pic_gm(10).Refresh()
        End If
    End Sub

    Private Sub Pic_Msk_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Pic_Msk.MouseMove

        Dim mux As Double
        Dim muy As Double

        ' The world coordinate under the pointer is the pan plus the pixel offset from the centre
        ' divided by the scale, with Y flipped. Example: kx 0, Gx 200, scl 2 and pointer X 300
        ' give X = 50.
        mux = pd.kx + ((e.X - pd.Gx) / pd.scl)      ':マウスポインタの実座標（Ｘ座標）
        muy = pd.ky - ((e.Y - pd.Gy) / pd.scl)      ':マウスポインタの実座標（Ｙ座標）
        frmMain.tssl2.Text = "( X = " + Format(mux, "0.00") + " , Y = " + Format(muy, "0.00") + "  )  "
        If Mouse_sw = 1 Then                        '拡大モード
            If Mouse_xb = e.X And Mouse_yb = e.Y Then Return    '座標に変化の無い場合はリターン
            Mouse_xb = e.X                              'マウスX座標
            Mouse_yb = e.Y                              'マウスY座標
            '新しい拡大範囲を描画(矩型のみ表示)
            Call Dsp_Msk.Mk_CWall_Disp(frmMain.Pic_bm(10), frmMain.Pic_gm(10), 0)
            ' The base view was just redrawn, so the previous rectangle is gone. The four edges
            ' are then drawn between the fixed first corner and the pointer.
            If Raver_DispSW = True Then
                frmMain.Pic_bm(10).DrawLine(Pens.Yellow, Mouse_xa, Mouse_ya, Mouse_xa, Mouse_yb)
                frmMain.Pic_bm(10).DrawLine(Pens.Yellow, Mouse_xa, Mouse_yb, Mouse_xb, Mouse_yb)
                frmMain.Pic_bm(10).DrawLine(Pens.Yellow, Mouse_xb, Mouse_yb, Mouse_xb, Mouse_ya)
                frmMain.Pic_bm(10).DrawLine(Pens.Yellow, Mouse_xb, Mouse_ya, Mouse_xa, Mouse_ya)
            End If
            frmMain.Pic_gm(10).Refresh()
        End If

    End Sub

    Private Sub Btn_ExpRdn_Click(sender As Object, e As System.EventArgs) Handles Btn0900_Exp.Click, Btn0901_Rdn.Click
        Dim n As Integer
        Dim obj As Button
        obj = CType(sender, Button)
        ' The mode comes from characters 6-7 of the button name: Btn0900_Exp gives 0 (enlarge) and
        ' Btn0901_Rdn gives 1 (reduce). Mouse_sw is left unchanged, so MouseDown activates the
        ' pick on the next click.
        n = Val(Mid(obj.Name, 6, 2))
        If n = 0 Then
            Disp_mode = 0
            frmMain.tssl1.Text = "拡大領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
        Else
            Disp_mode = 1
            frmMain.tssl1.Text = "縮小領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
        End If
    End Sub

    Private Sub Btn_Showall_Click(sender As Object, e As System.EventArgs) Handles Btn0902_Showall.Click
        frmMain.tssl1.Text = ""
        ' Drops any pick in progress and the chosen mode, then redraws through Draw_MSK as
        ' SetTabData_Msk does.
        Mouse_sw = -1
        Disp_mode = -1
        Call Dsp_Msk.Draw_MSK(frmMain.Pic_bm(10), frmMain.Pic_gm(10))
        frmMain.Pic_gm(10).Refresh()
        Me.ActiveControl = Nothing
    End Sub

    Private Sub Btn_Pic3D_Click(sender As Object, e As System.EventArgs) Handles Btn_Pic3D.Click
        Call Msk_java.Dsp_Web_MSK()
    End Sub

    Private Sub Bt_Help000_Click(sender As Object, e As EventArgs) Handles Bt_Help080.Click
        Dim n, m As Integer
        Dim obj As Button
        obj = CType(sender, Button)
        ' The help indices come from the button name. Bt_Help080 gives n = 8 from characters 8-9
        ' and m = 0 from character 10, so HlpNm(8, 0) is passed as the argument to HlpEXE.
        n = Val(Mid(obj.Name, 8, 2))
        m = Val(Mid(obj.Name, 10, 1))
        Process.Start(HlpEXE, HlpNm(n, m))
    End Sub

End Class
