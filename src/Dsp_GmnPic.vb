Option Compare Text

''' <summary>
''' A Module makes every member shared, so the fields below live for the whole run and keep their
''' values between calls.
''' </summary>
Module Dsp_GmnPic
#Region "変数定義"
    ''' <summary>
    ''' Half-width (ax) and length (ay) in pixels of the open arrowheads: the pen overload of
    ''' Draw_Yajirushi and the inline arrows in Draw_KuiSun and Draw_KuiRib read them. Nothing in
    ''' this module assigns them, so callers must set them before drawing; left at 0, every head
    ''' collapses onto its tip.
    ''' </summary>
    Public ax, ay As Single

    '描画範囲
    Private x_min, x_max, y_min, y_max As Double
    Private zx_min, zx_max, zy_min, zy_max As Integer

    'ケーソン下端高計算結果確認表示用
    Public Disp_Length As Double

#End Region

#Region "ケーソン形状描画"

    '---------------------------------------------------------------------------------------------
    '   機能        :ケーソン形状の描画
    '
    '   返り値      :なし
    '   機能説明    :
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_ELTENIA(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal kn As Integer, ByVal cw As Integer)

        ' Draws a schematic section at fixed pixel positions reaching y = 427, so a shorter box
        ' clips the bottom. kn picks the layout: 3 stretches the top outline 50 px, 1 moves the
        ' partition and sand strip 28 px right, and every value from 2 upward adds one slanted
        ' sand-filled member per step. cw = 0 adds the partition box and the c level label.
        Dim n As Integer
        ' x and y hold the outline vertices; afterwards x(2), y(2) and x(3), y(3) are overwritten
        ' with the anchor points of the c and d leaders, while x(0), y(0) and x(1), y(1) stay as
        ' the a and b anchors.
        Dim x(9), y(9) As Single
        Dim dh As Single
        ' Each shape does its own ReDim of myPoint without Preserve, which drops the earlier
        ' points; that works because every polygon is filled before the next one is built.
        Dim myPoint(0) As Point
        Dim suimenPen As New Pen(Color.White, 1)
        Dim senPen As New Pen(Color.White, 1)
        suimenPen.DashStyle = Drawing2D.DashStyle.Dot
        senPen.DashStyle = Drawing2D.DashStyle.DashDot
        Dim Font As New Font("ＭＳ ゴシック", 13)
        Dim myBrushT As System.Drawing.SolidBrush
        Dim myBrushM As System.Drawing.SolidBrush
        ' Clearing first means each call repaints the whole figure; nothing from an earlier call
        ' with other kn or cw values survives.
        Pic_bm.Clear(Color.Black)

        ' Alpha 165 lets the black background show through both ground bands; myColorM fills the
        ' band from y 350 to 389 and myColorT everything below 389.
        Dim myColorT As Color = Color.FromArgb(165, 255, 127, 39)
        Dim myColorM As Color = Color.FromArgb(165, 254, 220, 189)

        ' dh stretches only the right part of the top: vertex 2 moves right by dh and vertex 4
        ' moves back left by the same amount, so vertices 4 to 6 keep their positions.
        If kn = 3 Then
            dh = 50
        Else
            dh = 0
        End If
        ' Trace with dh = 0: (122,54), down to (122,139), right to (237,139), up to (237,69), left
        ' to (148,69), up-left to (141,54) and back to (122,54); with kn = 3 vertices 2 and 3 sit
        ' at x 287 instead. n ends at 6 and the last vertex repeats the first.
        n = 0
        x(n) = 122 : y(n) = 54
        n = n + 1 : x(n) = x(n - 1) : y(n) = y(n - 1) + 85
        n = n + 1 : x(n) = x(n - 1) + 115 + dh : y(n) = y(n - 1)
        n = n + 1 : x(n) = x(n - 1) : y(n) = y(n - 1) - 70
        n = n + 1 : x(n) = x(n - 1) - 89 - dh : y(n) = y(n - 1)
        n = n + 1 : x(n) = x(n - 1) - 7 : y(n) = y(n - 1) - 15
        n = n + 1 : x(n) = x(0) : y(n) = y(0)

        ' With max = 6 the polygon gets points 0 to 5 and FillPolygon closes it by itself, while
        ' the edge loop below reads x(a + 1) up to index 6, the explicit closing vertex.
        Dim max As Integer = n
        Dim i As Integer
        ReDim myPoint(max - 1)
        For i = 0 To max - 1
            myPoint(i) = New Point(x(i), y(i))
        Next

        '壁部の描画
        Dim a As Integer
        Pic_bm.FillPolygon(Drawing.Brushes.DarkGray, myPoint, Drawing2D.FillMode.Winding)
        For a = 0 To max - 1
            Pic_bm.DrawLine(Drawing.Pens.White, x(a), y(a), x(a + 1), y(a + 1))
        Next

        '隔壁
        If kn = 1 Then
            ' For kn = 1 the partition rectangle, the sand strip and their outlines are all
            ' shifted 28 px right; other kn values keep them at x 127 to 177. The fill is drawn
            ' here and its white outline later, after the sand, so the outline stays visible on
            ' top.
            dh = 28
            If cw = 0 Then
                ReDim myPoint(3)
                myPoint(0) = New Point(127 + dh, 139)
                myPoint(1) = New Point(177 + dh, 139)
                myPoint(2) = New Point(177 + dh, 293)
                myPoint(3) = New Point(127 + dh, 293)
                Pic_bm.FillPolygon(Drawing.Brushes.DarkGray, myPoint, Drawing2D.FillMode.Winding)
            End If
        Else
            dh = 0
            If cw = 0 Then
                ReDim myPoint(3)
                myPoint(0) = New Point(127 + dh, 139)
                myPoint(1) = New Point(177 + dh, 139)
                myPoint(2) = New Point(177 + dh, 293)
                myPoint(3) = New Point(127 + dh, 293)
                Pic_bm.FillPolygon(Drawing.Brushes.DarkGray, myPoint, Drawing2D.FillMode.Winding)
            End If
        End If

        ' Sand strips are filled before any outline so the later white and dashed lines lie on
        ' top. For kn other than 1 the first strip is vertical at x 142 to 164, and the loop adds
        ' a slanted quadrilateral per i from 2 to kn; with kn below 2 it runs zero times.
        If kn = 1 Then
            '中詰砂敷設
            dh = 28
            ReDim myPoint(3)
            myPoint(0) = New Point(142 + dh, 112)
            myPoint(1) = New Point(164 + dh, 112)
            myPoint(2) = New Point(164 + dh, 427)
            myPoint(3) = New Point(142 + dh, 427)
            Pic_bm.FillPolygon(Drawing.Brushes.DeepSkyBlue, myPoint, Drawing2D.FillMode.Winding)
        Else
            dh = 50
            '中詰め砂の敷設
            '１槽目
            ReDim myPoint(3)
            myPoint(0) = New Point(142, 112)
            myPoint(1) = New Point(164, 112)
            myPoint(2) = New Point(164, 427)
            myPoint(3) = New Point(142, 427)
            Pic_bm.FillPolygon(Drawing.Brushes.DeepSkyBlue, myPoint, Drawing2D.FillMode.Winding)
            ' Example: kn = 3 gives two slanted strips whose top-left corners are at x 185 and
            ' 235, because each step adds dh = 50.
            For i = 2 To kn
                ReDim myPoint(3)
                myPoint(0) = New Point(185 + dh * (i - 2), 118)
                myPoint(1) = New Point(206 + dh * (i - 2), 109)
                myPoint(2) = New Point(323 + dh * (i - 2), 427)
                myPoint(3) = New Point(298 + dh * (i - 2), 427)
                Pic_bm.FillPolygon(Drawing.Brushes.DeepSkyBlue, myPoint, Drawing2D.FillMode.Winding)
            Next
        End If

        ' cw = 0 draws the dotted cap of the vertical member down to y 293, the partition bottom,
        ' and solid sides only below it; otherwise the dotted cap stops at 139 and the solid sides
        ' run from there to 427. The dash-dot line is the member's centre, 10 px in from its left
        ' side.
        If kn = 1 Then
            dh = 28
            '矢板前面
            If cw = 0 Then
                Pic_bm.DrawRectangle(suimenPen, 142 + dh, 112, 23, 181)  '矢板前面
                Pic_bm.DrawLine(Drawing.Pens.White, 142 + dh, 293, 142 + dh, 427)
                Pic_bm.DrawLine(Drawing.Pens.White, 164 + dh, 293, 164 + dh, 427)
                Pic_bm.DrawLine(senPen, 152 + dh, 112, 152 + dh, 427)
                Pic_bm.DrawRectangle(Drawing.Pens.White, 127 + dh, 139, 50, 154) '隔壁
                ' The c leader needs the partition's lower-left corner, so vertex 2 is replaced
                ' here; this happens only for cw = 0, the same condition under which the c label
                ' is drawn.
                x(2) = 127 + dh
                y(2) = 293
            Else
                Pic_bm.DrawRectangle(suimenPen, 142 + dh, 112, 23, 28)   '矢板前面
                Pic_bm.DrawLine(Drawing.Pens.White, 142 + dh, 139, 142 + dh, 427)
                Pic_bm.DrawLine(Drawing.Pens.White, 164 + dh, 139, 164 + dh, 427)
                Pic_bm.DrawLine(senPen, 152 + dh, 112, 152 + dh, 427)
            End If
        Else
            If cw = 0 Then
                Pic_bm.DrawRectangle(suimenPen, 142, 112, 23, 181)
                Pic_bm.DrawLine(Drawing.Pens.White, 142, 293, 142, 427)
                Pic_bm.DrawLine(Drawing.Pens.White, 164, 293, 164, 427)
                Pic_bm.DrawLine(senPen, 152, 112, 152, 427)
                Pic_bm.DrawRectangle(Drawing.Pens.White, 127, 139, 50, 154) '隔壁
                x(2) = 127
                y(2) = 293
            Else
                Pic_bm.DrawRectangle(suimenPen, 142, 112, 23, 28)
                Pic_bm.DrawLine(Drawing.Pens.White, 142, 139, 142, 427)
                Pic_bm.DrawLine(Drawing.Pens.White, 164, 139, 164, 427)
                Pic_bm.DrawLine(senPen, 152, 112, 152, 427)
            End If
            ' Outlines of the slanted members use the same 50 px step and corner positions as the
            ' sand fills above, so each fill sits inside its outline for every i.
            dh = 50
            For i = 2 To kn
                Pic_bm.DrawLine(suimenPen, 185 + dh * (i - 2), 118, 193 + dh * (i - 2), 139)
                Pic_bm.DrawLine(suimenPen, 185 + dh * (i - 2), 118, 206 + dh * (i - 2), 109)
                Pic_bm.DrawLine(suimenPen, 206 + dh * (i - 2), 109, 217 + dh * (i - 2), 139)
                Pic_bm.DrawLine(Drawing.Pens.White, 193 + dh * (i - 2), 139, 298 + dh * (i - 2), 427)
                Pic_bm.DrawLine(Drawing.Pens.White, 217 + dh * (i - 2), 139, 323 + dh * (i - 2), 427)
                Pic_bm.DrawLine(senPen, 196 + dh * (i - 2), 114, 311 + dh * (i - 2), 427)
            Next
        End If
        '水面線
        Pic_bm.DrawLine(Drawing.Pens.Cyan, 4, 120, (Pic_gm.ClientRectangle.Width - 4), 120)
        ' The water line is drawn at y 120 from 4 px inside each edge, and its symbol sits 60 px
        ' in from the right edge, so both follow the box width.
        Draw_Suimen(Pic_bm, Pic_gm.ClientRectangle.Width - 60, 120)
        '地盤
        ReDim myPoint(3)
        ' Upper ground band: a slope from (60,389) up to (98,350), then flat to the right edge of
        ' the box; only its top edges get white lines.
        myPoint(0) = New Point(60, 389)
        myPoint(1) = New Point(98, 350)
        myPoint(2) = New Point(Pic_gm.ClientRectangle.Width, 350)
        myPoint(3) = New Point(Pic_gm.ClientRectangle.Width, 389)
        myBrushM = New SolidBrush(myColorM)
        Pic_bm.FillPolygon(myBrushM, myPoint, Drawing2D.FillMode.Winding)
        Pic_bm.DrawLine(Drawing.Pens.White, 60, 389, 98, 350)
        Pic_bm.DrawLine(Drawing.Pens.White, 98, 350, Pic_gm.ClientRectangle.Width - 4, 350)

        ' Vertex 3 is replaced with the top of the slope so the d leader ends at the ground
        ' surface.
        x(3) = 98 : y(3) = 350

        ReDim myPoint(3)
        ' Lower ground band from y 389 to the bottom of the box, full width, so its size follows
        ' the PictureBox.
        myPoint(0) = New Point(0, 389)
        myPoint(1) = New Point(Pic_gm.ClientRectangle.Width, 389)
        myPoint(2) = New Point(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        myPoint(3) = New Point(0, Pic_gm.ClientRectangle.Height)
        myBrushT = New SolidBrush(myColorT)
        Pic_bm.FillPolygon(myBrushT, myPoint, Drawing2D.FillMode.Winding)
        Pic_bm.DrawLine(Drawing.Pens.White, 4, 389, Pic_gm.ClientRectangle.Width - 4, 389)

        ' Level leaders all start at x = 37 and stop 4 px short of their anchor; each letter sits
        ' 4 px right of the leader start and 18 px above it. a marks the outline top (y 54), b its
        ' bottom (139), c the partition bottom, d the ground surface (350) and e the lower band
        ' (389), which has no leader.
        Pic_bm.DrawLine(Drawing.Pens.Lime, 37, y(0), x(0) - 4, y(0))
        Pic_bm.DrawString("a", Font, Drawing.Brushes.Yellow, 41, y(0) - 18)

        Pic_bm.DrawLine(Drawing.Pens.Lime, 37, y(1), x(1) - 4, y(1))
        Pic_bm.DrawString("b", Font, Drawing.Brushes.Yellow, 41, y(1) - 18)
        If cw = 0 Then
            Pic_bm.DrawLine(Drawing.Pens.Lime, 37, y(2), x(2) - 4, y(2))
            Pic_bm.DrawString("c", Font, Drawing.Brushes.Yellow, 41, y(2) - 18)
        End If

        Pic_bm.DrawLine(Drawing.Pens.Lime, 37, y(3), x(3) - 4, y(3))
        Pic_bm.DrawString("d", Font, Drawing.Brushes.Yellow, 41, y(3) - 18)

        Pic_bm.DrawString("e", Font, Drawing.Brushes.Yellow, 41, 389 - 18)

        ' Only objects created in this Sub are disposed; the stock Drawing.Pens and
        ' Drawing.Brushes are shared system objects and must not be disposed.
        Font.Dispose()
        suimenPen.Dispose()
        senPen.Dispose()
        myBrushT.Dispose()
        myBrushM.Dispose()
        ' Invalidate only queues a repaint; the drawing is already on Pic_bm, so the box shows it
        ' when its paint next runs.
        Pic_gm.Invalidate()

    End Sub

    ''' <summary>
    ''' Draws the water-level mark at (psx, psy): a downward triangle 18 px wide whose tip sits 1 px
    ''' above the water line, then four dashes below it, 14, 10, 6 and 2 px wide and 3 px apart,
    ''' starting 3 px under the line.
    ''' </summary>
    Private Sub Draw_Suimen(ByVal Pic_bm As Drawing.Graphics, ByVal psx As Single, ByVal psy As Single)

        Pic_bm.DrawLine(Drawing.Pens.Cyan, psx, psy - 1, psx - 9, psy - 10)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, psx, psy - 1, psx + 9, psy - 10)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, psx - 9, psy - 10, psx + 9, psy - 10)

        Pic_bm.DrawLine(Drawing.Pens.Cyan, psx - 7, psy + 3, psx + 7, psy + 3)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, psx - 5, psy + 6, psx + 5, psy + 6)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, psx - 3, psy + 9, psx + 3, psy + 9)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, psx - 1, psy + 12, psx + 1, psy + 12)

    End Sub

#End Region

#Region "波高算定図形描画"
    '---------------------------------------------------------------------------------------------
    '   機能        :波高算定図形の描画
    '
    '   返り値      :なし
    '   機能説明    :
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_nami(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal nsw As Integer, ByVal sw As Integer, ByVal kn As Integer, ByVal cw As Integer)

        ' Draws a schematic of the wave-pressure shape against a wall edge at x 166. nsw picks the
        ' shape and its title: 0 a triangle over a tapering block, 1 a smaller triangle over a
        ' stepped rectangle and a block, and any other value a triangle starting lower at y 90. sw
        ' picks how far down the shape reaches: 0 to the lower line at 193, 1 to the upper line at
        ' 178, and other values to 178 with dotted continuations to 192. kn and cw reshape the
        ' outline and partition as in the larger section figure, at a smaller scale.
        Dim n As Integer
        Dim x(9), y(9) As Single
        Dim dh As Single
        Dim myPoint() As Point
        Dim senPen As New Pen(Color.White, 1)
        Dim senPenD As New Pen(Color.White, 1)
        senPen.DashStyle = Drawing2D.DashStyle.Dot
        senPenD.DashStyle = Drawing2D.DashStyle.DashDot
        Dim Font As New Font("ＭＳ ゴシック", 8)
        Dim Font2 As New Font("ＭＳ ゴシック", 9)
        Dim Font3 As New Font("ＭＳ ゴシック", 10)
        Dim Font4 As New Font("ＭＳ ゴシック", 11)

        Pic_bm.Clear(Color.Black)

        '算定式、作用位置の表示
        If nsw = 0 Then
            Pic_bm.DrawString("合田式", Font4, Drawing.Brushes.Cyan, 3, 2)
        ElseIf nsw = 1 Then
            Pic_bm.DrawString("黒田/広井式", Font4, Drawing.Brushes.Cyan, 3, 2)
        Else
            Pic_bm.DrawString("沿い波", Font4, Drawing.Brushes.Cyan, 3, 2)
        End If
        ' Every non-zero sw, 2 included, gets the second wording.
        If sw = 0 Then
            Pic_bm.DrawString("マウンドを無視　仮想海底面まで作用", Font4, Drawing.Brushes.White, 3, 18)
        Else
            Pic_bm.DrawString("マウンド天端高まで作用", Font4, Drawing.Brushes.White, 3, 18)
        End If

        'ケーソンの表示
        If kn = 1 Then
            ' dh resizes the top outline: kn = 1 narrows it 30 px and kn = 3 widens it 26 px, and
            ' as in the larger figure only vertices 2 and 3 move. Trace with dh = 0: (181,41),
            ' (181,90), (248,90), (248,50), (196,50), (192,41), back to (181,41).
            dh = -30
        ElseIf kn = 3 Then
            dh = 26
        Else
            dh = 0
        End If
        n = 0
        x(n) = 181 : y(n) = 41
        n = n + 1 : x(n) = x(n - 1) : y(n) = y(n - 1) + 49
        n = n + 1 : x(n) = x(n - 1) + 67 + dh : y(n) = y(n - 1)
        n = n + 1 : x(n) = x(n - 1) : y(n) = y(n - 1) - 40
        n = n + 1 : x(n) = x(n - 1) - 52 - dh : y(n) = y(n - 1)
        n = n + 1 : x(n) = x(n - 1) - 4 : y(n) = y(n - 1) - 9
        n = n + 1 : x(n) = x(0) : y(n) = y(0)
        Dim i As Integer
        ' n is 6 after the trace, so six edges are drawn and the last one returns to the start.
        For i = 0 To n - 1
            Pic_bm.DrawLine(Drawing.Pens.White, x(i), y(i), x(i + 1), y(i + 1))
        Next

        '隔壁
        If cw = 0 Then
            ' cw = 0 gives a dotted member cap down to y 144, solid sides from 145 to 211 and the
            ' partition rectangle from 90 to 144; otherwise the cap ends at 90 and the solid sides
            ' run from 90 to 211. The dash-dot centre line spans 74 to 211 in both cases.
            Pic_bm.DrawRectangle(senPen, 192, 74, 13, 70)
            Pic_bm.DrawLine(Drawing.Pens.White, 192, 145, 192, 211)
            Pic_bm.DrawLine(Drawing.Pens.White, 205, 145, 205, 211)
            Pic_bm.DrawLine(senPenD, 199, 74, 199, 211)
            Pic_bm.DrawRectangle(Drawing.Pens.White, 184, 90, 29, 54)
        Else
            Pic_bm.DrawRectangle(senPen, 192, 74, 13, 16)
            Pic_bm.DrawLine(Drawing.Pens.White, 192, 90, 192, 211)
            Pic_bm.DrawLine(Drawing.Pens.White, 205, 90, 205, 211)
            Pic_bm.DrawLine(senPenD, 199, 74, 199, 211)
        End If


        '中詰め砂　表示
        dh = 24
        ' One slanted member per i from 2 to kn, stepped 24 px; kn below 2 draws none. Example: kn
        ' = 3 starts members at x 216 and 240.
        For i = 2 To kn
            Pic_bm.DrawLine(senPen, 216 + dh * (i - 2), 77, 230 + dh * (i - 2), 72)
            Pic_bm.DrawLine(senPen, 216 + dh * (i - 2), 77, 220 + dh * (i - 2), 90)
            Pic_bm.DrawLine(senPen, 230 + dh * (i - 2), 72, 236 + dh * (i - 2), 90)
            Pic_bm.DrawLine(Drawing.Pens.White, 220 + dh * (i - 2), 90, 266 + dh * (i - 2), 211)
            Pic_bm.DrawLine(Drawing.Pens.White, 236 + dh * (i - 2), 90, 280 + dh * (i - 2), 211)
            Pic_bm.DrawLine(senPenD, 223 + dh * (i - 2), 75, 273 + dh * (i - 2), 211)
        Next

        '海底面とマウンドの表示
        Pic_bm.DrawLine(Drawing.Pens.White, 3, 193, Pic_gm.ClientRectangle.Width - 3, 193)
        ' The slope rises from (64,193) to (96,178), and the upper line starts at x 95, 1 px
        ' before the slope ends, so the two meet without a gap.
        Pic_bm.DrawLine(Drawing.Pens.White, 64, 193, 96, 178)
        Pic_bm.DrawLine(Drawing.Pens.White, 95, 178, Pic_gm.ClientRectangle.Width - 3, 178)

        '水深の矢印
        Pic_bm.DrawLine(Drawing.Pens.Lime, 60, 109, 60, 192)
        ' h runs from the water line at 108 to the lower line at 193, drawn 1 px inside each end
        ' so the arrow tips touch the lines; the heads come from the pen overload and therefore
        ' from ax and ay.
        Draw_Yajirushi(Pic_bm, 60, 109, 0, 0, Pen:=Drawing.Pens.Lime)
        Draw_Yajirushi(Pic_bm, 60, 192, 0, 1, Pen:=Drawing.Pens.Lime)
        Pic_bm.DrawString("h", Font2, Drawing.Brushes.Yellow, 50, 145)

        ' d is measured the same way, from the water line down to the upper line at 178.
        Pic_bm.DrawLine(Drawing.Pens.Lime, 99, 109, 99, 178)
        Draw_Yajirushi(Pic_bm, 99, 109, 0, 0, Pen:=Drawing.Pens.Lime)
        Draw_Yajirushi(Pic_bm, 99, 178, 0, 1, Pen:=Drawing.Pens.Lime)
        Pic_bm.DrawString("d", Font2, Drawing.Brushes.Yellow, 90, 145)

        ' myPoint starts with three points for the top triangle and is resized to four for the
        ' block under it; ReDim without Preserve leaves zeroed points, and all of them are
        ' overwritten before each fill.
        ReDim myPoint(2)
        ' Shape for nsw = 0: the triangle widens from a point at (166,56) to x 122 at the water
        ' line, and the block under it narrows to x 136 at 193 or x 134 at 178; x 166 is the
        ' vertical edge of every shape in this figure.
        If nsw = 0 Then   '合田式の時
            myPoint(0).X = 166 : myPoint(0).Y = 56
            myPoint(1).X = 122 : myPoint(1).Y = 108
            myPoint(2).X = 166 : myPoint(2).Y = 108
            Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)
            Pic_bm.DrawLine(Drawing.Pens.White, 166, 56, 122, 108)
            Pic_bm.DrawLine(Drawing.Pens.White, 166, 56, 166, 108)

            ReDim myPoint(3)
            If sw = 0 Then
                myPoint(0).X = 122 : myPoint(0).Y = 108
                myPoint(1).X = 136 : myPoint(1).Y = 193
                myPoint(2).X = 166 : myPoint(2).Y = 193
                myPoint(3).X = 166 : myPoint(3).Y = 108
                Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)
                Pic_bm.DrawLine(Drawing.Pens.White, 122, 108, 136, 192)
                Pic_bm.DrawLine(Drawing.Pens.White, 166, 108, 166, 192)
            ElseIf sw = 1 Then
                myPoint(0).X = 122 : myPoint(0).Y = 108
                myPoint(1).X = 134 : myPoint(1).Y = 178
                myPoint(2).X = 166 : myPoint(2).Y = 178
                myPoint(3).X = 166 : myPoint(3).Y = 108
                Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)
                Pic_bm.DrawLine(Drawing.Pens.White, 122, 108, 134, 177)
                Pic_bm.DrawLine(Drawing.Pens.White, 166, 108, 166, 177)
            Else
                myPoint(0).X = 122 : myPoint(0).Y = 108
                myPoint(1).X = 134 : myPoint(1).Y = 178
                myPoint(2).X = 166 : myPoint(2).Y = 178
                myPoint(3).X = 166 : myPoint(3).Y = 108
                Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)
                Pic_bm.DrawLine(Drawing.Pens.White, 122, 108, 134, 177)
                Pic_bm.DrawLine(senPen, 134, 177, 136, 192)
                Pic_bm.DrawLine(Drawing.Pens.White, 166, 109, 166, 177)
                Pic_bm.DrawLine(senPen, 166, 178, 166, 192)
            End If
            ' The P2 dimension runs along y 200 between the wall edge and the block's bottom-left
            ' corner: x 134 when the shape stops at 178 (sw = 1), x 136 otherwise; the extension
            ' lines start just below that corner.
            If sw = 1 Then
                Pic_bm.DrawLine(Drawing.Pens.Lime, 166, 180, 166, 204)
                Pic_bm.DrawLine(Drawing.Pens.Lime, 134, 180, 134, 204)
                Pic_bm.DrawLine(Drawing.Pens.Lime, 135, 200, 165, 200)
                Draw_Yajirushi(Pic_bm, 134, 200, 1, 0, Pen:=Drawing.Pens.Lime)
                Draw_Yajirushi(Pic_bm, 165, 200, 1, 1, Pen:=Drawing.Pens.Lime)
                Pic_bm.DrawString("P2", Font2, Drawing.Brushes.Yellow, 145, 203)
            Else
                Pic_bm.DrawLine(Drawing.Pens.Lime, 166, 195, 166, 204)
                Pic_bm.DrawLine(Drawing.Pens.Lime, 136, 195, 136, 204)
                Pic_bm.DrawLine(Drawing.Pens.Lime, 137, 200, 165, 200)
                Draw_Yajirushi(Pic_bm, 137, 200, 1, 0, Pen:=Drawing.Pens.Lime)
                Draw_Yajirushi(Pic_bm, 165, 200, 1, 1, Pen:=Drawing.Pens.Lime)
                Pic_bm.DrawString("P2", Font2, Drawing.Brushes.Yellow, 145, 203)
            End If
            ' P1 is measured across the widest part of the triangle, from x 122 to 166 along y 53,
            ' above the shape.
            Pic_bm.DrawLine(Drawing.Pens.Lime, 166, 48, 166, 107)
            Pic_bm.DrawLine(Drawing.Pens.Lime, 122, 48, 122, 106)
            Pic_bm.DrawLine(Drawing.Pens.Lime, 122, 53, 165, 53)
            Draw_Yajirushi(Pic_bm, 122, 53, 1, 0, Pen:=Drawing.Pens.Lime)
            Draw_Yajirushi(Pic_bm, 165, 53, 1, 1, Pen:=Drawing.Pens.Lime)
            Pic_bm.DrawLine(Drawing.Pens.White, 166, 56, 166, 107)
            Pic_bm.DrawString("P1", Font2, Drawing.Brushes.Yellow, 140, 55)
        ElseIf nsw = 1 Then   '黒田/広井式の時
            ' Shape for nsw = 1: a triangle from (166,56) to x 140 at y 87, a rectangle from x 104
            ' to 166 between 87 and 129, and a block below 129 ending at x 136 or 134 as in the
            ' nsw = 0 case. Its dotted lines continue the nsw = 0 slope from (140,87) through
            ' (122,108) to (125,129).
            myPoint(0).X = 166 : myPoint(0).Y = 56
            myPoint(1).X = 140 : myPoint(1).Y = 87
            myPoint(2).X = 166 : myPoint(2).Y = 87
            Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)

            ReDim myPoint(3)
            myPoint(0).X = 104 : myPoint(0).Y = 87
            myPoint(1).X = 104 : myPoint(1).Y = 129
            myPoint(2).X = 166 : myPoint(2).Y = 129
            myPoint(3).X = 166 : myPoint(3).Y = 87
            Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)
            If sw = 0 Then
                myPoint(0).X = 125 : myPoint(0).Y = 129
                myPoint(1).X = 136 : myPoint(1).Y = 193
                myPoint(2).X = 166 : myPoint(2).Y = 193
                myPoint(3).X = 166 : myPoint(3).Y = 129
                Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)
                Pic_bm.DrawLine(Drawing.Pens.White, 125, 129, 136, 192)
                Pic_bm.DrawLine(Drawing.Pens.White, 166, 109, 166, 192)
            ElseIf sw = 1 Then
                myPoint(0).X = 125 : myPoint(0).Y = 129
                myPoint(1).X = 134 : myPoint(1).Y = 178
                myPoint(2).X = 166 : myPoint(2).Y = 178
                myPoint(3).X = 166 : myPoint(3).Y = 129
                Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)
                Pic_bm.DrawLine(Drawing.Pens.White, 125, 129, 134, 177)
                Pic_bm.DrawLine(Drawing.Pens.White, 166, 109, 166, 177)
            Else
                myPoint(0).X = 125 : myPoint(0).Y = 129
                myPoint(1).X = 134 : myPoint(1).Y = 178
                myPoint(2).X = 166 : myPoint(2).Y = 178
                myPoint(3).X = 166 : myPoint(3).Y = 129
                Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)
                Pic_bm.DrawLine(Drawing.Pens.White, 125, 129, 134, 177)
                Pic_bm.DrawLine(senPen, 134, 177, 136, 192)
                Pic_bm.DrawLine(Drawing.Pens.White, 166, 109, 166, 177)
                Pic_bm.DrawLine(senPen, 166, 178, 166, 192)
            End If
            ' Pb spans the full width of the rectangle, x 104 to 166 at y 39, and P1 repeats the
            ' nsw = 0 width, 122 to 166 at y 53, just below it.
            Pic_bm.DrawLine(Drawing.Pens.Lime, 166, 34, 166, 107)
            Pic_bm.DrawLine(Drawing.Pens.Lime, 104, 34, 104, 84)
            Pic_bm.DrawLine(Drawing.Pens.Lime, 105, 39, 165, 39)
            Draw_Yajirushi(Pic_bm, 105, 39, 1, 0, Pen:=Drawing.Pens.Lime)
            Draw_Yajirushi(Pic_bm, 165, 39, 1, 1, Pen:=Drawing.Pens.Lime)
            Pic_bm.DrawString("Pb", Font2, Drawing.Brushes.Yellow, 128, 41)

            Pic_bm.DrawLine(Drawing.Pens.Lime, 122, 48, 122, 84)
            Pic_bm.DrawLine(Drawing.Pens.Lime, 122, 53, 165, 53)
            Draw_Yajirushi(Pic_bm, 122, 53, 1, 0, Pen:=Drawing.Pens.Lime)
            Draw_Yajirushi(Pic_bm, 165, 53, 1, 1, Pen:=Drawing.Pens.Lime)
            Pic_bm.DrawString("P1", Font2, Drawing.Brushes.Yellow, 140, 55)
            ' White lines outline the rectangle's left part; the dotted lines carry its top and
            ' bottom edges on toward the wall, stopping 4 px short of x 166.
            Pic_bm.DrawLine(Drawing.Pens.White, 104, 87, 140, 87)
            Pic_bm.DrawLine(Drawing.Pens.White, 104, 87, 104, 129)
            Pic_bm.DrawLine(Drawing.Pens.White, 104, 129, 125, 129)
            Pic_bm.DrawLine(senPen, 140, 87, 162, 87)
            Pic_bm.DrawLine(senPen, 125, 129, 162, 129)
            Pic_bm.DrawLine(Drawing.Pens.White, 166, 56, 140, 87)
            Pic_bm.DrawLine(senPen, 140, 87, 122, 108)
            Pic_bm.DrawLine(senPen, 122, 108, 125, 129)

            If sw = 1 Then
                Pic_bm.DrawLine(Drawing.Pens.Lime, 166, 180, 166, 204)
                Pic_bm.DrawLine(Drawing.Pens.Lime, 134, 180, 134, 204)
                Pic_bm.DrawLine(Drawing.Pens.Lime, 135, 200, 165, 200)
                Draw_Yajirushi(Pic_bm, 134, 200, 1, 0, Pen:=Drawing.Pens.Lime)
                Draw_Yajirushi(Pic_bm, 165, 200, 1, 1, Pen:=Drawing.Pens.Lime)
                Pic_bm.DrawString("P2", Font2, Drawing.Brushes.Yellow, 145, 203)
            Else
                Pic_bm.DrawLine(Drawing.Pens.Lime, 166, 195, 166, 204)
                Pic_bm.DrawLine(Drawing.Pens.Lime, 136, 195, 136, 204)
                Pic_bm.DrawLine(Drawing.Pens.Lime, 137, 200, 165, 200)
                Draw_Yajirushi(Pic_bm, 137, 200, 1, 0, Pen:=Drawing.Pens.Lime)
                Draw_Yajirushi(Pic_bm, 165, 200, 1, 1, Pen:=Drawing.Pens.Lime)
                Pic_bm.DrawString("P2", Font2, Drawing.Brushes.Yellow, 145, 203)
            End If
            Pic_bm.DrawLine(Drawing.Pens.White, 166, 56, 166, 107)
        Else    '沿い波の時
            ' Shape for other nsw values: a triangle from (166,90) widening to x 136 at y 120,
            ' then a rectangle 30 px wide down to 193 (sw = 0) or 178 (any other sw).
            myPoint(0).X = 166 : myPoint(0).Y = 90
            myPoint(1).X = 136 : myPoint(1).Y = 120
            myPoint(2).X = 166 : myPoint(2).Y = 120
            Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)
            Pic_bm.DrawLine(Drawing.Pens.White, 166, 90, 136, 120)
            Pic_bm.DrawLine(Drawing.Pens.White, 166, 90, 166, 108)

            ReDim myPoint(3)
            If sw = 0 Then
                myPoint(0).X = 136 : myPoint(0).Y = 120
                myPoint(1).X = 136 : myPoint(1).Y = 193
                myPoint(2).X = 166 : myPoint(2).Y = 193
                myPoint(3).X = 166 : myPoint(3).Y = 120
                Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)
                Pic_bm.DrawLine(Drawing.Pens.White, 136, 120, 136, 192)
                Pic_bm.DrawLine(Drawing.Pens.White, 166, 108, 166, 192)
            Else
                myPoint(0).X = 136 : myPoint(0).Y = 120
                myPoint(1).X = 136 : myPoint(1).Y = 178
                myPoint(2).X = 166 : myPoint(2).Y = 178
                myPoint(3).X = 166 : myPoint(3).Y = 120
                Pic_bm.FillPolygon(Drawing.Brushes.DodgerBlue, myPoint)
                ' Inside this branch sw is already non-zero, so sw = 1 stops cleanly at 178 and
                ' every other value adds dotted lines down to 192.
                If sw = 1 Then
                    Pic_bm.DrawLine(Drawing.Pens.White, 136, 120, 136, 178)
                    Pic_bm.DrawLine(Drawing.Pens.White, 166, 108, 166, 178)
                Else
                    Pic_bm.DrawLine(Drawing.Pens.White, 136, 120, 136, 178)
                    Pic_bm.DrawLine(senPen, 136, 178, 136, 192)
                    Pic_bm.DrawLine(Drawing.Pens.White, 166, 109, 166, 178)
                    Pic_bm.DrawLine(senPen, 166, 178, 166, 192)
                End If

            End If
            ' Here P1 and P2 share the same span, x 136 to 166, because the shape keeps a constant
            ' width below y 120.
            Pic_bm.DrawLine(Drawing.Pens.Lime, 166, 48, 166, 107)
            Pic_bm.DrawLine(Drawing.Pens.Lime, 136, 48, 136, 118)
            Pic_bm.DrawLine(Drawing.Pens.Lime, 137, 53, 165, 53)
            Draw_Yajirushi(Pic_bm, 137, 53, 1, 0, Pen:=Drawing.Pens.Lime)
            Draw_Yajirushi(Pic_bm, 165, 53, 1, 1, Pen:=Drawing.Pens.Lime)
            Pic_bm.DrawString("P1", Font2, Drawing.Brushes.Yellow, 145, 55)

            Pic_bm.DrawLine(Drawing.Pens.Lime, 166, 195, 166, 204)
            Pic_bm.DrawLine(Drawing.Pens.Lime, 136, 195, 136, 204)
            Pic_bm.DrawLine(Drawing.Pens.Lime, 137, 200, 165, 200)
            Draw_Yajirushi(Pic_bm, 137, 200, 1, 0, Pen:=Drawing.Pens.Lime)
            Draw_Yajirushi(Pic_bm, 165, 200, 1, 1, Pen:=Drawing.Pens.Lime)
            Pic_bm.DrawString("P2", Font2, Drawing.Brushes.Yellow, 145, 203)

            Pic_bm.DrawLine(Drawing.Pens.White, 166, 90, 166, 107)

        End If
        '波長　算定部の表示
        Pic_bm.DrawString("波長Lの計算", Font3, Drawing.Brushes.White, 10, 211)
        Pic_bm.DrawString("波圧算定式", Font3, Drawing.Brushes.White, 15, 226)
        ' Eight short segments draw a right-facing brace from (90,209) to (90,241) with its point
        ' at (99,225), joining the two labels on its left to the depth text on its right.
        Pic_bm.DrawLine(Drawing.Pens.White, 90, 209, 92, 209)
        Pic_bm.DrawLine(Drawing.Pens.White, 92, 209, 95, 212)
        Pic_bm.DrawLine(Drawing.Pens.White, 95, 212, 95, 221)
        Pic_bm.DrawLine(Drawing.Pens.White, 95, 221, 99, 225)
        Pic_bm.DrawLine(Drawing.Pens.White, 95, 229, 99, 225)
        Pic_bm.DrawLine(Drawing.Pens.White, 95, 238, 95, 229)
        Pic_bm.DrawLine(Drawing.Pens.White, 92, 241, 95, 238)
        Pic_bm.DrawLine(Drawing.Pens.White, 90, 241, 92, 241)

        ' The depth named in the text follows sw: h for 0 and 2, d for 1; other sw values print
        ' neither line.
        If sw = 0 Or sw = 2 Then
            Pic_bm.DrawString("水深 h", Font3, Drawing.Brushes.White, 104, 218)
            Pic_bm.DrawString("設計波高は水深 h における値を入力して下さい", Font3, Drawing.Brushes.White, 10, 248)
        ElseIf sw = 1 Then
            Pic_bm.DrawString("水深 d", Font3, Drawing.Brushes.White, 104, 218)
            Pic_bm.DrawString("設計波高は水深 d における値を入力して下さい", Font3, Drawing.Brushes.White, 10, 248)
        End If


        '水面の表示
        Pic_bm.DrawLine(Drawing.Pens.Cyan, 3, 108, Pic_gm.ClientRectangle.Width - 3, 108)
        ' The water line is at y 108, the top reference for every shape and for the h and d
        ' arrows; its symbol is fixed at x 39.
        Draw_Suimen(Pic_bm, 39, 108)

        Font.Dispose()
        Font2.Dispose()
        Font3.Dispose()
        Font4.Dispose()
        Pic_gm.Invalidate()

    End Sub

    '---------------------------------------------------------------------------------------------
    '   機能        :矢印の描画
    '
    '   返り値      :なし
    '   機能説明    :
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Private Sub Draw_Yajirushi(ByVal Pic_bm As Drawing.Graphics, ByVal psx As Single, ByVal psy As Single, ByVal psw As Integer, ByVal ssw As Integer, ByVal Pen As Pen)

        ' Draws an open arrowhead as two lines from the tip (psx, psy). psw = 0 makes it vertical
        ' and any other value horizontal; ssw = 0 points it up or left, any other value down or
        ' right. ax is the half-width and ay the length, so in the horizontal case they trade
        ' axes. Example: ax = 3, ay = 6, tip (60,109), psw = 0, ssw = 0 gives lines to (63,115)
        ' and (57,115), a head pointing up.
        If psw = 0 Then  '縦向き
            If ssw = 0 Then    '上向き
                Pic_bm.DrawLine(Pen, psx, psy, psx + ax, psy + ay)
                Pic_bm.DrawLine(Pen, psx, psy, psx - ax, psy + ay)
            Else               '下向き
                Pic_bm.DrawLine(Pen, psx, psy, psx + ax, psy - ay)
                Pic_bm.DrawLine(Pen, psx, psy, psx - ax, psy - ay)
            End If
        Else                 '横向き
            If ssw = 0 Then    '左向き
                Pic_bm.DrawLine(Pen, psx, psy, psx + ay, psy + ax)
                Pic_bm.DrawLine(Pen, psx, psy, psx + ay, psy - ax)
            Else               '右向き
                Pic_bm.DrawLine(Pen, psx, psy, psx - ay, psy + ax)
                Pic_bm.DrawLine(Pen, psx, psy, psx - ay, psy - ax)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same open arrowhead as the overload that reads ax and ay, but with the half-width asx and
    ''' the length asy passed in, so a caller can draw smaller heads (Draw_KuiSun passes 2 and 3)
    ''' without touching the shared fields.
    ''' </summary>
    Private Sub Draw_Yajirushi(ByVal Pic_bm As Drawing.Graphics, ByVal psx As Single, ByVal psy As Single, ByVal psw As Integer, ByVal ssw As Integer, ByVal asx As Single, ByVal asy As Single, ByVal Pen As Pen)

        If psw = 0 Then  '縦向き
            If ssw = 0 Then    '上向き
                Pic_bm.DrawLine(Pen, psx, psy, psx + asx, psy + asy)
                Pic_bm.DrawLine(Pen, psx, psy, psx - asx, psy + asy)
            Else               '下向き
                Pic_bm.DrawLine(Pen, psx, psy, psx + asx, psy - asy)
                Pic_bm.DrawLine(Pen, psx, psy, psx - asx, psy - asy)
            End If
        Else                 '横向き
            If ssw = 0 Then    '左向き
                Pic_bm.DrawLine(Pen, psx, psy, psx + asy, psy + asx)
                Pic_bm.DrawLine(Pen, psx, psy, psx + asy, psy - asx)
            Else               '右向き
                Pic_bm.DrawLine(Pen, psx, psy, psx - asy, psy + asx)
                Pic_bm.DrawLine(Pen, psx, psy, psx - asy, psy - asx)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Filled variant: the tip and the two back corners, placed by the same psw, ssw, asx and asy
    ''' rules, form a triangle filled with Brush. Point stores integers, so the Single coordinates
    ''' are rounded when assigned; Draw_Kui_Tkj draws its 4.5 by 12 px heads through this overload.
    ''' </summary>
    Private Sub Draw_Yajirushi(ByVal Pic_bm As Drawing.Graphics, ByVal psx As Single, ByVal psy As Single, ByVal psw As Integer, ByVal ssw As Integer, ByVal asx As Single, ByVal asy As Single, ByVal Brush As Brush)

        Dim myPoint(2) As Point
        myPoint(0).X = psx : myPoint(0).Y = psy
        If psw = 0 Then  '縦向き
            If ssw = 0 Then    '上向き
                myPoint(1).X = psx + asx : myPoint(1).Y = psy + asy
                myPoint(2).X = psx - asx : myPoint(2).Y = psy + asy
            Else               '下向き
                myPoint(1).X = psx + asx : myPoint(1).Y = psy - asy
                myPoint(2).X = psx - asx : myPoint(2).Y = psy - asy
            End If
        ElseIf ssw = 0 Then    '左向き
            myPoint(1).X = psx + asy : myPoint(1).Y = psy + asx
            myPoint(2).X = psx + asy : myPoint(2).Y = psy - asx
        Else                   '右向き
            myPoint(1).X = psx - asy : myPoint(1).Y = psy + asx
            myPoint(2).X = psx - asy : myPoint(2).Y = psy - asx
        End If
        Pic_bm.FillPolygon(Brush, myPoint)

    End Sub

#End Region

#Region "杭データの描画"
    '---------------------------------------------------------------------------------------------
    '   機能        :杭データの描画
    '
    '   返り値      :なし
    '   機能説明    :杭の断面力図の描画
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_Kui_Tkj(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As AEC_GRID, ByVal m As Integer, ByVal sw As Integer)

        ' Draws the superstructure, the piles, their ground lines and the section-force diagrams
        ' for up to three piles on one vertical level scale. Pile sw takes its diagram from Grid.
        ' The other piles take theirs from Eltenia.gpw(m, dr).Kju and are drawn only when
        ' Eltenia.kjk.khat_sw is non-zero.
        Dim i, dr As Integer
        ' Level array copied from Eltenia.kjk.lv: lv(0) and lv(4) bound the plotted height, lv(1)
        ' is where every pile starts and where the block's lower edge is drawn, and lv(2) ends the
        ' 30 px wide top part of the first pile.
        Dim lv(4) As Double
        Dim lvt, lvb As Double
        Dim runx, runy, zy As Single
        Dim lvm, lvg As Double
        Dim lvh, lvl As Single
        Dim qwari2, mathis, ya As Single
        Dim stX As Double
        Dim jcx, jcx2, jcy As Single
        Dim sxs, sxm, syt, syb As Single
        Dim QM, QMmax As Double
        Dim KLK As Integer
        Dim dh As Single
        Dim One(), Two(), kpi(), kpj(), Mmi(), Mmj() As Double
        Dim myPoint(3) As Point
        ' myBrushT, opaque, fills the diagram of pile sw; myBrushS, at alpha 205, fills the
        ' diagrams of the other piles.
        Dim myBrushT As System.Drawing.SolidBrush = New SolidBrush(Color.FromArgb(255, Color.DodgerBlue))
        Dim myBrushS As System.Drawing.SolidBrush = New SolidBrush(Color.FromArgb(205, Color.Aqua))

        Pic_bm.Clear(Color.Black)

        For i = 0 To 4
            lv(i) = Eltenia.kjk.lv(i)
        Next

        ' With both bounding levels zero there is nothing to scale, so control jumps to the
        ' disposal label: the box stays cleared but is not invalidated.
        If lv(0) = 0 And lv(4) = 0 Then GoTo line740

        ' mathis is the margin in pixels kept above and below the drawing; qwari2 is an extra x
        ' offset, 0 here, added to the pile start.
        qwari2 = 0
        mathis = 25

        '杭下端確認
        For i = 0 To Eltenia.kjk.k_n - 1
            ' lv(4) is lowered to the lowest hh(0) of all piles so every pile end lies inside the
            ' plotted range; hh(0) is also where each pile's ground line is drawn.
            If lv(4) > Eltenia.jib(i).hh(0) Then lv(4) = Eltenia.jib(i).hh(0)
        Next

        lvb = lv(4)
        lvt = lv(0)
        ' runx is the left edge of the client area and runy its width; their mean centres a lone
        ' pile.
        runx = Pic_gm.ClientRectangle.Left
        runy = Pic_gm.ClientRectangle.Width
        zy = Pic_gm.ClientRectangle.Top + mathis
        Dim zyb As Single = Pic_gm.ClientRectangle.Height - mathis
        lvm = lvt - lvb
        lvg = zyb - zy
        ' lvh is pixels per level unit, and every level maps to y = Int((lvt - level) * lvh) +
        ' mathis, so higher levels appear higher. Example: lv(0) = 5, clamped lv(4) = -25 and a
        ' 330 px box give zy = 25, zyb = 305, lvh = 280 / 30 ≈ 9.33 px per unit, and level 0 lands
        ' at y 71. lvt must differ from lvb or the scale becomes infinite.
        lvh = lvg / lvm

        ' kly holds one x per pile, and lvy holds k_n + 1 boundaries that split the width among
        ' the piles' ground lines.
        Dim kly(Eltenia.kjk.k_n - 1) As Double     '杭位置のX座標値
        Dim lvy(Eltenia.kjk.k_n) As Single          '区切り位置のX座標値

        '杭位置計算
        If Eltenia.kjk.k_n = 1 Then
            ' k_n = 1 centres the pile, while 2 and 3 start at x 230 and 130; piles sit 80 px
            ' apart, the first 15 px right of stX, and lvl is the block width (70, 110 or 190).
            ' Example: k_n = 3 puts piles at 145, 225 and 305. Any other k_n leaves stX and lvl at
            ' 0.
            stX = (runy + runx) / 2 + qwari2 : lvl = 70 : kly(0) = stX + 15
        ElseIf Eltenia.kjk.k_n = 2 Then
            stX = 230 + qwari2 : lvl = 110 : kly(0) = stX + 15 : kly(1) = stX + 95
        ElseIf Eltenia.kjk.k_n = 3 Then
            stX = 130 + qwari2 : lvl = 190 : kly(0) = stX + 15 : kly(1) = stX + 95 : kly(2) = stX + 175
        End If

        '上下限を中央に寄せる
        Dim lvc As Double = (lvt + lvb) / 2
        lvb = lvc - lvg / lvh / 2
        lvt = lvc + lvg / lvh / 2

        '上部工の描画
        jcx = stX
        ' The block outline: a ledge 10 px per pile wide at lv(0), a vertical left side down to
        ' lv(1), a bottom edge lvl px long, a right side up to ya px below lv(0), then a flat top
        ' back toward the ledge and a 20 px slope joining the two.
        jcx2 = stX + 10 * Eltenia.kjk.k_n
        syt = Int((lvt - lv(0)) * lvh) + mathis
        jcy = syt
        Pic_bm.DrawLine(System.Drawing.Pens.White, jcx, syt, jcx2, jcy)

        jcx2 = jcx
        jcy = Int((lvt - lv(1)) * lvh) + mathis
        Pic_bm.DrawLine(System.Drawing.Pens.White, jcx, syt, jcx2, jcy)

        ' ya first holds the block's drawn thickness and is then replaced by the step between the
        ' ledge and the lower top: 20 px when the block is at least 100 px thick, 10 px otherwise.
        ' Example: a block 120 px thick gets a 20 px step.
        ya = Math.Abs(syt - jcy)
        jcx = jcx2
        syt = jcy
        jcx2 += lvl
        Pic_bm.DrawLine(System.Drawing.Pens.White, jcx, syt, jcx2, jcy)

        If ya >= 100 Then
            ya = 20
        ElseIf ya >= 50 Then
            ya = 10
        Else
            ya = 10
        End If

        jcx = jcx2
        jcy = Int((lvt - lv(0)) * lvh) + mathis + ya
        Pic_bm.DrawLine(System.Drawing.Pens.White, jcx, syt, jcx2, jcy)
        jcx2 = stX + 20 + 10 * Eltenia.kjk.k_n
        syt = jcy
        Pic_bm.DrawLine(System.Drawing.Pens.White, jcx, syt, jcx2, jcy)
        jcx = stX + 10 * Eltenia.kjk.k_n
        syt = Int((lvt - lv(0)) * lvh) + mathis
        ' This last segment is the slope from the ledge end at lv(0) down to the start of the
        ' lower top, 20 px to the right.
        Pic_bm.DrawLine(System.Drawing.Pens.White, jcx, syt, jcx2, jcy)

        '杭の描画
        For i = 0 To kly.Length - 1
            ' Only the first pile, and only when bsw and sw_Cwl are both 0, gets a 30 px wide part
            ' from lv(1) to lv(2) over a 10 px shaft down to its hh(0); every other pile is a 10
            ' px shaft from lv(1) to hh(0). Math.Abs keeps each height positive whichever end is
            ' higher.
            If i = 0 And Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0 Then
                jcx = kly(i) - 15
                syt = Int((lvt - lv(1)) * lvh) + mathis
                syb = Int((lvt - lv(2)) * lvh) + mathis
                Pic_bm.DrawRectangle(System.Drawing.Pens.White, jcx, syt, 30, Math.Abs(syt - syb))
                jcx = kly(i) - 5
                syt = syb
                syb = Int((lvt - Eltenia.jib(i).hh(0)) * lvh) + mathis
                Pic_bm.DrawRectangle(System.Drawing.Pens.White, jcx, syt, 10, Math.Abs(syt - syb))
            Else
                jcx = kly(i) - 5
                syt = Int((lvt - lv(1)) * lvh) + mathis
                syb = Int((lvt - Eltenia.jib(i).hh(0)) * lvh) + mathis
                Pic_bm.DrawRectangle(System.Drawing.Pens.White, jcx, syt, 10, Math.Abs(syt - syb))
            End If
        Next

        '地盤面
        lvy(0) = 5
        ' Ground-line boundaries: 5 px from the left, midway between neighbouring piles, and 5 px
        ' from the right. Example: piles at 145, 225 and 305 in a 400 px box give 5, 185, 265 and
        ' 395.
        For i = 1 To Eltenia.kjk.k_n - 1
            lvy(i) = (kly(i - 1) + kly(i)) / 2
        Next
        lvy(Eltenia.kjk.k_n) = Pic_gm.ClientRectangle.Width - 5

        For i = 0 To Eltenia.kjk.k_n - 1
            ' Each pile's share of the width gets its own ground line at that pile's hh(0), so
            ' piles ending at different levels show a stepped ground.
            syt = Int((lvt - Eltenia.jib(i).hh(0)) * lvh) + mathis
            Pic_bm.DrawLine(System.Drawing.Pens.White, lvy(i), syt, lvy(i + 1), syt)
        Next

        '断面力図の基線位置
        For i = 0 To kly.Length - 1
            ' Moves each base line to the pile's left face: 15 px for a 30 px wide first pile and
            ' 5 px for the rest. These are the half-widths of the 30 px and 10 px parts drawn above.
            If i = 0 And Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0 Then
                kly(i) -= 15
            Else
                kly(i) -= 5
            End If
        Next

        ' QMmax is the target width in pixels of the largest value, QM collects the largest
        ' magnitude seen, and KLK counts grid rows read. The one-element ReDim gives every array a
        ' valid first slot even when no rows are read.
        KLK = 0
        QM = 0
        QMmax = 80
        ReDim Preserve One(0), Two(0), kpi(0), kpj(0), Mmi(0), Mmj(0)

        '検討断面の入力データ
        If sw >= 0 Then
            ' Rows are read until the first row with an empty cell. The cells hold top
            ' level, top value, bottom level and bottom value. The arrays stay sized to the rows
            ' read so far, and KLK counts them.
            For i = 0 To Grid.Rows.Count - 1
                ' Under VB comparison a cell holding Nothing also equals "", so a blank cell ends
                ' the read just as an empty string does.
                If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" And Grid.Rows(i).Cells(2).Value <> "" And
                       Grid.Rows(i).Cells(3).Value <> "" Then
                    ' ReDim Preserve up to index i keeps the earlier rows; since reading stops at
                    ' the first incomplete row, i always equals KLK here and the arrays stay
                    ' dense.
                    ReDim Preserve One(i), Two(i), kpi(i), kpj(i), Mmi(i), Mmj(i)

                    ' Val reads the leading number of the text and gives 0 for text that does not
                    ' start with one.
                    kpi(i) = Val(Grid.Rows(i).Cells(0).Value)
                    One(i) = Val(Grid.Rows(i).Cells(1).Value)
                    ' Each end value is stored twice: One and Two may be made non-negative below,
                    ' while Mmi and Mmj keep the sign that chooses the arrowheads and the crossing
                    ' case.
                    Mmi(i) = Val(Grid.Rows(i).Cells(1).Value)
                    kpj(i) = Val(Grid.Rows(i).Cells(2).Value)
                    Two(i) = Val(Grid.Rows(i).Cells(3).Value)
                    Mmj(i) = Val(Grid.Rows(i).Cells(3).Value)

                    If QM <= Math.Abs(One(i)) Then QM = Math.Abs(One(i))
                    If QM <= Math.Abs(Two(i)) Then QM = Math.Abs(Two(i))

                    ' Ends with the same sign, or with a zero, become magnitudes so the shape lies
                    ' left of the base line; opposite signs keep their values and the shape
                    ' crosses it. Example: -3 and -5 become 3 and 5, while 2 and -4 stay as they
                    ' are.
                    If One(i) * Two(i) >= 0 Then
                        One(i) = Math.Abs(One(i))
                        Two(i) = Math.Abs(Two(i))
                    End If
                    KLK += 1
                Else
                    Exit For
                End If
            Next
        End If

        '他の断面の最大値
        For dr = 0 To Eltenia.kjk.k_n - 1
            ' The stored Qi and Qj of every other pile enter QM, even when khat_sw is 0 and those
            ' piles are not drawn, so all diagrams share one horizontal scale; pile sw counts
            ' through its grid values instead. A negative sw skips the grid and sends every pile
            ' through here.
            If sw <> dr Then
                For i = 0 To Eltenia.gpw(m, dr).Kju.ns - 1
                    If QM <= Math.Abs(Eltenia.gpw(m, dr).Kju.Qi(i)) Then QM = Math.Abs(Eltenia.gpw(m, dr).Kju.Qi(i))
                    If QM <= Math.Abs(Eltenia.gpw(m, dr).Kju.Qj(i)) Then QM = Math.Abs(Eltenia.gpw(m, dr).Kju.Qj(i))
                Next
            End If
        Next

        ' The largest magnitude QM sets the horizontal scale. Example: QM=50 gives dh = 80/50 =
        ' 1.6 px per unit, so the peak is 80 px wide. QM=10 gives 40, which is below 80, so the
        ' fixed dh=4 applies and the peak is 40 px wide.
        If QM * 4 >= QMmax Then
            dh = QMmax / QM
        Else
            ' QM = 0, when no values exist, also lands here, so QMmax / QM is never evaluated with
            ' a zero divisor.
            dh = 4
        End If

        ' Pile sw is drawn from the grid arrays; the other piles are drawn from Eltenia.gpw(m,
        ' dr).Kju only when khat_sw is non-zero.
        For dr = 0 To Eltenia.kjk.k_n - 1

            If sw = dr Then
                For i = 0 To KLK - 1
                    ' x = kly(dr) - value * dh, so positive values plot left of the base line.
                    ' Crossing segments use the signed Mmi and Mmj; the others use the magnitudes.
                    ' Example: dh = 1.6, base line at 140, values 2 and -4 give sxs = 136.8 and
                    ' sxm = 146.4.
                    If Mmi(i) * Mmj(i) < 0 Then
                        sxs = kly(dr) + (-Mmi(i)) * dh
                        sxm = kly(dr) + (-Mmj(i)) * dh
                    Else
                        sxs = kly(dr) + (-One(i)) * dh
                        sxm = kly(dr) + (-Two(i)) * dh
                    End If
                    ' Segment top and bottom go through the same level-to-pixel formula as the
                    ' piles, so the diagram lines up with the pile drawing.
                    syt = Int((lvt - kpi(i)) * lvh) + mathis
                    syb = Int((lvt - kpj(i)) * lvh) + mathis
                    ' The four points are the two value ends and the two base-line points, and
                    ' FillPolygon closes the shape; for crossing values the edge from sxs to sxm
                    ' passes through the base line, so the quadrilateral becomes a
                    ' self-intersecting bow-tie.
                    myPoint(0).X = sxs : myPoint(0).Y = syt
                    myPoint(1).X = sxm : myPoint(1).Y = syb
                    myPoint(2).X = kly(dr) : myPoint(2).Y = syb
                    myPoint(3).X = kly(dr) : myPoint(3).Y = syt
                    If sw = dr Then
                        Pic_bm.FillPolygon(myBrushT, myPoint)
                    Else
                        Pic_bm.FillPolygon(myBrushS, myPoint)
                    End If
                    ' Aqua lines mark the segment's top and bottom values between the base line
                    ' and the value ends.
                    Pic_bm.DrawLine(Drawing.Pens.Aqua, sxs, syt, CSng(kly(dr)), syt)
                    Pic_bm.DrawLine(Drawing.Pens.Aqua, sxm, syb, CSng(kly(dr)), syb)
                    ' A positive end value gets a right-pointing filled head with its tip on the
                    ' base line; a negative one gets a left-pointing head with its tip at the
                    ' plotted end. QM is reused as the direction flag because its maximum is no
                    ' longer needed once dh is set.
                    If Mmi(i) <> 0 Then
                        If Mmi(i) > 0 Then
                            QM = 1 : Draw_Yajirushi(Pic_bm, kly(dr), syt, 1, QM, 4.5, 12, System.Drawing.Brushes.Aqua)
                        ElseIf Mmi(i) < 0 Then
                            QM = 0 : Draw_Yajirushi(Pic_bm, sxs, syt, 1, QM, 4.5, 12, System.Drawing.Brushes.Aqua)
                        End If
                    End If
                    If Mmj(i) <> 0 Then
                        If Mmj(i) > 0 Then
                            QM = 1 : Draw_Yajirushi(Pic_bm, kly(dr), syb, 1, QM, 4.5, 12, System.Drawing.Brushes.Aqua)
                        ElseIf Mmj(i) < 0 Then
                            QM = 0 : Draw_Yajirushi(Pic_bm, sxm, syb, 1, QM, 4.5, 12, System.Drawing.Brushes.Aqua)
                        End If
                    End If

                Next
            ElseIf Eltenia.kjk.khat_sw <> 0 Then
                For i = 0 To Eltenia.gpw(m, dr).Kju.ns - 1
                    ' Same construction as for pile sw, reading the stored arrays directly: Qi and
                    ' Qj stay signed when their signs differ and become magnitudes otherwise, and
                    ' ci(i), cj(i) give the segment's top and bottom through the level-to-pixel
                    ' formula.
                    If Eltenia.gpw(m, dr).Kju.Qi(i) * Eltenia.gpw(m, dr).Kju.Qj(i) < 0 Then
                        sxs = kly(dr) - Eltenia.gpw(m, dr).Kju.Qi(i) * dh
                        sxm = kly(dr) - Eltenia.gpw(m, dr).Kju.Qj(i) * dh
                    Else
                        sxs = kly(dr) - Math.Abs(Eltenia.gpw(m, dr).Kju.Qi(i)) * dh
                        sxm = kly(dr) - Math.Abs(Eltenia.gpw(m, dr).Kju.Qj(i)) * dh
                    End If
                    syt = Int((lvt - Eltenia.gpw(m, dr).Kju.ci(i)) * lvh) + mathis
                    syb = Int((lvt - Eltenia.gpw(m, dr).Kju.cj(i)) * lvh) + mathis
                    myPoint(0).X = sxs : myPoint(0).Y = syt
                    myPoint(1).X = sxm : myPoint(1).Y = syb
                    myPoint(2).X = kly(dr) : myPoint(2).Y = syb
                    myPoint(3).X = kly(dr) : myPoint(3).Y = syt
                    If sw = dr Then
                        Pic_bm.FillPolygon(myBrushT, myPoint)
                    Else
                        Pic_bm.FillPolygon(myBrushS, myPoint)
                    End If
                    Pic_bm.DrawLine(Drawing.Pens.Aqua, sxs, syt, CSng(kly(dr)), syt)
                    Pic_bm.DrawLine(Drawing.Pens.Aqua, sxm, syb, CSng(kly(dr)), syb)

                    If Eltenia.gpw(m, dr).Kju.Qi(i) <> 0 Then
                        If Eltenia.gpw(m, dr).Kju.Qi(i) > 0 Then
                            QM = 1 : Draw_Yajirushi(Pic_bm, kly(dr), syt, 1, QM, 4.5, 12, System.Drawing.Brushes.Aqua)
                        ElseIf Eltenia.gpw(m, dr).Kju.Qi(i) < 0 Then
                            QM = 0 : Draw_Yajirushi(Pic_bm, sxs, syt, 1, QM, 4.5, 12, System.Drawing.Brushes.Aqua)
                        End If
                    End If
                    If Eltenia.gpw(m, dr).Kju.Qj(i) <> 0 Then
                        If Eltenia.gpw(m, dr).Kju.Qj(i) > 0 Then
                            QM = 1 : Draw_Yajirushi(Pic_bm, kly(dr), syb, 1, QM, 4.5, 12, System.Drawing.Brushes.Aqua)
                        ElseIf Eltenia.gpw(m, dr).Kju.Qj(i) < 0 Then
                            QM = 0 : Draw_Yajirushi(Pic_bm, sxm, syb, 1, QM, 4.5, 12, System.Drawing.Brushes.Aqua)
                        End If
                    End If

                Next

            End If

        Next

        ' Reached only after a drawing; the early jump taken when both levels are zero bypasses
        ' it.
        Pic_gm.Invalidate()

' Both paths dispose the two brushes here.
line740:
        myBrushT.Dispose()
        myBrushS.Dispose()

    End Sub

#End Region

#Region "座標図"
    '---------------------------------------------------------------------------------------------
    '   機能        :入力座標の描画
    '
    '   返り値      :なし
    '   機能説明    :
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_JBK(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As AEC_GRID)

        ' Reads x, y pairs from Grid, draws a square grid whose cell size dh in pixels stands for
        ' one coordinate unit, and joins the points in row order into a closed polygon numbered
        ' from 1. Every fifth grid line is solid and the rest are dashed.
        Dim i, row, n, line2, c As Integer
        Dim x3, y3, x4, y4, r1, r2, Rmax As Double
        Dim Y5, x5, y6, x6 As Single
        Dim dh As Single
        Dim px(), py() As Double
        Dim pen As New Pen(System.Drawing.Color.Blue, 1)
        pen.DashStyle = Drawing2D.DashStyle.Dash
        Dim Font As New Font("ＭＳ ゴシック", 14)
        Pic_bm.Clear(Color.Black)

        ' line2 counts the points. The maxima start at -1 and the minima at 0, so the plot's left
        ' and bottom never start above 0 even when every coordinate is positive.
        line2 = 0
        ReDim px(0)
        ReDim py(0)
        x3 = -1 : x4 = 0 : y3 = -1 : y4 = 0

        '座標範囲の取得
        For row = 0 To Grid.Rows.Count - 1
            ' A row counts if either cell has text, and reading stops at the first row where both
            ' are empty. Blank or non-numeric text reads as 0 through Val.
            If Grid.Rows(row).Cells(0).Value <> "" Or Grid.Rows(row).Cells(1).Value <> "" Then
                ' Because reading stops at the first empty row, row equals the count so far and
                ' px, py stay dense.
                ReDim Preserve px(row)
                ReDim Preserve py(row)
                px(row) = Val(Grid.Rows(row).Cells(0).Value)
                py(row) = Val(Grid.Rows(row).Cells(1).Value)
                line2 += 1

                If px(row) > x3 Then x3 = px(row)
                If px(row) < x4 Then x4 = px(row)
                If py(row) > y3 Then y3 = py(row)
                If py(row) < y4 Then y4 = py(row)
            Else
                Exit For
            End If

        Next

        ' r1 and r2 are coordinate units per pixel along each axis, padded by 4/3 unit so the
        ' figure keeps a margin; the padding also keeps both ratios above zero when all points
        ' coincide.
        r1 = Math.Abs((x3 - x4 + 4.0 / 3)) / (Pic_gm.ClientRectangle.Width - Pic_gm.ClientRectangle.Left)
        r2 = Math.Abs((y3 - y4 + 4.0 / 3)) / (Pic_gm.ClientRectangle.Height - Pic_gm.ClientRectangle.Top)

        If r1 > r2 Then
            Rmax = r1
        Else
            Rmax = r2
        End If
        ' dh is whole pixels per unit, at least 1 so the grid loops always advance. Example: x
        ' from 0 to 20 in a 400 px box and y from 0 to 10 in 300 px give r1 = 21.33/400 = 0.0533
        ' and r2 = 11.33/300 = 0.0378, so Rmax = 0.0533 and dh = CInt(18.75) = 19.
        dh = Math.Max(1, CInt(1 / Rmax))
        Rmax = 1 / dh
        Pic_bm.Clear(Color.Black)

        n = 0
        For i = Pic_gm.ClientRectangle.Left + dh To Pic_gm.ClientRectangle.Width Step dh
            If n = 0 Then
                Pic_bm.DrawLine(System.Drawing.Pens.Blue, i, Pic_gm.ClientRectangle.Top + 1, i, (Pic_gm.ClientRectangle.Height - 1))
            Else
                Pic_bm.DrawLine(pen, i, Pic_gm.ClientRectangle.Top + 1, i, (Pic_gm.ClientRectangle.Height - 1))
            End If
            n += 1
            If n > 4 Then n = 0
        Next

        n = 0
        ' Horizontal lines start half a cell above the bottom edge and move up by dh; i is an
        ' Integer, so each position is rounded.
        i = Pic_gm.ClientRectangle.Height - dh * 0.5
        Do While i > Pic_gm.ClientRectangle.Top
            If n = 0 Then
                Pic_bm.DrawLine(System.Drawing.Pens.Blue, Pic_gm.ClientRectangle.Left + 1, i, Pic_gm.ClientRectangle.Width + 1, i)
            Else
                Pic_bm.DrawLine(pen, Pic_gm.ClientRectangle.Left + 1, i, Pic_gm.ClientRectangle.Width + 1, i)
            End If
            n += 1
            If n > 4 Then n = 0
            i = i - dh
        Loop

        For c = 0 To line2 - 1
            ' Point mapping: x = Left + dh + round((px - x4) * dh) and y = Height - dh / 2 -
            ' round((py - y4) * dh), so the minimum corner lands on the first solid vertical line
            ' and on the lowest horizontal line. Example with dh = 19: a point at x4 plots at x =
            ' 19.
            x5 = Pic_gm.ClientRectangle.Left + dh + CInt((px(c) - x4) * dh)
            Y5 = Pic_gm.ClientRectangle.Height - dh * 0.5 - CInt((py(c) - y4) * dh)
            ' The last point connects back to the first, closing the polygon; a single point draws
            ' a zero-length line.
            If c < line2 - 1 Then
                n = c + 1
            Else
                n = 0
            End If
            x6 = Pic_gm.ClientRectangle.Left + dh + CInt((px(n) - x4) * dh)
            y6 = Pic_gm.ClientRectangle.Height - dh * 0.5 - CInt((py(n) - y4) * dh)
            Pic_bm.DrawLine(System.Drawing.Pens.Cyan, x5, Y5, x6, y6)
            ' The number is right-aligned by shifting it 10 px left per digit and lifted 20 px
            ' above its point.
            Pic_bm.DrawString((c + 1).ToString(), Font, Drawing.Brushes.Yellow, x5 - 10 * Len((c + 1).ToString), Y5 - 20)
        Next

        Font.Dispose()
        Pic_gm.Invalidate()

    End Sub

#End Region

#Region "計算断面図の描画"

    '---------------------------------------------------------------------------------------------
    '   機能        :計算断面図の描画
    '
    '   返り値      :なし
    '   機能説明    :
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_CWL(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal Opt() As RadioButton, ByVal Txt() As TextBox)

        ' Draws one of five cross-section outlines from values typed in Txt, fits it into the box,
        ' optionally marks a pile as two circles, and adds dimension lines with the values. Txt(0)
        ' to Txt(7) feed runy, runx, wksa to wkse and eps. Outline x values go into wa1R and y
        ' values into wa2R, nrow of them in drawing order.
        Dim eps As Double
        Dim hnk As Integer
        Dim nrow As Integer
        Dim i, nn As Integer
        Dim wksa, wksb, wksc, wksd, wkse As Double
        Dim rx, ry, rmax As Double

        Dim wa1R(50), wa2R(50) As Double
        Dim X(50) As Single
        Dim Y(50) As Single
        Dim jcy As Double
        Dim runy, runx As Double
        Dim dh As Single

        Dim zx, zy, zr1, zr2 As Single
        Dim Kstr As String
        Dim font As New Font("ＭＳ ゴシック", 12)

        ' ksw = 0 enables the pile circles; bsw = 1 forces it whatever Kei_sw holds.
        Dim ksw As Integer = Eltenia.kjk.Kei_sw
        If Eltenia.kjk.bsw = 1 Then ksw = 0

        '計算断面図の種類の選択
        For i = 0 To 4
            ' hnk is 1 to 5 for the checked option. If several are checked the last one wins; with
            ' none checked hnk stays 0, which validates like types 4 and 5 and builds the final
            ' Else outline.
            If Opt(i).Checked Then hnk = i + 1

        Next

        ' Val gives 0 for blank text, which the checks below treat as missing.
        runy = Val(Txt(0).Text)
        runx = Val(Txt(1).Text)
        wksa = Val(Txt(2).Text)
        wksb = Val(Txt(3).Text)
        wksc = Val(Txt(4).Text)
        wksd = Val(Txt(5).Text)
        wkse = Val(Txt(6).Text)
        eps = Val(Txt(7).Text)

        ' A value within 0.0001 of zero counts as missing. Type 1 needs runy, runx, wksa and wksd;
        ' type 2 needs runy, runx, wksa and wksb; type 3 needs runy and wksa; all others need runy
        ' and wksb. A missing value returns before the Clear, so the previous drawing stays in the
        ' box.
        If hnk = 1 Then
            '全てデータ入力しているか
            nn = 0
            If Math.Abs(runy - 0) < 0.0001 Then
                nn = 1
            End If
            If Math.Abs(runx - 0) < 0.0001 Then
                nn = 1
            End If
            If Math.Abs(wksa - 0) < 0.0001 Then
                nn = 1
            End If
            If Math.Abs(wksd - 0) < 0.0001 Then
                nn = 1
            End If
            If nn = 1 Then
                font.Dispose()
                Exit Sub

            End If

        ElseIf hnk = 2 Then
            nn = 0
            If Math.Abs(runy - 0) < 0.0001 Then
                nn = 1
            End If
            If Math.Abs(runx - 0) < 0.0001 Then
                nn = 1
            End If
            If Math.Abs(wksa - 0) < 0.0001 Then
                nn = 1
            End If
            If Math.Abs(wksb - 0) < 0.0001 Then
                nn = 1
            End If
            If nn = 1 Then
                font.Dispose()
                Exit Sub

            End If
        ElseIf hnk = 3 Then
            nn = 0
            If Math.Abs(runy - 0) < 0.0001 Then
                nn = 1
            End If
            If Math.Abs(wksa - 0) < 0.0001 Then
                nn = 1
            End If
            If nn = 1 Then
                font.Dispose()
                Exit Sub

            End If
        Else
            nn = 0
            If Math.Abs(runy - 0) < 0.0001 Then
                nn = 1
            End If
            If Math.Abs(wksb - 0) < 0.0001 Then
                nn = 1
            End If
            If nn = 1 Then
                font.Dispose()
                Exit Sub
            End If

        End If

        If hnk = 1 Then
            ' Kei_cw_sun takes ByRef parameters in this order, so its fourth and fifth parameters
            ' write back into this Sub's wksb and wksc. wksb becomes the rounded value derived
            ' from runy, runx and wksd, and wksc becomes runx / wksd; type 1 then draws with those
            ' derived values.
            Kei_cw_sun(runy, runx, wksa, wksb, wksc, wksd)
        End If

        If hnk = 3 Then
            '矩形
            wa1R(0) = 0
            ' Type 3 is a rectangle wksa wide running from y = runx up to runy + runx; nothing is
            ' drawn below runx.
            wa1R(1) = wksa
            wa1R(2) = wa1R(1)
            wa1R(3) = wa1R(0)

            wa2R(0) = runy + runx
            wa2R(1) = wa2R(0)
            wa2R(2) = runx
            wa2R(3) = wa2R(2)
            nrow = 4

            ' jcy is the horizontal centre of the top edge, used later to place the pile circles.
            jcy = (wa1R(0) + wa1R(1)) / 2
        ElseIf hnk = 4 Then
            ' Type 4, 12 points: a top block wksa wide and runy high over a stem that steps in,
            ' chamfers by wksd, runs down to height wksc and tapers by wksc to a base wksb wide at
            ' y 0. The inset s = (wksa - wksb - 2 wksc - 2 wksd) / 2 applies on both sides.
            ' Example: wksa 10, wksb 2, wksc 1, wksd 1, runx 5, runy 2 give x 0, 10, 10, 8, 7, 7,
            ' 6, 4, 3, 3, 2, 0 and y 7, 7, 5, 5, 4, 1, 0, 0, 1, 4, 5, 5.
            wa1R(0) = 0
            wa1R(1) = wksa
            wa1R(2) = wa1R(1)
            wa1R(3) = wa1R(1) - (wksa - wksb - wksc * 2 - wksd * 2) / 2
            wa1R(4) = wa1R(3) - wksd
            wa1R(5) = wa1R(4)
            wa1R(6) = wa1R(5) - wksc
            wa1R(7) = wa1R(6) - wksb
            wa1R(8) = wa1R(7) - wksc
            wa1R(9) = wa1R(8)
            wa1R(10) = wa1R(9) - wksd
            wa1R(11) = 0

            wa2R(0) = runy + runx
            wa2R(1) = wa2R(0)
            wa2R(2) = runx
            wa2R(3) = wa2R(2)
            wa2R(4) = wa2R(3) - wksd
            wa2R(5) = wksc
            wa2R(6) = 0
            wa2R(7) = wa2R(6)
            wa2R(8) = wa2R(5)
            wa2R(9) = wa2R(4)
            wa2R(10) = wa2R(3)
            wa2R(11) = wa2R(2)
            nrow = 12

            jcy = (wa1R(0) + wa1R(1)) / 2
        ElseIf hnk = 5 Then
            ' Type 5, 16 points: a top block wksb wide and runy high, a neck wksc wide that widens
            ' by wkse on each side where it meets the block above and the base below, and a base
            ' wksc + 2 wksd wide and wksa high; the whole shape is symmetric about wksb / 2.
            wa1R(0) = 0
            wa1R(1) = wksb
            wa1R(2) = wa1R(1)
            wa1R(3) = wa1R(2) - (wksb - wksc - wkse * 2) / 2
            wa1R(4) = wa1R(3) - wkse
            wa1R(5) = wa1R(4)
            wa1R(6) = wa1R(5) + wkse
            wa1R(7) = wa1R(5) + wksd
            wa1R(8) = wa1R(7)
            wa1R(9) = wa1R(8) - wksc - wksd * 2
            wa1R(10) = wa1R(9)
            ' wa1R(12) is set before wa1R(11) because point 11 is measured back from point 12.
            wa1R(12) = wa1R(10) + wksd
            wa1R(11) = wa1R(12) - wkse
            wa1R(13) = wa1R(12)
            wa1R(14) = wa1R(13) - wkse
            wa1R(15) = 0

            ' The y values stack the base height wksa, then runx, then runy, so the top edge sits
            ' at runy + runx + wksa.
            wa2R(0) = runy + runx + wksa
            wa2R(1) = wa2R(0)
            wa2R(2) = runx + wksa
            wa2R(3) = wa2R(2)
            wa2R(4) = wa2R(3) - wkse
            wa2R(5) = wksa + wkse
            wa2R(6) = wksa
            wa2R(7) = wa2R(6)
            wa2R(8) = 0
            wa2R(9) = 0
            wa2R(10) = wa2R(7)
            wa2R(11) = wa2R(6)
            wa2R(12) = wa2R(5)
            wa2R(13) = wa2R(4)
            wa2R(14) = wa2R(3)
            wa2R(15) = wa2R(2)
            nrow = 16

            jcy = (wa1R(0) + wa1R(1)) / 2
        Else
            ' Types 1 and 2, and hnk 0: a top block wksa wide and runy high over a trapezoid
            ' centred under it, wksb + 2 wksc wide at y = runx and wksb wide at y = 0. Example:
            ' wksa 6, wksb 2, wksc 1, runx 4, runy 2 give x 0, 6, 6, 5, 4, 2, 1, 0 and y 6, 6, 4,
            ' 4, 0, 0, 4, 4.
            wa1R(0) = 0
            wa1R(1) = wa1R(0) + wksa
            wa1R(2) = wa1R(1)
            wa1R(3) = wa1R(1) - (wksa - wksb - wksc * 2) / 2
            wa1R(4) = wa1R(3) - wksc
            wa1R(5) = wa1R(4) - wksb
            wa1R(6) = wa1R(5) - wksc
            wa1R(7) = wa1R(0)
            wa2R(0) = runy + runx
            wa2R(1) = wa2R(0)
            wa2R(2) = runx
            wa2R(3) = wa2R(2)
            wa2R(4) = 0
            wa2R(5) = wa2R(4)
            wa2R(6) = wa2R(2)
            wa2R(7) = wa2R(2)
            nrow = 8
            jcy = (wa1R(0) + wa1R(1)) / 2
        End If

        'データの範囲を求める
        x_max = wa1R(0)
        x_min = wa1R(0)
        y_max = wa2R(0)
        y_min = wa2R(0)
        ' Bounding box over the nrow points actually used, kept afterwards in the module fields
        ' x_min to y_max.
        For i = 1 To nrow - 1
            If wa1R(i) > x_max Then x_max = wa1R(i)
            If wa1R(i) < x_min Then x_min = wa1R(i)
            If wa2R(i) > y_max Then y_max = wa2R(i)
            If wa2R(i) < y_min Then y_min = wa2R(i)
        Next

        '座標変換   X() Y()
        rx = (x_max - x_min) / (Pic_gm.ClientRectangle.Width - 150)
        ' rx and ry are units per pixel for a drawing area 150 px narrower and 100 px shorter than
        ' the box; the larger ratio wins so the whole outline fits, and dh is its inverse, pixels
        ' per unit.
        ry = (y_max - y_min) / (Pic_gm.ClientRectangle.Height - 100)
        If rx > ry Then
            rmax = rx
        Else
            rmax = ry
        End If
        dh = 1 / rmax
        rx = x_min
        ' rx becomes the x origin; ry is lowered by half the unused height so the outline is
        ' centred vertically. Example: a 400 px box leaves 300 px, and a section 6 units high at
        ' dh = 40 uses 240 of them, so ry = y_min - 0.75 and the outline spans y 80 to 320, with
        ' 80 px above and below.
        ry = y_min - ((Pic_gm.ClientRectangle.Height - 100) / dh - (y_max - y_min)) / 2

        For i = 0 To nrow - 1
            ' x is offset 100 px from the left to leave room for the vertical dimensions; it is
            ' not centred.
            X(i) = Pic_gm.ClientRectangle.Left + 100 + (wa1R(i) - rx) * dh
            Y(i) = Pic_gm.ClientRectangle.Height - 50 - (wa2R(i) - ry) * dh
        Next

        ' Clearing happens only after validation, so rejected input leaves the old figure.
        Pic_bm.Clear(Color.Black)
        For i = 0 To nrow - 1
            ' The last point connects to the first, closing the outline.
            If (i < nrow - 1) Then
                nn = i + 1
            Else
                nn = 0
            End If
            Pic_bm.DrawLine(Drawing.Pens.White, X(i), Y(i), X(nn), Y(nn))
        Next

        '杭の表示
        If ksw = 0 Then
            ' Pile circles sit at the top edge's centre jcy, eps below the top level wa2R(0).
            ' Their diameters come from sg(0) and from sg(0) minus ta(0), each divided by 1000,
            ' scaled by dh and truncated to whole pixels; DrawEllipse takes a bounding box, hence
            ' the half-size shift.
            zx = Pic_gm.ClientRectangle.Left + 100 + (jcy - rx) * dh
            zy = Pic_gm.ClientRectangle.Height - 50 - (wa2R(0) - eps - ry) * dh
            zr1 = Int(Eltenia.kus.sg(0) / 1000 * dh)
            zr2 = Int((Eltenia.kus.sg(0) - Eltenia.kus.ta(0)) / 1000 * dh)
            Pic_bm.DrawEllipse(Drawing.Pens.White, zx - zr1 / 2, zy - zr1 / 2, zr1, zr1)
            Pic_bm.DrawEllipse(Drawing.Pens.White, zx - zr2 / 2, zy - zr2 / 2, zr2, zr2)
        End If

        If hnk = 5 Then
            ' Type 5 gets its own dimension set and returns early: top width wksb; on the left
            ' runy, runx and wksa stacked top to bottom; along the bottom wksd, wksc and wksd
            ' across the base; and wkse on each haunch. Draw_line with 1 draws a dimension line
            ' with both heads, with 0 a plain extension line.
            Draw_line(X(0), Y(0) - 4, X(0), Y(0) - 24, 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(1), Y(1) - 4, X(1), Y(1) - 24, 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(0), Y(0) - 20, X(1), Y(1) - 20, 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(wksb, "0.000")
            ' Values are placed by subtracting Char_Length from the span's midpoint; labels on the
            ' left subtract twice that so they end before the dimension line.
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, (X(1) + X(0)) / 2 - Char_Length(Kstr, font.Size) - 2.0!, Y(0) - 32)

            Draw_line(X(0) - 4, Y(0), X(0) - 24, Y(0), 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(0) - 4, Y(2), X(0) - 24, Y(2), 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(0) - 20, Y(0), X(0) - 20, Y(2), 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(runy, "0.000")
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, X(0) - 20 - Char_Length(Kstr, font.Size) * 2, (Y(0) + Y(2)) / 2 - 3)

            Draw_line(X(0) - 4, Y(2), X(0) - 24, Y(2), 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(9) - 4, Y(7), X(0) - 24, Y(7), 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(0) - 20, Y(2), X(0) - 20, Y(7), 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(runx, "0.000")
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, X(0) - 20 - Char_Length(Kstr, font.Size) * 2, (Y(2) + Y(7)) / 2 - 3)

            Draw_line(X(9) - 4, Y(7), X(0) - 24, Y(7), 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(9) - 4, Y(8), X(0) - 24, Y(8), 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(0) - 20, Y(7), X(0) - 20, Y(8), 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(wksa, "0.000")
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, X(0) - 20 - Char_Length(Kstr, font.Size) * 2, (Y(7) + Y(8)) / 2 - 3)

            Draw_line(X(9), Y(9) + 4, X(9), Y(9) + 24, 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(12), Y(9) + 4, X(12), Y(9) + 24, 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(9), Y(9) + 20, X(12), Y(9) + 20, 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(wksd, "0.000")
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, (X(9) + X(12)) / 2 - Char_Length(Kstr, font.Size) - 2.0!, Y(9) + 7)

            Draw_line(X(12), Y(9) + 4, X(12), Y(9) + 24, 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(5), Y(9) + 4, X(5), Y(9) + 24, 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(12), Y(9) + 20, X(5), Y(9) + 20, 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(wksc, "0.000")
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, (X(12) + X(5)) / 2 - Char_Length(Kstr, font.Size) - 2.0!, Y(9) + 7)

            Draw_line(X(5), Y(9) + 4, X(5), Y(9) + 24, 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(8), Y(9) + 4, X(8), Y(9) + 24, 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(5), Y(9) + 20, X(8), Y(9) + 20, 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(wksd, "0.000")
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, (X(5) + X(8)) / 2 - Char_Length(Kstr, font.Size) - 2.0!, Y(9) + 7)

            ' The four wkse labels mark the haunch sizes at the neck's top and bottom corners,
            ' horizontally and vertically.
            Draw_line(X(4) + 4, Y(4), X(3) + 24, Y(4), 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(3) + 15, Y(3), X(3) + 15, Y(4), 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(wkse, "0.000")
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, X(3) + 20, (Y(3) + Y(4)) / 2 - 3)

            Draw_line(X(5) + 4, Y(5), X(6) + 24, Y(5), 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(6) + 15, Y(5), X(6) + 15, Y(6), 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(wkse, "0.000")
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, X(6) + 20, (Y(5) + Y(6)) / 2 - 3)

            Draw_line(X(3), Y(3) + 4, X(3), Y(4) + 24, 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(4), Y(4) + 15, X(3), Y(4) + 15, 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(wkse, "0.000")
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, X(4) + 6, Y(4) + 20)

            Draw_line(X(6), Y(6) - 4, X(6), Y(5) - 24, 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(5), Y(5) - 15, X(6), Y(5) - 15, 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(wkse, "0.000")
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, X(5) + 6, Y(5) - 30)

            font.Dispose()
            Pic_gm.Invalidate()
            Exit Sub
        End If

        ' All other types label the top width wksa and the block height runy the same way.
        Draw_line(X(0), Y(0) - 4, X(0), Y(0) - 24, 0, Pic_bm, Drawing.Pens.Lime)
        Draw_line(X(1), Y(1) - 4, X(1), Y(1) - 24, 0, Pic_bm, Drawing.Pens.Lime)
        Draw_line(X(0), Y(0) - 20, X(1), Y(1) - 20, 1, Pic_bm, Drawing.Pens.Lime)
        Kstr = Format(wksa, "0.000")
        Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, (X(1) + X(0)) / 2 - Char_Length(Kstr, font.Size) - 2.0!, Y(0) - 34)

        Draw_line(X(0) - 4, Y(0), X(0) - 24, Y(0), 0, Pic_bm, Drawing.Pens.Lime)
        Draw_line(X(0) - 4, Y(2), X(0) - 24, Y(2), 0, Pic_bm, Drawing.Pens.Lime)
        Draw_line(X(0) - 20, Y(0), X(0) - 20, Y(2), 1, Pic_bm, Drawing.Pens.Lime)
        Kstr = Format(runy, "0.000")
        Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, X(0) - 20 - Char_Length(Kstr, font.Size) * 2, (Y(0) + Y(2)) / 2 - 3)

        If hnk = 4 Then
            ' Type 4 vertical chain, from the top: points 9 to 10 give wksd, 8 to 9 give runx -
            ' wksd - wksc, and 7 to 8 give wksc, each value computed from the stored y differences
            ' rather than re-read from the inputs.
            For i = 9 To 7 Step -1
                Draw_line(X(i) - 4, Y(i), X(11) - 24, Y(i), 0, Pic_bm, Drawing.Pens.Lime)
                Draw_line(X(0) - 20, Y(i + 1), X(0) - 20, Y(i), 1, Pic_bm, Drawing.Pens.Lime)
                Kstr = Format(wa2R(i + 1) - wa2R(i), "0.000")
                Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, X(0) - 20 - Char_Length(Kstr, font.Size) * 2, (Y(i + 1) + Y(i)) / 2 - 3)
            Next i

            ' Extension lines run down from each vertex to just below the base; 4 and 9 are
            ' skipped because they share x with 5 and 8, whose lines start lower.
            For i = 2 To 11
                If Not (i = 9 Or i = 4) Then
                    Draw_line(X(i), Y(i) + 4, X(i), Y(6) + 24, 0, Pic_bm, Drawing.Pens.Lime)
                End If
            Next

            ' Horizontal chain below the base between consecutive vertices with different x; with
            ' the type 4 example above, the widths read 2, 1, 1, 2, 1, 1, 2 across points 2 to 11.
            For i = 2 To 10
                If X(i) <> X(i + 1) Then
                    Draw_line(X(i + 1), Y(6) + 20, X(i), Y(6) + 20, 1, Pic_bm, Drawing.Pens.Lime)
                    Kstr = Format(wa1R(i) - wa1R(i + 1), "0.000")
                    Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, (X(i) + X(i + 1)) / 2 - Char_Length(Kstr, font.Size) - 2.0!, Y(6) + 5)
                End If

            Next

            font.Dispose()
            Pic_gm.Invalidate()
            Exit Sub
        End If

        If hnk <> 3 Then
            ' Types 1 and 2, and hnk 0, add runx on the left, from y = runx down to 0, plus a
            ' width chain along the base; type 3 gets neither.
            Draw_line(X(5) - 4, Y(5), X(7) - 24, Y(5), 0, Pic_bm, Drawing.Pens.Lime)
            Draw_line(X(0) - 20, Y(7), X(0) - 20, Y(5), 1, Pic_bm, Drawing.Pens.Lime)
            Kstr = Format(runx, "0.000")
            Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, X(0) - 20 - Char_Length(Kstr, font.Size) * 2, (Y(7) + Y(5)) / 2 - 3)

            ' Extension lines from vertices 2 to 7; 3 and 6 are skipped only when wksc is 0 and
            ' they stand straight above 4 and 5.
            For i = 2 To 7
                If Not (i = 3 And X(3) = X(4)) AndAlso Not (i = 6 And X(6) = X(5)) Then
                    Draw_line(X(i), Y(i) + 4, X(i), Y(4) + 24, 0, Pic_bm, Drawing.Pens.Lime)
                End If
            Next

            ' Example with the type 1 and 2 outline above: widths 1, 1, 2, 1, 1 between points 2
            ' and 7, values taken from wa1R.
            For i = 2 To 6
                If X(i) <> X(i + 1) Then
                    Draw_line(X(i + 1), Y(4) + 20, X(i), Y(4) + 20, 1, Pic_bm, Drawing.Pens.Lime)
                    Kstr = Format(wa1R(i) - wa1R(i + 1), "0.000")
                    Pic_bm.DrawString(Kstr, font, Drawing.Brushes.Yellow, (X(i) + X(i + 1)) / 2 - Char_Length(Kstr, font.Size) - 0.0!, Y(4) + 5)
                End If
            Next
        End If

        font.Dispose()
        Pic_gm.Invalidate()

    End Sub

    '---------------------------------------------------------------------------------------------
    '   機能        :計算断面の寸法計算
    '
    '   返り値      :なし
    '   機能説明    :
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Private Sub Kei_cw_sun(ByRef wksa As Double, ByRef wksb As Double, ByRef wksc As Double, ByRef wksd As Double, ByRef wkse As Double, ByRef wksn As Double)

        ' Derives two dimensions from the inputs: wksd from the mean m of wksa and wksb and half
        ' the angle whose tangent is wksn, and wkse as wksb / wksn. Results go back through the
        ' ByRef parameters; wksn = 0 makes wkse infinite.
        Dim m, n, px, py As Double

        m = (wksa + wksb) / 2
        n = Math.Atan(wksn) / 2
        ' px = 2 m tan(n), rounded to three decimals on the doubled value and then halved, so its
        ' step is 0.0005.
        px = Math.Round(((m * Math.Tan(n)) * 2 * 2), 3) / 2
        py = Int(px * 10)
        ' If the tenths digit is odd, px moves up to the next tenth; if it is even, px keeps its
        ' unrounded value. Example: m = 5, wksn = 0.5 give n ≈ 0.2318 and px ≈ 2.3605, so py = 23
        ' is odd and px becomes 2.4; a px of 2.2605 would stay as it is.
        If py Mod 2 = 0 Then
        Else
            px = (py + 1) / 10
        End If
        wksd = px
        wkse = wksb / wksn

    End Sub

    ''' <summary>
    ''' Draws a line and, when swa = 1, an open head at each end through the pen overload, so ax and
    ''' ay set their size. Equal x makes the heads vertical, otherwise horizontal; the first point
    ''' gets the up or left head and the second the down or right one, so the upper or left end must
    ''' come first or the heads point toward the middle. Integer parameters round the Single
    ''' coordinates callers pass.
    ''' </summary>
    Private Sub Draw_line(ByVal xa As Integer, ByVal ya As Integer, ByVal xb As Integer, ByVal yb As Integer, ByVal swa As Integer, ByVal Pic_bm As Graphics, ByVal Pen As Pen)

        Pic_bm.DrawLine(Pen, xa, ya, xb, yb)

        If swa = 1 Then
            If xa = xb Then
                Draw_Yajirushi(Pic_bm, xa, ya, 0, 0, Pen)
                Draw_Yajirushi(Pic_bm, xb, yb, 0, 1, Pen)
            Else
                Draw_Yajirushi(Pic_bm, xa, ya, 1, 0, Pen)
                Draw_Yajirushi(Pic_bm, xb, yb, 1, 1, Pen)
            End If
        End If

    End Sub

#End Region

#Region "文字長さの計算"
    '---------------------------------------------------------------------------------------------
    '   機能        :文字列の表示幅の計算
    '
    '   返り値      :表示幅
    '   機能説明    :
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Function Char_Length(ByVal moji As String, ByVal FontSize As Integer) As Single

        ' Estimates text width from character count and font size: a Graphics on frmMain supplies
        ' the screen's DpiX and is disposed at once. The result uses FontSize * 72 / DpiX per
        ' character, halved. FontSize is an Integer, so sizes such as 9.6 and 11.25 arrive as 10
        ' and 11. Example: size 12 at 96 dpi gives 9 per character, so six characters return 27.
        ' The local ax hides the module's arrowhead field only inside this Function.
        Dim ax As Drawing.Graphics
        ax = frmMain.CreateGraphics
        N_pixel = 20 * FontSize / (1440 / ax.DpiX) * 0.83
        N_pixel = FontSize * 72 / (ax.DpiX)
        ax.Dispose()
        ' Len counts characters, so full-width and half-width characters weigh the same.
        Char_Length = Len(moji) * N_pixel / 2

    End Function
#End Region

#Region "杭配置図"
    '---------------------------------------------------------------------------------------------
    '   機能        :杭配置図の描画
    '
    '   返り値      :なし
    '   機能説明    :
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_KuiSun(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal kuiNum As Integer, ByVal KuiCut As Integer, ByVal sw As Integer)

        ' Draws a pile-layout sketch at fixed coordinates: kuiNum 1 gives one vertical pile, 2 a
        ' vertical and a raked pile, 3 two vertical piles and a raked one. sw picks the dimension
        ' set: 0 the spacings a1, a2 and so on plus c, b and d marks, 1 the e and f marks, and 2
        ' the spacings with a4 and plain b marks. KuiCut non-zero trims the raked pile's head.
        Dim i, j, n As Integer
        Dim px(6), py(6), pz(6) As Single
        Dim dh, runx, stX As Single
        Dim w1, w2 As Single
        Dim pen As New Pen(System.Drawing.Color.White, 1)
        pen.DashStyle = Drawing2D.DashStyle.DashDot

        Dim Str As String
        Dim py0, ys As Single
        Dim jisu, ofs, hsw As Integer
        Dim Font As New Font("ＭＳ ゴシック", 9.6)

        '描画の準備
        Dim gh As Single = Pic_gm.ClientRectangle.Height

        Pic_bm.Clear(System.Drawing.Color.Black)

        jisu = kuiNum

        ' ofs shifts the whole figure 30 px right when sw is neither 0 nor 1.
        If sw = 0 Or sw = 1 Then
            ofs = 0
        Else
            ofs = 30
        End If

        ' kuiNum = 3 widens the frame by 31 px to make room for the second vertical pile.
        If kuiNum = 3 Then dh = 25 + 6 Else dh = 0

        '図枠データー
        n = 0
        ' Frame trace: (17,11) down to (17,184), right to 242 plus dh, up to 42, left to 71,
        ' up-left to (50,11) and back, all shifted by ofs. px and py are reused below, and py(1) =
        ' 184 and py(3) = 42 stay the frame's bottom and step levels.
        px(n) = 17 + ofs : py(n) = 11 : n += 1
        px(n) = 17 + ofs : py(n) = 184 : n += 1
        px(n) = 242 + ofs + dh : py(n) = 184 : n += 1
        px(n) = 242 + ofs + dh : py(n) = 42 : n += 1
        px(n) = 71 + ofs : py(n) = 42 : n += 1
        px(n) = 50 + ofs : py(n) = 11 : n += 1
        px(n) = 17 + ofs : py(n) = 11 : n += 1

        ' px has seven entries, so the loop draws six edges, 0 to 1 through 5 to 6.
        For i = 0 To px.Length - 2
            Pic_bm.DrawLine(System.Drawing.Pens.White, px(i), py(i), px(i + 1), py(i + 1))
        Next i

        ' stX is the first vertical pile's centre; runx is the gap to the second vertical pile,
        ' used only when kuiNum = 3.
        If kuiNum = 1 Then
            '１本の杭
            stX = 127 + ofs
            runx = 0
        ElseIf kuiNum = 2 Then
            '２本の杭
            stX = 74 + ofs
            runx = 0
        Else
            stX = 74 + ofs
            runx = 57 + 11
        End If

        '１本目の杭
        Pic_bm.DrawLine(System.Drawing.Pens.White, stX - 17, 127, stX + 17, 127)
        ' A pile is drawn as a cap at y 127 and two sides 17 px either side of stX, running down
        ' to 6 px above the bottom of the box.
        Pic_bm.DrawLine(System.Drawing.Pens.White, stX - 17, 127, stX - 17, gh - 6)
        Pic_bm.DrawLine(System.Drawing.Pens.White, stX + 17, 127, stX + 17, gh - 6)

        '中心線
        Pic_bm.DrawLine(pen, stX, 127, stX, gh - 6)

        w1 = stX
        ' Three 7 px squares stacked 14 px apart sit just outside each side of the pile: w1 - 24
        ' lies left of the left side and, after w1 moves 41 px, the second column starts at the
        ' right side.
        For i = 0 To 1
            w2 = 133
            For j = 0 To 2
                Pic_bm.DrawRectangle(System.Drawing.Pens.White, w1 - 24, w2, 7, 7)
                w2 += 14
            Next j
            w1 = w1 + 41
        Next i

        '２本目の杭
        If kuiNum = 3 Then
            ' The second vertical pile repeats the same drawing 68 px further right.
            stX = stX + runx
            Pic_bm.DrawLine(System.Drawing.Pens.White, stX - 17, 127, stX + 17, 127)
            Pic_bm.DrawLine(System.Drawing.Pens.White, stX - 17, 127, stX - 17, gh - 6)
            Pic_bm.DrawLine(System.Drawing.Pens.White, stX + 17, 127, stX + 17, gh - 6)

            '中心線
            Pic_bm.DrawLine(pen, stX, 127, stX, gh - 6)

            w1 = stX
            For i = 0 To 1
                w2 = 133
                For j = 0 To 2
                    Pic_bm.DrawRectangle(System.Drawing.Pens.White, w1 - 24, w2, 7, 7)
                    w2 += 14
                Next j
                w1 = w1 + 41
            Next i
        End If

        '斜杭
        If kuiNum = 2 Or kuiNum = 3 Then
            ' Raked pile: its top edge rises 10 px over 31 px, and its sides run down about 181
            ' px, sloping right by 60 and 64 px, with a dash-dot centre line between them.
            If kuiNum = 2 Then stX = 150 + ofs Else stX = 187 + ofs
            py0 = 131
            Pic_bm.DrawLine(System.Drawing.Pens.White, stX, py0, stX + 31, py0 - 10)         '上
            Pic_bm.DrawLine(System.Drawing.Pens.White, stX, py0, stX + 60, py0 + 181)        '左
            Pic_bm.DrawLine(System.Drawing.Pens.White, stX + 31, py0 - 10, stX + 95, py0 + 181)   '右
            Pic_bm.DrawLine(pen, stX + 16, py0 - 4, stX + 77, py0 + 181)          '中心線

            ' With KuiCut non-zero, black rectangles erase part of the head and a flat top line is
            ' drawn 5 px above its left corner.
            If KuiCut <> 0 Then
                Pic_bm.FillRectangle(Drawing.Brushes.Black, stX, py0 - 5, 14, 6)
                Pic_bm.FillRectangle(Drawing.Brushes.Black, stX + 16, py0 - 10, 22, 6)
                Pic_bm.DrawLine(System.Drawing.Pens.White, stX, py0, stX - 1, py0 - 6)          '左
                Pic_bm.DrawLine(System.Drawing.Pens.White, stX - 1, py0 - 5, stX + 32, py0 - 5)  '上
            End If
            w1 = stX
            ' Three small chevrons on each side, stepped 4 px right and 12 px down so they follow
            ' the slope.
            For i = 0 To 2
                Pic_bm.DrawLine(System.Drawing.Pens.White, stX - 5 + i * 4, py0 + 8 + i * 12, stX + 2 + i * 4, py0 + 6 + i * 12)
                Pic_bm.DrawLine(System.Drawing.Pens.White, stX - 5 + i * 4, py0 + 8 + i * 12, stX - 2 + i * 4, py0 + 17 + i * 12)
                Pic_bm.DrawLine(System.Drawing.Pens.White, stX - 2 + i * 4, py0 + 17 + i * 12, stX + 5 + i * 4, py0 + 14 + i * 12)
                Pic_bm.DrawLine(System.Drawing.Pens.White, stX + 41 + i * 4, py0 - 5 + i * 12, stX + 34 + i * 4, py0 - 2 + i * 12)
                Pic_bm.DrawLine(System.Drawing.Pens.White, stX + 41 + i * 4, py0 - 5 + i * 12, stX + 43 + i * 4, py0 + 2 + i * 12)
                Pic_bm.DrawLine(System.Drawing.Pens.White, stX + 43 + i * 4, py0 + 2 + i * 12, stX + 36 + i * 4, py0 + 6 + i * 12)
            Next i
        End If


        ' stX was overwritten with the raked pile position, so the first vertical pile's centre is
        ' set again before the dimension anchors are built.
        If kuiNum = 1 Then
            '１本の杭
            stX = 127 + ofs
            runx = 0
        ElseIf kuiNum = 2 Then
            '２本の杭
            stX = 74 + ofs
            runx = 0
        Else
            stX = 74 + ofs
            runx = 57 + 11
        End If

        '杭の位置
        px(0) = 17 + ofs : px(1) = stX
        ' px now holds the x anchors of the spacing chain, the frame's left edge and then each
        ' pile, and pz holds the x where each pile's own marks go; only indices up to kuiNum are
        ' overwritten and read. Example: kuiNum = 3 with ofs 0 gives px 17, 74, 143, 222 and pz
        ' 74, 143, 203.
        pz(0) = px(1)

        If kuiNum = 2 Then
            px(2) = 185 + ofs : pz(1) = 166 + ofs
        ElseIf kuiNum = 3 Then
            px(2) = 143 + ofs : pz(1) = px(2)
            px(3) = 222 + ofs : pz(2) = 203 + ofs
        End If

        '杭間隔の表示
        For i = 0 To jisu - 1

            ' sw 0 and 2 draw the spacing chain along y 203, 19 px under the frame, labelled a1,
            ' a2 and so on; sw 1 draws a vertical mark per pile running 82 px down from the frame
            ' step, labelled e1, e2 and so on.
            If sw = 0 Or sw = 2 Then
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, px(i) + 1, py(1) + 19, px(i + 1) - 1, py(1) + 19)
                Draw_Yajirushi(Pic_bm, px(i + 0) + 1, py(1) + 19, 1, 0, Pen:=Drawing.Pens.Lime)
                Draw_Yajirushi(Pic_bm, px(i + 1) - 1, py(1) + 19, 1, 1, Pen:=Drawing.Pens.Lime)

                Str = "a" & (i + 1)
                ' The label is centred by subtracting Char_Length from the midpoint and raised by
                ' 1.15 times the font size.
                Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, (px(i) + px(i + 1)) / 2 - Char_Length(Str, Font.Size), py(1) + 19 - Font.Size * 1.15)

            ElseIf sw = 1 Then
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i), py(3) + 1, pz(i), py(3) + 83)
                Draw_Yajirushi(Pic_bm, pz(i), py(3) + 1, 0, 0, Pen:=Drawing.Pens.Lime)
                Draw_Yajirushi(Pic_bm, pz(i), py(3) + 83, 0, 1, Pen:=Drawing.Pens.Lime)

                Str = "e" & (i + 1)
                Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, pz(i) + 2, (2 * py(3) + 84) / 2 - Font.Size * 1.15)
            End If

        Next i
        '範囲指定
        If sw = 0 Then
            ' sw = 0 adds extension lines at the frame edge and at the last pile, the latter
            ' running 100 px down; sw = 2 adds one at every anchor plus an a4 span from the last
            ' pile to the frame's right edge.
            Pic_bm.DrawLine(System.Drawing.Pens.Lime, px(0), py(1) + 5, px(0), py(1) + 30)
            If kuiNum > 1 Then Pic_bm.DrawLine(System.Drawing.Pens.Lime, px(kuiNum), py(1) + 5, px(kuiNum), py(1) + 100)
        ElseIf sw = 2 Then
            For i = 0 To jisu
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, px(i), py(1) + 5, px(i), py(1) + 30)
            Next i

            ' This stX is the frame's right-edge offset: 31 px extra when kuiNum = 3, matching the
            ' widened frame.
            If kuiNum = 3 Then
                stX = 31 + ofs
            Else
                stX = 0 + ofs
            End If
            Pic_bm.DrawLine(System.Drawing.Pens.Lime, px(kuiNum) + 1, py(1) + 19, 242 + stX - 1, py(1) + 19)
            Draw_Yajirushi(Pic_bm, px(kuiNum - 0) + 1, py(1) + 19, 1, 0, Pen:=Drawing.Pens.Lime)
            Draw_Yajirushi(Pic_bm, 242 + stX - 1, py(1) + 19, 1, 1, Pen:=Drawing.Pens.Lime)
            Str = "a4"
            Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, (px(kuiNum) + (242 + stX)) / 2 - Char_Length(Str, Font.Size), py(1) + 19 - Font.Size * 1.15)
            Pic_bm.DrawLine(System.Drawing.Pens.Lime, 242 + stX - 1, py(1) + 5, 242 + stX - 1, py(1) + 30)
        End If

        hsw = 0
        If hsw = 0 Then
            ys = 127
        Else
            ys = 184
        End If

        '１本目の杭の記号
        i = 0
        ' First pile marks. sw 0: c1 measured beside the pile from y 127 to the frame bottom, and
        ' b1 as a one-headed arrow down the pile axis. sw 1: f1 with small heads from 169 to the
        ' frame bottom. Other sw: a single b beside the pile.
        If sw = 0 Then
            Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 42, 127, pz(i) - 20, 127)
            Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 30, 127, pz(i) - 30, py(1) - 1)
            Draw_Yajirushi(Pic_bm, pz(i) - 30, 128, 0, 0, Pen:=Drawing.Pens.Lime)
            Draw_Yajirushi(Pic_bm, pz(i) - 30, py(1) - 1, 0, 1, Pen:=Drawing.Pens.Lime)
            Str = "c" & (i + 1)
            Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, pz(i) - 30 - Char_Length(Str, Font.Size) * 2, (py(1) + 125) / 2 - Font.Size / 2)
            Str = "b" & (i + 1)
            Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i), ys, pz(i), gh - 6)
            Draw_Yajirushi(Pic_bm, pz(i), ys + 1, 0, 0, Pen:=Drawing.Pens.Lime)
            Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, pz(i) + 4, (ys + gh - 6) / 2 - 4)
        ElseIf sw = 1 Then
            Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 13, 169, pz(i) - 6, 169)
            Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 10, 169, pz(i) - 10, py(1) - 1)
            Draw_Yajirushi(Pic_bm, pz(i) - 10, 170, 0, 0, 2, 3, Drawing.Pens.Lime)
            Draw_Yajirushi(Pic_bm, pz(i) - 10, py(1) - 1, 0, 1, 2, 3, Drawing.Pens.Lime)
            Str = "f" & (i + 1)
            Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, pz(i) - 7, (py(1) + 168) / 2 - Font.Size / 2)
        Else
            Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 42, 127, pz(i) - 20, 127)
            Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 30, 127, pz(i) - 30, py(1) - 1)
            Draw_Yajirushi(Pic_bm, pz(i) - 30, 128, 0, 0, Pen:=Drawing.Pens.Lime)
            Draw_Yajirushi(Pic_bm, pz(i) - 30, py(1) - 1, 0, 1, Pen:=Drawing.Pens.Lime)
            Str = "b"
            Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, pz(i) - 33 - Char_Length(Str, Font.Size) * 2, (py(1) + 125) / 2 - Font.Size / 2)
        End If

        '２本目の杭の記号
        If kuiNum = 3 Then
            ' The second vertical pile gets the same marks, numbered 2, at pz(1).
            i += 1
            If sw = 0 Then
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 42, 127, pz(i) - 20, 127)
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 30, 127, pz(i) - 30, py(1) - 1)
                Draw_Yajirushi(Pic_bm, pz(i) - 30, 128, 0, 0, Pen:=Drawing.Pens.Lime)
                Draw_Yajirushi(Pic_bm, pz(i) - 30, py(1) - 1, 0, 1, Pen:=Drawing.Pens.Lime)
                Str = "c" & (i + 1)
                Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, pz(i) - 30 - Char_Length(Str, Font.Size) * 2, (py(1) + 125) / 2 - Font.Size / 2)
                Str = "b" & (i + 1)
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i), ys, pz(i), gh - 6)
                Draw_Yajirushi(Pic_bm, pz(i), ys + 1, 0, 0, Pen:=Drawing.Pens.Lime)
                Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, pz(i) + 3, (ys + gh - 6) / 2 - 3)
            ElseIf sw = 1 Then
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 13, 169, pz(i) - 6, 169)
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 10, 169, pz(i) - 10, py(1) - 1)
                Draw_Yajirushi(Pic_bm, pz(i) - 10, 170, 0, 0, 2, 3, Drawing.Pens.Lime)
                Draw_Yajirushi(Pic_bm, pz(i) - 10, py(1) - 1, 0, 1, 2, 3, Drawing.Pens.Lime)
                Str = "f" & (i + 1)
                Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, pz(i) - 7, (py(1) + 169) / 2 - Font.Size / 2)
            Else
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 42, 127, pz(i) - 20, 127)
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 30, 127, pz(i) - 30, py(1) - 1)
                Draw_Yajirushi(Pic_bm, pz(i) - 30, 128, 0, 0, Pen:=Drawing.Pens.Lime)
                Draw_Yajirushi(Pic_bm, pz(i) - 30, py(1) - 1, 0, 1, Pen:=Drawing.Pens.Lime)
                Str = "b"
                Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, pz(i) - 33 - Char_Length(Str, Font.Size) * 2, (py(1) + 125) / 2 - Font.Size / 2)
            End If
        End If

        '斜杭の記号
        i += 1
        ' i was raised after the vertical piles, so the raked pile's marks are numbered 2 for
        ' kuiNum 2 and 3 for kuiNum 3.
        If kuiNum = 2 Or kuiNum = 3 Then
            If kuiNum = 2 Then
                stX = 150 + ofs
            Else
                stX = 187 + ofs
            End If
            py0 = 131
            If sw = 0 Then
                ' The arc ends at 90 degrees, straight below its centre, and starts the raking
                ' angle earlier; that angle is the arctangent of the fixed ratio converted to
                ' degrees and rounded by CInt. d is then placed near the last pile anchor.
                Pic_bm.DrawArc(System.Drawing.Pens.Lime, stX - 30, py0 - 12, 130, 130, 90 - CInt(Math.Atan(0.33116883116883117) * 180 / Math.PI), CInt(Math.Atan(0.33116883116883117) * 180 / Math.PI))
                Str = "d"
                Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, px(kuiNum) + 4, py0 + 138)
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 32, py0 - 11, stX + 64, py0 - 20)
                If Eltenia.kus.CutSw <> 0 Then
                    Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 32, py0 - 11, stX + 18, py0 - 6)
                End If
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 36, py0 + 52, stX + 82, py0 + 37)
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 52, py0 - 14, stX + 71, py0 + 38)
                ' These inline arrowheads reuse ax and ay, stretched by 8/5 and 3/4 so the heads
                ' lean along the slanted dimension line.
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 52, py0 - 14, stX + 52 + ax * 8 / 5, py0 - 14 + ay * 3 / 4)
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 52, py0 - 14, stX + 52, py0 - 14 + ay)
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 71, py0 + 38, stX + 71 - ax * 8 / 5, py0 + 38 - ay * 3 / 4)
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 71, py0 + 38, stX + 71, py0 + 38 - ay)
                Str = "c" & (i + 1)
                Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, stX + 66, py0 + 4)
                Str = "b" & (i + 1)
                If hsw = 0 Then
                    ' b for the raked pile runs along its own centre line, with a head at the top
                    ' corner.
                    Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 16, py0 - 4, stX + 77, py0 + 181)
                    Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 16, py0 - 4, stX + 16 + ax * 8 / 5, py0 - 4 + ay * 3 / 4)
                    Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 16, py0 - 4, stX + 16, py0 - 4 + ay)
                    Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, (stX + 16 + stX + 77) / 2 + 3, (py0 - 4 + py0 + 181) / 2 - 3)
                Else
                    Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 35, py(1) + 1, stX + 77, py0 + 181)
                    Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 35, py(1) + 1, stX + 35 + ax * 8 / 5, py(1) + 1 + ay * 3 / 4)
                    Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX + 35, py(1) + 1, stX + 35, py(1) + 1 + ay)
                    Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, (stX + 31 + stX + 77) / 2 + 3, (py(1) + 1 + py0 + 181) / 2 - 3)
                End If
            ElseIf sw = 1 Then
                ' sw 1 marks f for the raked pile on its left side, from 38 px below its head down
                ' to the frame bottom, with small heads.
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX - 5, py0 + 38, stX + 30, py0 + 38)
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, stX - 1, py0 + 38, stX - 1, py(1) - 1)
                Draw_Yajirushi(Pic_bm, stX - 1, py0 + 40, 0, 0, 2, 3, Drawing.Pens.Lime)
                Draw_Yajirushi(Pic_bm, stX - 1, py(1) - 1, 0, 1, 2, 3, Drawing.Pens.Lime)
                Str = "f" & (i + 1)
                Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, stX - 6 - Char_Length(Str, Font.Size) * 2, py0 + 40)
            Else
                ' Other sw values label the raked pile with b, 25 px left of its pz position.
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 37, 127, pz(i) - 15, 127)
                Pic_bm.DrawLine(System.Drawing.Pens.Lime, pz(i) - 25, 127, pz(i) - 25, py(1) - 1)
                Draw_Yajirushi(Pic_bm, pz(i) - 25, 128, 0, 0, Pen:=Drawing.Pens.Lime)
                Draw_Yajirushi(Pic_bm, pz(i) - 25, py(1) - 1, 0, 1, Pen:=Drawing.Pens.Lime)
                Str = "b"
                Pic_bm.DrawString(Str, Font, Drawing.Brushes.Yellow, pz(i) - 28 - Char_Length(Str, Font.Size) * 2, (py(1) + 125) / 2 - Font.Size / 2)
            End If
        End If

        Font.Dispose()
        Pic_gm.Invalidate()

    End Sub
#End Region

#Region "杭縦断方向配置図"

    '---------------------------------------------------------------------------------------------
    '   機能        :杭縦断方向間隔の描画
    '
    '   返り値      :なし
    '   機能説明    :
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_Kui_Judan(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal kuiNum As Integer)

        ' Draws a plan view of the pile rows: two boundary lines, three rows of crossed circles
        ' for each pile column, and one dimension labelled with the row spacing. kuiNum sets the
        ' columns the same way as in the layout sketch, at a smaller scale.
        Dim i As Integer
        Dim dh, pz, runx, px1 As Single
        Dim pxM(6), pyS(6), pzS(6) As Single
        Dim Font As New Font("ＭＳ ゴシック", 10)

        '描画の準備
        Dim gh As Single = Pic_gm.ClientRectangle.Height

        Pic_bm.Clear(System.Drawing.Color.Black)

        '縦端部描画
        If kuiNum = 3 Then dh = 25 + 1 Else dh = 0
        ' kuiNum = 3 moves the right boundary 26 px out; both boundaries run from 9 px below the
        ' top to 9 px above the bottom.
        pxM(0) = 14
        pxM(1) = 202 + dh
        pyS(0) = 9
        pyS(1) = gh - 9
        For i = 0 To 1
            Pic_bm.DrawLine(System.Drawing.Pens.White, pxM(i), pyS(0), pxM(i), pyS(1))
        Next i

        If kuiNum = 1 Then
            '１本の杭
            pz = 106
            runx = 0
        ElseIf kuiNum = 2 Then
            '２本の杭
            pz = 62
            runx = 0
        Else
            pz = 62
            runx = 57
        End If

        ' The dimension runs 28 px right of the first column, 14 px clear of its circles.
        px1 = pz + 28

        ' pxM is reused as column positions: pxM(1) is the first column, pxM(2) the raked pile for
        ' kuiNum 2, and pxM(2), pxM(3) the second vertical and raked piles for kuiNum 3.
        pxM(0) = 14
        pxM(1) = pz
        pzS(0) = pxM(1)
        If kuiNum = 2 Then
            pxM(2) = 154 : pzS(1) = 138
        ElseIf kuiNum = 3 Then
            pxM(2) = 119 : pzS(1) = pxM(2)
            pxM(3) = 185 : pzS(2) = 169
        End If

        '杭の描画
        pyS(0) = 35 : pyS(2) = gh - 35 : pyS(1) = (pyS(0) + pyS(2)) / 2
        ' Rows sit at y 35, gh - 35 and halfway between; each pile is a 28 px circle with a cross.
        ' Example: gh = 300 gives rows at 35, 150 and 265.
        For i = 0 To 2
            Pic_bm.DrawLine(System.Drawing.Pens.White, pz - 14, pyS(i), pz + 14, pyS(i))    '横線
            Pic_bm.DrawLine(System.Drawing.Pens.White, pz, pyS(i) - 14, pz, pyS(i) + 14)    '縦線
            Pic_bm.DrawEllipse(System.Drawing.Pens.White, pz - 14, pyS(i) - 14, 28, 28)     '円
        Next i

        If kuiNum = 3 Then
            pz = pz + runx
            For i = 0 To 2
                Pic_bm.DrawLine(System.Drawing.Pens.White, pz - 14, pyS(i), pz + 14, pyS(i))    '横線
                Pic_bm.DrawLine(System.Drawing.Pens.White, pz, pyS(i) - 14, pz, pyS(i) + 14)    '縦線
                Pic_bm.DrawEllipse(System.Drawing.Pens.White, pz - 14, pyS(i) - 14, 28, 28)     '円
            Next i
        End If
        ' The last column is always the raked pile: pxM(2) for kuiNum 2, pxM(3) for kuiNum 3.
        If kuiNum = 2 Or kuiNum = 3 Then
            If kuiNum = 2 Then
                pz = pxM(2)
            Else
                pz = pxM(3)
            End If
            For i = 0 To 2
                Pic_bm.DrawLine(System.Drawing.Pens.White, pz - 14, pyS(i), pz + 14, pyS(i))    '横線
                Pic_bm.DrawLine(System.Drawing.Pens.White, pz, pyS(i) - 14, pz, pyS(i) + 14)    '縦線
                Pic_bm.DrawEllipse(System.Drawing.Pens.White, pz - 14, pyS(i) - 14, 28, 28)     '円
            Next i
        End If

        '記号付け
        Pic_bm.DrawLine(System.Drawing.Pens.Lime, px1 - 14, (pyS(0) + pyS(1)) / 2, px1 + 14, (pyS(0) + pyS(1)) / 2)
        ' The dimension runs between the midpoints of rows 0–1 and 1–2, which is exactly one row
        ' pitch; with gh = 300 it spans 92.5 to 207.5, 115 px, the same as 150 - 35.
        Pic_bm.DrawLine(System.Drawing.Pens.Lime, px1 - 14, (pyS(1) + pyS(2)) / 2, px1 + 14, (pyS(1) + pyS(2)) / 2)
        Pic_bm.DrawLine(System.Drawing.Pens.Lime, px1, (pyS(0) + pyS(1)) / 2, px1, (pyS(1) + pyS(2)) / 2)
        Draw_Yajirushi(Pic_bm, px1, (pyS(0) + pyS(1)) / 2, 0, 0, Pen:=Drawing.Pens.Lime)
        Draw_Yajirushi(Pic_bm, px1, (pyS(1) + pyS(2)) / 2, 0, 1, Pen:=Drawing.Pens.Lime)
        Pic_bm.DrawString("杭縦断方向間隔", Font, Drawing.Brushes.Yellow, px1 - 14, (pyS(0) + pyS(1)) / 2 - 15)

        Font.Dispose()
        Pic_gm.Invalidate()

    End Sub
#End Region

#Region "杭充填図"
    '---------------------------------------------------------------------------------------------
    '   機能        :杭充填図
    '
    '   返り値      :なし
    '   機能説明    :
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_Kui_Juten(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal Grid As AEC_GRID, ByVal leng As Double)

        ' Draws an elevation of the pile fill: the upper block underside, the pile outline below
        ' it, and each fill boundary from Grid. Levels are scaled so the range from lx3, the mean
        ' of lv(0) and lv(1), down to lx3 - leng fills 270 px starting 15 px from the top. Each
        ' row gives a boundary level and a fill flag, and covers the stretch to the next boundary
        ' or to the pile end.
        Dim Font9 As New Font("ＭＳ ゴシック", 9)
        Dim Font9M As New Font("ＭＳ Ｐゴシック", 9)
        Dim pen As New Pen(System.Drawing.Color.White)

        '描画の準備
        Pic_bm.Clear(System.Drawing.Color.Black)

        ' A non-positive length would give a zero or negative scale, so only the cleared
        ' background is left.
        If leng <= 0 Then Exit Sub
        Dim lx3 As Double, lx4 As Double
        Dim lh As Single, llh As Single
        Dim lk5 As Single, lk6 As Single, lkt As Single, lkt2 As Single

        lx3 = (Eltenia.kjk.lv(0) + Eltenia.kjk.lv(1)) / 2
        lx4 = lx3 - leng
        lh = 15  '上と下の余白
        ' llh is pixels per level unit. Example: leng = 27 gives 10 px per unit, so a level 5
        ' units below lx3 sits at y 65 and the pile end at y 285.
        llh = (285 - lh) / (lx3 - lx4)

        lk5 = 2
        ' y of the block underside lv(1), where the horizontal line and its level text go.
        lk6 = (lx3 - Eltenia.kjk.lv(1)) * llh + lh
        lkt = 246
        lkt2 = lk6
        Pic_bm.DrawLine(System.Drawing.Pens.White, lk5, lk6, lkt, lkt2)
        Pic_bm.DrawString(ValToStr(Eltenia.kjk.lv(1), "##0.000 m", 11), Font9, Drawing.Brushes.White, 175, lkt2 + 3)
        Pic_bm.DrawString("上部工下端高", Font9, Drawing.Brushes.White, 3, lkt2 - 15)

        lk5 = 56
        lk6 = (lx3 - Eltenia.kjk.lv(1)) * llh + lh
        lkt = 109
        lkt2 = (lx3 - lx4) * llh + lh
        Pic_bm.DrawLine(System.Drawing.Pens.White, lk5, lk6, lk5, lkt2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, lkt, lk6, lkt, lkt2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, lk5, lk6, lkt, lk6)
        Pic_bm.DrawLine(System.Drawing.Pens.White, lk5 + 5, lk6, lk5 + 5, lkt2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, lkt - 5, lk6, lkt - 5, lkt2)

        Dim n As Integer = 0
        Dim i As Integer
        ' Rows are counted up to the first one with an empty level or flag; a cell holding Nothing
        ' also compares equal to "" here.
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" Then
                n += 1
            Else
                Exit For
            End If
        Next

        Dim lx() As Double, lz() As Single
        ' One extra slot: lx(n) receives the pile end, so segment i always runs from lx(i) to lx(i
        ' + 1) and the last one ends at the pile end.
        ReDim lx(n), lz(n)

        For i = 0 To n - 1
            lx(i) = Val(Grid.Rows(i).Cells(0).Value)
            ' Only the exact text "充填無" marks a segment as unfilled; any other flag text counts as
            ' filled.
            If Grid.Rows(i).Cells(1).Value = "充填無" Then
                lz(i) = 0
            Else
                lz(i) = 1
            End If
        Next
        lx(n) = lx4

        For i = 0 To n - 1
            ' Every boundary gets a cyan line and its level text, filled or not.
            lk6 = (lx3 - lx(i)) * llh + lh
            Pic_bm.DrawLine(System.Drawing.Pens.Cyan, 120, lk6, 190, lk6)
            Pic_bm.DrawString(ValToStr(lx(i), "##0.000 m", 11), Font9, Drawing.Brushes.Cyan, 120, lk6 - 12)
            '充填範囲
            If lz(i) <> 0 Then
                lk6 = (lx3 - lx(i)) * llh + lh
                ' The shaded block starts at lx(i) and extends down by the gap to the next
                ' boundary, so rows are expected in descending level order; Abs only keeps the
                ' height positive.
                lkt = System.Math.Abs(lx(i) - lx(i + 1)) * llh
                Pic_bm.FillRectangle(Drawing.Brushes.DarkGray, 61, lk6, 43, lkt)

                ' The label and its leader sit at the middle of the filled segment.
                lk6 = (lx3 - (lx(i) + lx(i + 1)) / 2) * llh + lh
                Pic_bm.DrawString("充填", Font9M, Drawing.Brushes.White, 10, lk6 - 6)
                Pic_bm.DrawLine(System.Drawing.Pens.White, 40, lk6, 83, lk6)

            End If
        Next

        Pic_bm.DrawString("上限位置は標高を入力します", Font9M, Drawing.Brushes.White, 70, 365)

        Font9M.Dispose()
        Font9.Dispose()
        pen.Dispose()

        ' Refresh repaints the box at once, unlike the Invalidate the other figures use.
        Pic_gm.Refresh()

    End Sub

    ''' <summary>
    ''' Same elevation without a grid: sw non-zero fills the whole pile from the underside lv(1)
    ''' down to the pile end, and sw = 0 draws only the outline, the underside and the note.
    ''' </summary>
    Public Sub Draw_Kui_Juten(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal sw As Integer, ByVal leng As Double)

        Dim Font9 As New Font("ＭＳ ゴシック", 9)
        Dim Font9M As New Font("ＭＳ Ｐゴシック", 9)
        Dim pen As New Pen(System.Drawing.Color.White)

        '描画の準備
        Pic_bm.Clear(System.Drawing.Color.Black)

        If leng <= 0 Then Exit Sub
        Dim lx3 As Double, lx4 As Double
        Dim lh As Single, llh As Single
        Dim lk5 As Single, lk6 As Single, lkt As Single, lkt2 As Single

        lx3 = (Eltenia.kjk.lv(0) + Eltenia.kjk.lv(1)) / 2
        lx4 = lx3 - leng
        lh = 15  '上と下の余白
        llh = (285 - lh) / (lx3 - lx4)

        lk5 = 2
        lk6 = (lx3 - Eltenia.kjk.lv(1)) * llh + lh
        lkt = 246
        lkt2 = lk6
        Pic_bm.DrawLine(System.Drawing.Pens.White, lk5, lk6, lkt, lkt2)
        Pic_bm.DrawString(ValToStr(Eltenia.kjk.lv(1), "##0.000 m", 11), Font9, Drawing.Brushes.White, 175, lkt2 + 3)
        Pic_bm.DrawString("上部工下端高", Font9, Drawing.Brushes.White, 3, lkt2 - 15)

        lk5 = 56
        lk6 = (lx3 - Eltenia.kjk.lv(1)) * llh + lh
        lkt = 109
        lkt2 = (lx3 - lx4) * llh + lh
        Pic_bm.DrawLine(System.Drawing.Pens.White, lk5, lk6, lk5, lkt2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, lkt, lk6, lkt, lkt2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, lk5, lk6, lkt, lk6)
        Pic_bm.DrawLine(System.Drawing.Pens.White, lk5 + 5, lk6, lk5 + 5, lkt2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, lkt - 5, lk6, lkt - 5, lkt2)

        Dim n As Integer = 0
        Dim lx() As Double, lz() As Single
        ReDim lx(n), lz(n)
        If sw <> 0 Then
            n += 1
            ReDim lx(n), lz(n)
            lx(n - 1) = Eltenia.kjk.lv(1)
            lz(n - 1) = 1
            ' lx(1) is the pile end, so the single segment runs from lv(1) down to it.
            lx(n + 0) = lx4
        End If

        Dim i As Integer
        For i = 0 To n - 1
            lk6 = (lx3 - lx(i)) * llh + lh
            Pic_bm.DrawLine(System.Drawing.Pens.Cyan, 120, lk6, 190, lk6)
            Pic_bm.DrawString(ValToStr(lx(i), "##0.000 m", 11), Font9, Drawing.Brushes.Cyan, 120, lk6 - 12)
            '充填範囲
            If lz(i) <> 0 Then
                lk6 = (lx3 - lx(i)) * llh + lh
                lkt = System.Math.Abs(lx(i) - lx(i + 1)) * llh
                Pic_bm.FillRectangle(Drawing.Brushes.DarkGray, 61, lk6, 43, lkt)

                lk6 = (lx3 - (lx(i) + lx(i + 1)) / 2) * llh + lh
                Pic_bm.DrawString("充填", Font9M, Drawing.Brushes.White, 10, lk6 - 6)
                Pic_bm.DrawLine(System.Drawing.Pens.White, 40, lk6, 83, lk6)

            End If
        Next

        Pic_bm.DrawString("上限位置は標高を入力します", Font9M, Drawing.Brushes.White, 70, 365)

        Font9M.Dispose()
        Font9.Dispose()
        pen.Dispose()
        Pic_gm.Refresh()

    End Sub
#End Region

#Region "リブ補強の描画"

    '---------------------------------------------------------------------------------------------
    '   機能        :リブ補強の描画
    '
    '   返り値      :なし
    '   機能説明    :なし
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_KuiRib(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox)
        ' Draws a fixed sketch in two views. Above: a ring with a thin vertical strip, two
        ' crossing diagonal plate pairs and a horizontal band, with the plate thickness marked.
        ' Below: a rectangle with side plates, marked with plate width and length. The inline
        ' arrowheads use the module ax and ay.
        Dim sx1, sy1, sx2, sy2 As Single
        Dim Font As New Font("ＭＳ ゴシック", 11)
        Pic_bm.Clear(Color.Black)

        'リブ補強材
        sx1 = 197 : sy1 = 8
        sx2 = 200 : sy2 = 154
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy1)
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy2, sx2, sy2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx1, sy2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx2, sy1, sx2, sy2)

        sx1 = 145 : sy1 = 30
        sx2 = 148 : sy2 = 28
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)
        sx1 = 250 : sy1 = 134
        sx2 = 252 : sy2 = 132
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)
        sx1 = 145 : sy1 = 30
        sx2 = 250 : sy2 = 134
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)
        sx1 = 148 : sy1 = 28
        sx2 = 252 : sy2 = 132
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)

        ' The horizontal band spans x 126 to 271 between y 79 and 83; its 4 px height is what the
        ' thickness arrows point at.
        sx1 = 126 : sy1 = 83
        sx2 = 271 : sy2 = 79
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx1, sy2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx2, sy1, sx2, sy2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy1)
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy2, sx2, sy2)

        sx1 = 252 : sy1 = 30
        sx2 = 250 : sy2 = 28
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)
        sx1 = 148 : sy1 = 134
        sx2 = 145 : sy2 = 132
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)
        sx1 = 252 : sy1 = 30
        sx2 = 148 : sy2 = 134
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)
        sx1 = 250 : sy1 = 28
        sx2 = 145 : sy2 = 132
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)

        ' The black fill comes after the plates, so everything inside the ring is hidden and the
        ' plates show only outside it; the two circles then draw the ring.
        Pic_bm.FillEllipse(Drawing.Brushes.Black, 146, 29, 106, 106)
        Pic_bm.DrawEllipse(System.Drawing.Pens.White, 146, 29, 106, 106)
        Pic_bm.DrawEllipse(System.Drawing.Pens.White, 150, 32, 98, 98)

        sx1 = 88 : sy1 = 79
        sx2 = 118 : sy2 = 83
        Pic_bm.DrawLine(System.Drawing.Pens.Lime, sx1, sy1, sx2, sy1)
        Pic_bm.DrawLine(System.Drawing.Pens.Lime, sx1, sy2, sx2, sy2)
        sx1 = 102
        Pic_bm.DrawLine(System.Drawing.Pens.Lime, sx1, sy1, sx1, sy1 - 19)
        ' Two arrows point at the band from outside, the top one down onto y 79 and the bottom one
        ' up onto y 83.
        Pic_bm.DrawLine(System.Drawing.Pens.Lime, sx1, sy1, sx1 + ax, sy1 - ay)
        Pic_bm.DrawLine(System.Drawing.Pens.Lime, sx1, sy1, sx1 - ax, sy1 - ay)
        Pic_bm.DrawLine(System.Drawing.Pens.Lime, sx1, sy2, sx1, sy2 + 19)
        Pic_bm.DrawLine(System.Drawing.Pens.Lime, sx1, sy2, sx1 + ax, sy2 + ay)
        Pic_bm.DrawLine(System.Drawing.Pens.Lime, sx1, sy2, sx1 - ax, sy2 + ay)

        Pic_bm.DrawString("リブ板厚", Font, Drawing.Brushes.Yellow, 22, 58)

        '補強材
        Pic_bm.DrawRectangle(System.Drawing.Pens.White, 146, 182, 106, 168)
        sx1 = 146 : sy1 = 349
        sx2 = 251
        ' Black fills cut the bottom edge of the rectangle and blank the side-plate areas before
        ' their outlines are drawn over them.
        Pic_bm.FillRectangle(Drawing.Brushes.Black, sx1, sy1, 106, 6)
        Pic_bm.FillRectangle(Drawing.Brushes.Black, 126, 197, 37, 102)
        Pic_bm.FillRectangle(Drawing.Brushes.Black, 235, 197, 37, 102)
        Pic_bm.DrawRectangle(System.Drawing.Pens.White, 126, 197, 37, 102)
        Pic_bm.DrawRectangle(System.Drawing.Pens.White, 235, 197, 37, 102)
        Pic_bm.DrawRectangle(System.Drawing.Pens.White, 145, 197, 4, 102)
        Pic_bm.DrawRectangle(System.Drawing.Pens.White, 250, 197, 4, 102)
        Pic_bm.DrawRectangle(System.Drawing.Pens.White, 197, 197, 5, 102)

        sx1 = 126 : sy1 = 192
        sx2 = 126 : sy2 = 192 - 38
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy1, sx2, sy2)
        sx1 = 146 : sy1 = 182 - 6
        sx2 = 146 : sy2 = 182 - 28
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy1, sx2, sy2)
        sx1 = 126 : sy1 = 182 - 15
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy1, sx1 - 19, sy1)
        ' Arrows at x 126 and 146 point inward from outside, marking the 20 px between the plate's
        ' outer edge and the rectangle's side.
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy1, sx1 - ay, sy1 + ax)
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy1, sx1 - ay, sy1 - ax)
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx2, sy1, sx2 + 19, sy1)
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx2, sy1, sx2 + ay, sy1 + ax)
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx2, sy1, sx2 + ay, sy1 - ax)

        Pic_bm.DrawString("プレート幅", Font, Drawing.Brushes.Yellow, 26, 145)


        sx1 = 86 : sy1 = 197
        sx2 = 121
        sy2 = 298
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy1, sx2, sy1)
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy2, sx2, sy2)

        sx1 = 103
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy1, sx1, sy2)
        ' Vertical arrows at x 103 point outward onto y 197 and 298, the ends of the plate length.
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy1, sx1 + ax, sy1 + ay)
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy1, sx1 - ax, sy1 + ay)
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy2, sx1 + ax, sy2 - ay)
        Pic_bm.DrawLine(Drawing.Pens.Lime, sx1, sy2, sx1 - ax, sy2 - ay)

        Pic_bm.DrawString("プレート長", Font, Drawing.Brushes.Yellow, 7, 238)

        Font.Dispose()
        Pic_gm.Invalidate()

    End Sub
#End Region

#Region "鋼管杭　補強"
    '---------------------------------------------------------------------------------------------
    '   機能        :鋼管杭基礎の杭部の設計　補強
    '
    '   返り値      :なし
    '   機能説明    :なし
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_Kui_Hokyo(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox)

        ' Draws a fixed elevation of a pile with outer reinforcement: the underside line, the pile
        ' from x 43 to 107 hanging 313 px, a dashed centre line, shaded reinforcement 22 px wide
        ' on both sides, and leaders for the upper and lower limits and the thickness.
        Dim sx1, sy1, sx2, sy2 As Integer
        Dim Font11 As New Font("ＭＳ Ｐゴシック", 11)
        Dim pen As New Pen(System.Drawing.Color.White)

        ' Yol and Tall are the figure's origin, and most coordinates are relative to them, so
        ' changing them moves the sketch.
        Dim Yol As Integer = 43 : Dim Tall As Integer = 22
        Pic_bm.Clear(System.Drawing.Color.Black)

        sx1 = 2 : sy1 = Tall
        sx2 = 295 : sy2 = Tall
        Pic_bm.DrawLine(Drawing.Pens.White, sx1, sy1, sx2, sy2)
        Pic_bm.DrawString("上部工下端", Font11, Drawing.Brushes.White, Yol + 137, Tall - 17)

        sx1 = Yol : sy1 = Tall
        sx2 = Yol + 64 : sy2 = Tall + 313
        Pic_bm.DrawLine(Drawing.Pens.White, sx1, sy1, sx1, sy2)
        Pic_bm.DrawLine(Drawing.Pens.White, sx2, sy1, sx2, sy2)
        Pic_bm.DrawLine(Drawing.Pens.White, sx1, sy1, sx2, sy1)

        '中心線
        sx1 = Yol + 31
        pen.DashStyle = Drawing2D.DashStyle.Dash
        Pic_bm.DrawLine(pen, sx1, sy1, sx1, sy2)

        '補強範囲
        sx1 = Yol - 22 : sy1 = Tall + 12
        ' Here sx2 and sy2 are width and height for FillRectangle and DrawRectangle, not a second
        ' corner.
        sx2 = 22 : sy2 = 205
        Pic_bm.FillRectangle(Drawing.Brushes.DarkGray, sx1, sy1, sx2, sy2)
        Pic_bm.DrawRectangle(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)

        sx1 = Yol + 64 : sy1 = Tall + 12
        Pic_bm.FillRectangle(Drawing.Brushes.DarkGray, sx1, sy1, sx2, sy2)
        Pic_bm.DrawRectangle(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)

        '補強位置　上限
        sx1 = Yol + 91 : sy1 = Tall + 12
        sx2 = Yol + 108 : sy2 = Tall + 12
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1, sy1, sx2, sy2)

        ' The upper-limit leader bends: sx2, sy2 still hold its first end, so this draws the
        ' slanted piece before the horizontal run.
        sx1 = Yol + 125 : sy1 = Tall + 35
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1, sy1, sx2, sy2)
        sx2 = Yol + 239 : sy2 = Tall + 35
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1, sy1, sx2, sy2)

        Pic_bm.DrawString("補強位置　上限", Font11, Drawing.Brushes.Cyan, Yol + 125, Tall + 18)

        '補強位置　下限
        sx1 = Yol + 91 : sy1 = Tall + 217
        sx2 = Yol + 239 : sy2 = Tall + 217
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1, sy1, sx2, sy2)
        Pic_bm.DrawString("補強位置　下限", Font11, Drawing.Brushes.Cyan, Yol + 125, Tall + 200)

        '補強厚
        sx1 = Yol + 47 : sy1 = Tall + 124
        sx2 = Yol + 62 : sy2 = Tall + 124
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1, sy1, sx2, sy2)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2, sy2, sx2 - 7, sy2 + 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2, sy2, sx2 - 7, sy2 - 4)
        ' The two arrows point toward each other at the inner and outer edges of the right-hand
        ' band, marking its thickness.
        sx1 = Yol + 102 : sy1 = Tall + 124
        sx2 = Yol + 86 : sy2 = Tall + 124
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1, sy1, sx2, sy2)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2, sy2, sx2 + 7, sy2 + 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2, sy2, sx2 + 7, sy2 - 4)
        Pic_bm.DrawString("鉄板厚 または", Font11, Drawing.Brushes.Cyan, Yol + 108, Tall + 119)
        Pic_bm.DrawString("コンクリート厚", Font11, Drawing.Brushes.Cyan, Yol + 108, Tall + 133)

        Font11.Dispose()
        pen.Dispose()
        Pic_gm.Invalidate()
    End Sub
#End Region

#Region "鋼管杭　補強　形状"
    '---------------------------------------------------------------------------------------------
    '   機能        :鋼管杭基礎の杭部の設計　補強形状
    '
    '   返り値      :なし
    '   機能説明    :なし
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_Kokan_Keijo(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal hsw As Integer, ByVal Tkn As Integer)

        ' Draws a pile cross-section: a shaded disc of radius kikaku, the pipe wall between radii
        ' 60 and 48, and dimension arrows. hsw = 0 gives a 96 px disc with Tkn bars on radius 78
        ' and an effective-cover dimension; any other value gives a 78 px disc with weld and slit
        ' marks, and hsw = 1 also shades alternating 18 degree sectors.
        Dim sx, sy As Single
        Dim kikaku As Single
        Dim myRing(1) As Single
        Dim dh, dr As Single
        Dim rtk As Integer
        Dim Font11 As New Font("ＭＳ ゴシック", 11)
        Pic_bm.Clear(Color.Black)

        ' angle is pi, so 18 * angle / 180 * dh is dh times 18 degrees expressed in radians.
        Dim angle As Double = Math.PI
        If hsw = 0 Then
            kikaku = 96
        Else
            kikaku = 78
        End If
        myRing(0) = 60
        myRing(1) = 48
        ' The centre sits mid-width and 36 px above mid-height, leaving room for the dimension
        ' below.
        sx = Pic_gm.ClientRectangle.Width / 2
        sy = Pic_gm.ClientRectangle.Height / 2 - 36

        Pic_bm.FillEllipse(Drawing.Brushes.DarkGray, sx - kikaku, sy - kikaku, kikaku * 2, kikaku * 2)
        '鋼板部の展開
        If hsw = 1 Then
            For dh = 0 To 23
                If dh Mod 2 = 0 Then
                    ' Each shaded sector is built from arcs drawn every 0.1 px of radius from 60
                    ' out to kikaku; the disc outline and the rings drawn afterwards lie on top of
                    ' it.
                    For dr = myRing(0) To kikaku Step 0.1
                        Pic_bm.DrawArc(System.Drawing.Pens.DimGray, sx - dr, sy - dr, dr * 2, dr * 2, 18 * dh, 18)
                    Next dr
                    Pic_bm.DrawLine(Drawing.Pens.DarkGray, CSng(sx + (myRing(0) + 6) * Math.Cos(18 * angle / 180 * dh)), CSng(sy + (myRing(0) + 6) * Math.Sin(18 * angle / 180 * dh)), CSng(sx + myRing(0) * Math.Cos(18 * angle / 180 * dh + 2)), CSng(sy + myRing(0) * Math.Sin(18 * angle / 180 * dh + 2)))
                Else
                    Pic_bm.DrawLine(Drawing.Pens.DarkGray, CSng(sx + (myRing(0) + 6) * Math.Cos(18 * angle / 180 * dh)), CSng(sy + (myRing(0) + 6) * Math.Sin(18 * angle / 180 * dh)), CSng(sx + myRing(0) * Math.Cos(18 * angle / 180 * dh - 2)), CSng(sy + myRing(0) * Math.Sin(18 * angle / 180 * dh - 2)))
                End If
            Next dh
        End If

        Pic_bm.DrawEllipse(Drawing.Pens.White, sx - kikaku, sy - kikaku, kikaku * 2, kikaku * 2)

        ' Filling each ring black before outlining it clears the shading inside radius 60 and then
        ' inside 48, leaving the wall as a black band between two white circles.
        For dr = 0 To 1
            Pic_bm.FillEllipse(Drawing.Brushes.Black, sx - myRing(dr), sy - myRing(dr), myRing(dr) * 2, myRing(dr) * 2)
            Pic_bm.DrawEllipse(Drawing.Pens.White, sx - myRing(dr), sy - myRing(dr), myRing(dr) * 2, myRing(dr) * 2)
        Next dr

        ' Two arrows point at radius 60 from inside and at kikaku from outside, marking the
        ' thickness between them on the right.
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + myRing(0), sy, sx + myRing(0) - 26, sy)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + myRing(0), sy, sx + myRing(0) - 7, sy + 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + myRing(0), sy, sx + myRing(0) - 7, sy - 4)

        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + kikaku, sy, sx + kikaku + 26, sy)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + kikaku, sy, sx + kikaku + 7, sy + 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + kikaku, sy, sx + kikaku + 7, sy - 4)
        If hsw = 0 Then

            Pic_bm.DrawString("コンクリート厚", Font11, Drawing.Brushes.Cyan, sx + myRing(0) - 108, sy - 18)

            '鉄筋
            rtk = 78
            ' Tkn bars are spaced evenly on radius 78, starting at the right; Tkn = 8 places one
            ' every 45 degrees, and Tkn = 0 draws none.
            For dh = 0 To Tkn - 1
                Pic_bm.FillEllipse(Drawing.Brushes.LightCyan, CSng(sx + rtk * Math.Cos(2 * angle / Tkn * dh)) - 6, CSng(sy + rtk * Math.Sin(2 * angle / Tkn * dh)) - 6, 12, 12)
            Next dh

            '有効かぶり
            Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + rtk, sy + 18, sx + rtk, sy + 126)
            ' Effective cover is measured on the right from the bar radius 78 to the outer edge,
            ' 18 px for the 96 px disc.
            Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + kikaku, sy + 18, sx + kikaku, sy + 126)
            Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + rtk, sy + 120, sx + kikaku, sy + 120)

            Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + rtk, sy + 120, sx + rtk + 6, sy + 120 + 4)
            Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + rtk, sy + 120, sx + rtk + 6, sy + 120 - 4)

            Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + kikaku, sy + 120, sx + kikaku - 6, sy + 120 + 4)
            Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + kikaku, sy + 120, sx + kikaku - 6, sy + 120 - 4)
            Pic_bm.DrawString("有効かぶり", Font11, Drawing.Brushes.Cyan, sx + (rtk + kikaku) / 2 - 36, sy + 120 + 6)

        Else
            Pic_bm.DrawString("鉄板厚", Font11, Drawing.Brushes.Cyan, sx + myRing(0) - 26 - 42, sy - 18)
            Pic_bm.DrawLine(Drawing.Pens.Cyan, sx - myRing(0) - 1, sy - 1, sx - myRing(0) - 49, sy - 49)
            Pic_bm.DrawLine(Drawing.Pens.Cyan, sx - myRing(0) - 50, sy - 50, sx - myRing(0) - 50, sy - 74)

            Pic_bm.DrawString("溶接のど厚", Font11, Drawing.Brushes.Cyan, sx - myRing(0) - 62, sy - 90)
            ' The weld and slit marks sit at 330 and 345 degrees; with y pointing down these
            ' angles lie above the right-hand side.
            Pic_bm.DrawLine(Drawing.Pens.Cyan, CSng(sx + (kikaku + 6) * Math.Cos(330 * angle / 180)), CSng(sy + (kikaku + 6) * Math.Sin(330 * angle / 180)), CSng(sx + (kikaku + 36) * Math.Cos(330 * angle / 180)), CSng(sy + (kikaku + 36) * Math.Sin(330 * angle / 180)))
            Pic_bm.DrawLine(Drawing.Pens.Cyan, CSng(sx + (kikaku + 6) * Math.Cos(345 * angle / 180)), CSng(sy + (kikaku + 6) * Math.Sin(345 * angle / 180)), CSng(sx + (kikaku + 36) * Math.Cos(345 * angle / 180)), CSng(sy + (kikaku + 36) * Math.Sin(345 * angle / 180)))
            Pic_bm.DrawArc(System.Drawing.Pens.Cyan, sx - (kikaku + 24), sy - (kikaku + 24), (kikaku + 24) * 2, (kikaku + 24) * 2, 330, 18)
            Pic_bm.DrawLine(Drawing.Pens.Cyan, CSng(sx + (kikaku + 24) * Math.Cos(330 * angle / 180)), CSng(sy + (kikaku + 24) * Math.Sin(330 * angle / 180)), CSng(sx + (kikaku + 24) * Math.Cos(330 * angle / 180)) + 0, CSng(sy + (kikaku + 24) * Math.Sin(330 * angle / 180)) + 7)
            Pic_bm.DrawLine(Drawing.Pens.Cyan, CSng(sx + (kikaku + 24) * Math.Cos(330 * angle / 180)), CSng(sy + (kikaku + 24) * Math.Sin(330 * angle / 180)), CSng(sx + (kikaku + 24) * Math.Cos(330 * angle / 180)) + 5, CSng(sy + (kikaku + 24) * Math.Sin(330 * angle / 180)) + 5)

            Pic_bm.DrawLine(Drawing.Pens.Cyan, CSng(sx + (kikaku + 24) * Math.Cos(345 * angle / 180)), CSng(sy + (kikaku + 24) * Math.Sin(345 * angle / 180)), CSng(sx + (kikaku + 24) * Math.Cos(345 * angle / 180)) + 1, CSng(sy + (kikaku + 24) * Math.Sin(345 * angle / 180)) - 8)
            Pic_bm.DrawLine(Drawing.Pens.Cyan, CSng(sx + (kikaku + 24) * Math.Cos(345 * angle / 180)), CSng(sy + (kikaku + 24) * Math.Sin(345 * angle / 180)), CSng(sx + (kikaku + 24) * Math.Cos(345 * angle / 180)) - 6, CSng(sy + (kikaku + 24) * Math.Sin(345 * angle / 180)) - 6)

            Pic_bm.DrawString("スリット幅", Font11, Drawing.Brushes.Cyan, 192, 34)
        End If
        ' Pipe diameter: extension lines at radius 60 on both sides and a dimension line at sy +
        ' 120 between them.
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx - myRing(0), sy + 18, sx - myRing(0), sy + 126)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + myRing(0), sy + 18, sx + myRing(0), sy + 126)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx - myRing(0), sy + 120, sx + myRing(0), sy + 120)


        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx - myRing(0), sy + 120, sx - myRing(0) + 6, sy + 120 + 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx - myRing(0), sy + 120, sx - myRing(0) + 6, sy + 120 - 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + myRing(0), sy + 120, sx + myRing(0) - 6, sy + 120 + 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx + myRing(0), sy + 120, sx + myRing(0) - 6, sy + 120 - 4)

        Pic_bm.DrawString("鋼管杭径", Font11, Drawing.Brushes.Cyan, sx - 30, sy + 120 + 6)

        Font11.Dispose()
        Pic_gm.Invalidate()
    End Sub
#End Region

#Region "鋼管杭　補強　スタッド"
    '---------------------------------------------------------------------------------------------
    '   機能        :鋼管杭基礎の杭部の設計　スタッド補強
    '
    '   返り値      :なし
    '   機能説明    :なし
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_Kui_Hokyo_Stad(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox)

        ' Same pile elevation as Draw_Kui_Hokyo, with stud rows instead of leaders: eight upper
        ' rows 7 px apart from Tall + 24 downward and seven lower rows 7 px apart from Tall + 205
        ' upward. Each row is a small rectangle outside both walls and eight dots across the pile.
        Dim i, j As Integer
        Dim sx1, sy1, sx2, sy2 As Integer
        Dim Font11 As New Font("ＭＳ Ｐゴシック", 11)
        Dim pen As New Pen(System.Drawing.Color.White)

        Dim yol As Integer = 43 : Dim tall As Integer = 22
        Pic_bm.Clear(System.Drawing.Color.Black)

        sx1 = 2 : sy1 = tall
        sx2 = 295 : sy2 = tall
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)

        sx1 = yol : sy1 = tall
        sx2 = yol + 64 : sy2 = tall + 313
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx1, sy2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx2, sy1, sx2, sy2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy1)

        sx1 = yol + 31
        pen.DashStyle = Drawing2D.DashStyle.Dash

        '補強範囲
        sx1 = yol - 22 : sy1 = tall + 12
        sx2 = 22 : sy2 = 205
        Pic_bm.FillRectangle(Drawing.Brushes.DarkGray, sx1, sy1, sx2, sy2)
        Pic_bm.DrawRectangle(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)

        sx1 = yol + 64 : sy1 = tall + 12
        Pic_bm.FillRectangle(Drawing.Brushes.DarkGray, sx1, sy1, sx2, sy2)
        Pic_bm.DrawRectangle(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)

        '上部スタッド
        For i = 0 To 7
            sx1 = yol - 7 : sy1 = tall + 24 + i * 7
            Pic_bm.DrawRectangle(Drawing.Pens.White, sx1, sy1, 7, 2)
            For j = 0 To 7
                sx1 = yol + 5 + j * 7
                Pic_bm.DrawEllipse(Drawing.Pens.White, sx1, sy1, 2, 2)
            Next j
            sx1 = yol + 64 : sy1 = tall + 24 + i * 7
            Pic_bm.DrawRectangle(Drawing.Pens.White, sx1, sy1, 7, 2)
        Next
        Pic_bm.DrawString("スタッド　上部", Font11, Drawing.Brushes.Cyan, yol + 125, tall + 42)

        ' sy1 still holds the y of the last upper row, Tall + 73, so the diameter arrows attach to
        ' that stud; they point at its top and bottom from outside.
        sx1 = yol + 74 : sy1 = sy1
        sx2 = yol + 74 : sy2 = sy1 + 2
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1, sy1, sx1 + 30, sy1)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2, sy2, sx2 + 30, sy2)

        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1 + 30, sy1, sx1 + 30, sy1 - 16)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1 + 30, sy1, sx1 + 30 + 4, sy1 - 7)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1 + 30, sy1, sx1 + 30 - 4, sy1 - 7)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2 + 30, sy2, sx2 + 30, sy2 + 16)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2 + 30, sy2, sx2 + 30 + 4, sy2 + 7)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2 + 30, sy2, sx2 + 30 - 4, sy2 + 7)
        Pic_bm.DrawString("スタッド軸径", Font11, Drawing.Brushes.Cyan, sx1 + 36, sy1 - 10)

        '下部スタッド
        For i = 0 To 6
            sx1 = yol - 7 : sy1 = tall + 205 - i * 7
            Pic_bm.DrawRectangle(Drawing.Pens.White, sx1, sy1, 7, 2)
            For j = 0 To 7
                sx1 = yol + 5 + j * 7
                Pic_bm.DrawEllipse(Drawing.Pens.White, sx1, sy1, 2, 2)
            Next j
            sx1 = yol + 64 : sy1 = tall + 205 - i * 7
            Pic_bm.DrawRectangle(Drawing.Pens.White, sx1, sy1, 7, 2)
        Next
        Pic_bm.DrawString("スタッド　下部", Font11, Drawing.Brushes.Cyan, yol + 125, tall + 180)

        ' Height arrows at the right wall: the left one points right onto x Yol + 64 and the right
        ' one points left onto Yol + 71, 7 px apart, the stud's height.
        sx1 = yol + 48 : sy1 = tall + 229 : sx2 = yol + 64 : sy2 = tall + 229
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2, sy1 - 18, sx2, sy2 + 6)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1, sy1, sx2, sy2)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2, sy2, sx2 - 7, sy2 + 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2, sy2, sx2 - 7, sy2 - 4)

        sx1 = yol + 86 : sy1 = tall + 229 : sx2 = yol + 71 : sy2 = tall + 229
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2, sy1 - 18, sx2, sy2 + 6)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx1, sy1, sx2, sy2)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2, sy2, sx2 + 7, sy2 + 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, sx2, sy2, sx2 + 7, sy2 - 4)
        Pic_bm.DrawString("スタッド高さ", Font11, Drawing.Brushes.Cyan, yol + 92, tall + 221)

        Font11.Dispose()
        pen.Dispose()
        Pic_gm.Invalidate()
    End Sub
#End Region

#Region "鋼管杭　補強　スリット"
    '---------------------------------------------------------------------------------------------
    '   機能        :鋼管杭基礎の杭部の設計　スリット補強
    '
    '   返り値      :なし
    '   機能説明    :なし
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_Kui_Hokyo_Slit(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox)

        ' Pile elevation with slit reinforcement: one shaded band 107 px wide covers the pile and
        ' both sides, and two groups of seven darker strips mark the upper and lower slits,
        ' narrowing from 12 px in the middle to 6 px at the edges.
        Dim sx1, sy1, sx2, sy2 As Integer
        Dim Font11 As New Font("ＭＳ Ｐゴシック", 11)
        Dim pen As New Pen(System.Drawing.Color.White)

        Dim yol As Integer = 43 : Dim tall As Integer = 22
        Pic_bm.Clear(System.Drawing.Color.Black)

        sx1 = 2 : sy1 = tall
        sx2 = 295 : sy2 = tall
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)

        sx1 = yol : sy1 = tall
        sx2 = yol + 64 : sy2 = tall + 313
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx1, sy2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx2, sy1, sx2, sy2)
        Pic_bm.DrawLine(System.Drawing.Pens.White, sx1, sy1, sx2, sy1)

        sx1 = yol + 31
        pen.DashStyle = Drawing2D.DashStyle.Dash

        '補強範囲
        sx1 = yol - 22 : sy1 = tall + 12
        ' sx2 and sy2 are width and height here; the band runs from Yol - 22 to Yol + 85.
        sx2 = 107 : sy2 = 205
        Pic_bm.FillRectangle(Drawing.Brushes.DarkGray, sx1, sy1, sx2, sy2)
        Pic_bm.DrawRectangle(System.Drawing.Pens.White, sx1, sy1, sx2, sy2)

        '上部スリット
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 6, tall + 13, 12, 54)
        ' Strips are placed around Yol + 34 at offsets of about ±18, ±34 and ±47 with widths 10, 8
        ' and 6, all 54 px tall from Tall + 13.
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 - 18, tall + 13, 10, 54)
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 + 18, tall + 13, 10, 54)
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 - 34, tall + 13, 8, 54)
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 + 34, tall + 13, 8, 54)
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 - 47, tall + 13, 6, 54)
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 + 47, tall + 13, 6, 54)

        ' Upper slit length: extension lines at Tall + 12 and Tall + 66 with a two-headed line
        ' between them, its heads drawn inline.
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 90, tall + 12, yol + 126, tall + 12)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 90, tall + 66, yol + 126, tall + 66)

        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 114, tall + 12, yol + 114, tall + 66)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 114, tall + 12, yol + 114 + 4, tall + 12 + 7)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 114, tall + 12, yol + 114 - 4, tall + 12 + 7)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 114, tall + 66, yol + 114 + 4, tall + 66 - 7)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 114, tall + 66, yol + 114 - 4, tall + 66 - 7)
        Pic_bm.DrawString("上部", Font11, Drawing.Brushes.Cyan, yol + 125, tall + 24)
        Pic_bm.DrawString("スリット長", Font11, Drawing.Brushes.Cyan, yol + 125, tall + 42)

        'スリット幅
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 28, tall + 72, yol + 28, tall + 108)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 40, tall + 72, yol + 40, tall + 108)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 28, tall + 96, yol + 12, tall + 96)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 28, tall + 96, yol + 28 - 7, tall + 96 + 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 28, tall + 96, yol + 28 - 7, tall + 96 - 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 40, tall + 96, yol + 55, tall + 96)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 40, tall + 96, yol + 40 + 7, tall + 96 + 4)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 40, tall + 96, yol + 40 + 7, tall + 96 - 4)
        Pic_bm.DrawString("スリット幅", Font11, Drawing.Brushes.Cyan, yol + 2, tall + 114)

        '下部スリット
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 7, tall + 157, 12, 60)
        ' The lower strips repeat the pattern, 60 px tall from Tall + 157.
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 - 18, tall + 157, 10, 60)
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 + 18, tall + 157, 10, 60)
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 - 34, tall + 157, 8, 60)
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 + 34, tall + 157, 8, 60)
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 - 47, tall + 157, 6, 60)
        Pic_bm.FillRectangle(Drawing.Brushes.DimGray, yol + 34 - 5 + 47, tall + 157, 6, 60)

        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 90, tall + 157, yol + 126, tall + 157)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 90, tall + 217, yol + 126, tall + 217)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 114, tall + 157, yol + 114, tall + 217)

        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 114, tall + 157, yol + 114 + 3, tall + 157 + 7)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 114, tall + 157, yol + 114 - 3, tall + 157 + 7)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 114, tall + 217, yol + 114 + 3, tall + 217 - 7)
        Pic_bm.DrawLine(Drawing.Pens.Cyan, yol + 114, tall + 217, yol + 114 - 3, tall + 217 - 7)

        Pic_bm.DrawString("下部", Font11, Drawing.Brushes.Cyan, yol + 125, tall + 174)
        Pic_bm.DrawString("スリット長", Font11, Drawing.Brushes.Cyan, yol + 125, tall + 192)

        Font11.Dispose()
        pen.Dispose()
        Pic_gm.Invalidate()

    End Sub
#End Region

#Region "作用力の向き"
    '---------------------------------------------------------------------------------------------
    '   機能        :作用力の符号の描画
    '
    '   返り値      :なし
    '   機能説明    :なし
    '   備考        :
    '---------------------------------------------------------------------------------------------
    Public Sub Draw_Gryk(ByVal Pic_bm As Drawing.Graphics, ByVal Pic_gm As PictureBox, ByVal sw As Integer, ByVal kn As Integer, ByVal cw As Integer)

        ' Draws the sign-convention figure: the wall outline near the box centre, arrows showing
        ' positive and negative vertical and horizontal force, and a boxed label at each top
        ' corner. kn and cw reshape the outline as in the wave figure.
        Dim i, n As Integer
        Dim dh As Single
        Dim gouNo(1) As String

        Dim x0, y0 As Single
        Dim x(9), y(9) As Single

        Dim senPen As New Pen(Color.White, 1)
        Dim senPenD As New Pen(Color.White, 1)
        senPen.DashStyle = Drawing2D.DashStyle.Dot
        senPenD.DashStyle = Drawing2D.DashStyle.DashDot
        Dim Font As New Font("ＭＳ ゴシック", 11.25)
        Dim Font4 As New Font("ＭＳ ゴシック", 13)
        Pic_bm.Clear(Color.Black)

        ' dh resizes the outline: kn = 1 narrows it 36 px and kn = 3 widens it 31 px.
        If kn = 1 Then
            dh = -36
        ElseIf kn = 3 Then
            dh = 31
        Else
            dh = 0
        End If

        ' x0 puts the outline 41 px left of the box centre; y0 is its top.
        x0 = (Pic_gm.ClientRectangle.Left + Pic_gm.ClientRectangle.Width) / 2 - 41
        y0 = 18

        ' Trace with dh = 0, relative to (x0, y0): (0,0), (0,59), (80,59), (80,11), (18,11),
        ' (13,0), back to (0,0).
        n = 0 : x(n) = x0 : y(n) = y0
        n = n + 1 : x(n) = x(n - 1) : y(n) = y(n - 1) + 59
        n = n + 1 : x(n) = x(n - 1) + 80 + dh : y(n) = y(n - 1)
        n = n + 1 : x(n) = x(n - 1) : y(n) = y(n - 1) - 48
        n = n + 1 : x(n) = x(n - 1) - 62 - dh : y(n) = y(n - 1)
        n = n + 1 : x(n) = x(n - 1) - 5 : y(n) = y(n - 1) - 11
        n = n + 1 : x(n) = x(0) : y(n) = y(0)

        For i = 0 To n - 1
            Pic_bm.DrawLine(Drawing.Pens.White, x(i), y(i), x(i + 1), y(i + 1))
        Next i

        ' cw = 0 draws the member cap down to y0 + 124 with solid sides below it and the partition
        ' box; otherwise the cap ends at y0 + 63 and the sides start at y0 + 49.
        If cw = 0 Then
            '隔壁　あり
            Pic_bm.DrawRectangle(senPen, x0 + 13, y0 + 40, 16, 84)
            Pic_bm.DrawLine(Drawing.Pens.White, x0 + 13, y0 + 125, x0 + 13, y0 + 204)
            Pic_bm.DrawLine(Drawing.Pens.White, x0 + 29, y0 + 125, x0 + 29, y0 + 204)
            Pic_bm.DrawLine(senPenD, x0 + 22, y0 + 40, x0 + 22, y0 + 204)

            Pic_bm.DrawRectangle(Drawing.Pens.White, x0 + 4, y0 + 59, 35, 65)
        Else
            '隔壁　なし
            Pic_bm.DrawRectangle(senPen, x0 + 13, y0 + 40, 19, 23)
            Pic_bm.DrawLine(Drawing.Pens.White, x0 + 13, y0 + 49, x0 + 13, y0 + 204)
            Pic_bm.DrawLine(Drawing.Pens.White, x0 + 29, y0 + 49, x0 + 29, y0 + 204)
            Pic_bm.DrawLine(senPenD, x0 + 18, y0 + 40, x0 + 22, y0 + 204)

        End If

        ' Slanted members are stepped 24 px for each n from 2 to kn; kn below 2 draws none.
        dh = 24
        For n = 2 To kn
            Pic_bm.DrawLine(senPen, x0 + 42 + dh * (n - 2), y0 + 43, x0 + 59 + dh * (n - 2), y0 + 37)
            Pic_bm.DrawLine(senPen, x0 + 42 + dh * (n - 2), y0 + 43, x0 + 47 + dh * (n - 2), y0 + 59)
            Pic_bm.DrawLine(senPen, x0 + 59 + dh * (n - 2), y0 + 37, x0 + 66 + dh * (n - 2), y0 + 59)
            Pic_bm.DrawLine(Drawing.Pens.White, x0 + 47 + dh * (n - 2), y0 + 59, x0 + 102 + dh * (n - 2), y0 + 204)
            Pic_bm.DrawLine(Drawing.Pens.White, x0 + 66 + dh * (n - 2), y0 + 59, x0 + 119 + dh * (n - 2), y0 + 204)
            Pic_bm.DrawLine(senPenD, x0 + 50 + dh * (n - 2), y0 + 41, x0 + 110 + dh * (n - 2), y0 + 204)
        Next n

        ' Ground line at y0 + 182 across the box.
        Pic_bm.DrawLine(Drawing.Pens.White, 4, y0 + 182, (Pic_gm.ClientRectangle.Width - 4), y0 + 182)

        ' Vertical force: on the left a downward arrow labelled +, on the right an upward arrow
        ' labelled −.
        Pic_bm.DrawLine(Drawing.Pens.Yellow, x(0) - 24, y0 + 12, x(0) - 24, y0 + 36)
        Draw_Yajirushi(Pic_bm, x(0) - 24, y0 + 36, 0, 1, Pen:=Drawing.Pens.Yellow)
        ' The label is right-aligned 36 px left of the outline, taking four times Char_Length as
        ' its width. Example at 96 dpi: size 11.25 arrives as 11, giving 8.25 per character, so
        ' five characters give 20.625 and the text starts 82.5 px further left.
        Pic_bm.DrawString("鉛直力：＋", Font, Drawing.Brushes.Yellow, x(0) - 36 - Char_Length("鉛直力：＋", Font.Size) * 4, y0 + 18)
        Pic_bm.DrawLine(Drawing.Pens.Yellow, x(2) + 24, y0 + 12, x(2) + 24, y0 + 36)
        Draw_Yajirushi(Pic_bm, x(2) + 24, y0 + 12, 0, 0, Pen:=Drawing.Pens.Yellow)
        Pic_bm.DrawString("鉛直力：－", Font, Drawing.Brushes.Yellow, x(2) + 36, y0 + 18)

        ' Horizontal force: a rightward arrow on the left labelled + and a leftward one on the
        ' right labelled −, both pointing at the outline.
        Pic_bm.DrawLine(Drawing.Pens.Yellow, x(0) - 20, y(1), x(0) - 48, y(1))
        Draw_Yajirushi(Pic_bm, x(0) - 24, y(1), 1, 1, Pen:=Drawing.Pens.Yellow)
        Pic_bm.DrawString("水平力：＋", Font, Drawing.Brushes.Yellow, x(0) - 36 - Char_Length("水平力：＋", Font.Size) * 4, y(1) + 12)
        Pic_bm.DrawLine(Drawing.Pens.Yellow, x(2) + 24, y(2), x(2) + 48, y(1))
        Draw_Yajirushi(Pic_bm, x(2) + 20, y(1), 1, 0, Pen:=Drawing.Pens.Yellow)
        Pic_bm.DrawString("水平力：－", Font, Drawing.Brushes.Yellow, x(2) + 36, y(1) + 12)

        If sw = 0 Then
            gouNo(0) = "港　外" : gouNo(1) = "港　内"
        Else
            gouNo(0) = "港　外" : gouNo(1) = "港　内"
        End If
        ' Each corner label gets a box four times Char_Length wide and that width divided by the
        ' character count tall, about one character. Example at 96 dpi: three characters at size
        ' 13 give 14.625, so the box is 58.5 by 19.5 px.
        Pic_bm.DrawString(gouNo(0), Font4, Drawing.Brushes.Cyan, 19, 12)
        Pic_bm.DrawRectangle(Drawing.Pens.Cyan, 17, 10, Char_Length(gouNo(0), Font4.Size) * 4, Char_Length(gouNo(0), Font4.Size) * 4 / Len(gouNo(0)))

        ' The right label is placed so its box ends about 18 px from the right edge, mirroring the
        ' left one.
        Pic_bm.DrawString(gouNo(1), Font4, Drawing.Brushes.Cyan, Pic_gm.ClientRectangle.Width - 18 - Char_Length(gouNo(1), Font4.Size) * 4, 12)
        Pic_bm.DrawRectangle(Drawing.Pens.Cyan, Pic_gm.ClientRectangle.Width - 18 - Char_Length(gouNo(1), Font4.Size) * 4 - 1, 10, Char_Length(gouNo(1), Font4.Size) * 4, Char_Length(gouNo(1), Font4.Size) * 4 / Len(gouNo(1)))

        senPen.Dispose()
        senPenD.Dispose()
        Font.Dispose()
        Font4.Dispose()

    End Sub
#End Region

End Module
