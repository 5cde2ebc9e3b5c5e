' Draws and navigates a chart in a PictureBox: red line segments, whose endpoints sit in the
' shared gzh point arrays and are indexed by gln, over a grid whose axis values are powers-of-ten
' exponents. Draw_Graph must run first, because it records the pixel extents, fixes the graph
' range and derives the pixel-per-unit scales that every drawing and conversion routine reads.
' Draw_Graph_Line clears the surface, draws the grid through Draw_Graph_Sunpo and then the
' segments. Draw_Graph_Point reads a value off the curve at a given Ts and stores it in cBlg. The
' zoom and pan routines rewrite gx_min..gy_max from mouse pixels, recompute scales where needed,
' redraw, then call frmShindo.Draw_Cmb_Point_Data.
Option Strict Off
Option Explicit On
Module Dsp_SGraph
    ''' <summary>
    ''' Point table: x and y are the graph coordinates that segment endpoints index. Init gives each
    ''' array indices 0 to PLMAX2 (1025 slots) and must run before any element is touched.
    ''' </summary>
    Public Structure Pir_Graph_Zahyo
        Public np As Integer
        Public x() As Double
        Public y() As Double
        Public Tim() As Double
        Public Gal() As Double
        Public Sub Init()
            ReDim x(Dsp_SGraph.PLMAX2)
            ReDim y(Dsp_SGraph.PLMAX2)
            ReDim Tim(Dsp_SGraph.PLMAX2)
            ReDim Gal(Dsp_SGraph.PLMAX2)
        End Sub
    End Structure
    ''' <summary>
    ''' Segment table: entry i, for i below nl, joins point ps(i) to point pe(i) of gzh. sw(i)
    ''' drives filtering: 3 is left out of the bounds scan, and Draw_Graph_Line skips 2 when its SW
    ''' is 0 and 1 when its SW is 1.
    ''' </summary>
    Public Structure Pir_Graph_Line
        Public nl As Integer
        Public tp() As Integer
        Public sw() As Integer
        Public ps() As Integer
        Public pe() As Integer
        Public Sub Init()
            ReDim tp(Dsp_SGraph.PLMAX2)
            ReDim sw(Dsp_SGraph.PLMAX2)
            ReDim ps(Dsp_SGraph.PLMAX2)
            ReDim pe(Dsp_SGraph.PLMAX2)
        End Sub
    End Structure
    Public Const PLMAX2 As Integer = 1024
    Public gzh As Pir_Graph_Zahyo
    Public gln As Pir_Graph_Line
    Public o_gzh As Pir_Graph_Zahyo
    Public o_gln As Pir_Graph_Line

    Public gzh_np As Integer
    ''' <summary>
    ''' Pixel extents set by Draw_Graph from the client rectangle; zx_max and zy_max hold Width and
    ''' Height.
    ''' </summary>
    Private zx_min As Integer
    Private zx_max As Integer
    Private zy_min As Integer
    Private zy_max As Integer
    ''' <summary>
    ''' Pixels per graph unit on each axis, set by Mk_Graph_Scl; drawing multiplies by these and
    ''' pixel-to-graph conversion divides by them.
    ''' </summary>
    Public zx_scl As Double
    Public zy_scl As Double
    ''' <summary>
    ''' Visible graph range; y grows upward, so gy_max maps to pixel row 0 and gx_min to pixel
    ''' column 0.
    ''' </summary>
    Public gx_min As Double
    Public gx_max As Double
    Public gy_min As Double
    Public gy_max As Double
#Region "初期状態のグラフ表示"
    ''' <summary>
    ''' Order matters: extents first, then the range, then Mk_Graph_Scl, which divides the extents
    ''' by the range.
    ''' </summary>
    Sub Draw_Graph(ByVal Pic_gm As System.Windows.Forms.PictureBox)
        zx_min = Pic_gm.ClientRectangle.Left
        zx_max = Pic_gm.ClientRectangle.Width
        zy_min = Pic_gm.ClientRectangle.Top
        zy_max = Pic_gm.ClientRectangle.Height
        Mk_Graph_Min_Max(0)
        Mk_Graph_Scl()
    End Sub
    ''' <summary>
    ''' Scans both endpoints of every segment whose sw is not 3 for the data bounds, starting from
    ''' sentinels of plus and minus 9999.9. A sentinel left untouched because no segment qualified
    ''' falls back to 0 or 10.
    ''' </summary>
    Sub Mk_Graph_Min_Max(ByVal SW As Integer)
        Dim i As Integer
        Dim sl As Double
        Dim x1, y1, x2, y2, Xs, Ys As Double
        Dim gx11 As Double = 9999.9
        Dim gx12 As Double
        Dim gx21 As Double = -9999.9
        Dim gx22 As Double
        gx12 = 9999.9
        gx22 = -9999.9

        For i = 0 To gln.nl - 1
            If gln.sw(i) <> 3 Then
                If gzh.x(gln.ps(i)) < gx11 Then gx11 = gzh.x(gln.ps(i))
                If gzh.x(gln.ps(i)) > gx21 Then gx21 = gzh.x(gln.ps(i))
                If gzh.y(gln.ps(i)) < gx12 Then gx12 = gzh.y(gln.ps(i))
                If gzh.y(gln.ps(i)) > gx22 Then gx22 = gzh.y(gln.ps(i))
                If gzh.x(gln.pe(i)) < gx11 Then gx11 = gzh.x(gln.pe(i))
                If gzh.x(gln.pe(i)) > gx21 Then gx21 = gzh.x(gln.pe(i))
                If gzh.y(gln.pe(i)) < gx12 Then gx12 = gzh.y(gln.pe(i))
                If gzh.y(gln.pe(i)) > gx22 Then gx22 = gzh.y(gln.pe(i))
            End If
        Next i


        If gx11 = 9999.9 Then gx11 = 0
        If gx21 = -9999.9 Then gx21 = 10
        If gx12 = 9999.9 Then gx12 = 0
        If gx22 = -9999.9 Then gx22 = 10
        ' An x span under 10 is padded by 10% on the right only, e.g. 0..5 becomes 0..5.5; a y
        ' span under 10 instead gets a fixed +1 on top.
        If (gx21 - gx11) < 10 Then
            sl = (gx21 - gx11) * 0.1
            x2 = gx21 + sl
            x1 = gx11
        Else
            x2 = gx21 + (gx21 - gx11) * 0.1
            x1 = gx11
        End If
        If (gx22 - gx12) < 10 Then
            y2 = gx22 + 1
            y1 = gx12
        Else
            y2 = gx22 + (gx22 - gx12) * 0.1
            y1 = gx12
        End If

        gx_min = x1
        gy_min = y1
        gx_max = x2
        gy_max = y2

        ' Whatever the data gave, the final view is fixed to x -1..1 and y 0..3, which the grid
        ' labels as 0.1..10 and 1..1000.
        If gx_max > 1 Then gx_max = 1
        gx_min = -1
        gx_max = 1
        gy_min = 0
        gy_max = 3
    End Sub
    ''' <summary>
    ''' Scales each axis independently, so the aspect follows the picture box shape. The range is
    ''' then rebuilt from its centre and the visible span, giving the same values: width 400 and x
    ''' -1..1 give zx_scl 200, centre 0 and gx_min 0-(400/200)/2 = -1. The visible effect is
    ''' snapping a min within 0.0001 of zero to exactly 0.
    ''' </summary>
    Sub Mk_Graph_Scl()
        Dim xi As Integer
        Dim yi As Integer
        Dim ddx As Double
        Dim ddy As Double
        Dim cx As Double
        Dim cy As Double

        xi = zx_max - zx_min
        yi = zy_max - zy_min
        ddx = gx_max - gx_min
        ddy = gy_max - gy_min
        zx_scl = xi / ddx
        zy_scl = yi / ddy
        cx = (gx_min + gx_max) / 2
        cy = (gy_min + gy_max) / 2
        gx_min = cx - (xi / zx_scl) / 2
        If System.Math.Abs(gx_min) < 0.0001 Then gx_min = 0
        gy_min = cy - (yi / zy_scl) / 2
        If System.Math.Abs(gy_min) < 0.0001 Then gy_min = 0
        gx_max = cx + (xi / zx_scl) / 2
        gy_max = cy + (yi / zy_scl) / 2

    End Sub
    Sub Draw_Graph_Line(ByVal SW As Integer, _
                        ByRef Pic_gm As System.Windows.Forms.PictureBox, ByRef Pic_bm As System.Drawing.Graphics)
        Dim i As Integer
        Dim x1s, y1s, x2s, y2s As Single
        Dim x1, y1, x2, y2, rk1, rk2, rk3, rk4 As Double
        ' Clears to black and redraws the grid on every call, so callers only change the range and
        ' call this.
        Pic_bm.Clear(System.Drawing.Color.Black)
        Call Draw_Graph_Sunpo(Pic_gm, Pic_bm)
        For i = 0 To gln.nl - 1
            ' SW 0 hides segments flagged 2 and SW 1 hides those flagged 1; every other
            ' combination is drawn.
            If SW = 0 And gln.sw(i) = 2 Then
            ElseIf SW = 1 And gln.sw(i) = 1 Then
            Else
                x1 = gzh.x(gln.ps(i))
                y1 = gzh.y(gln.ps(i))
                x2 = gzh.x(gln.pe(i))
                y2 = gzh.y(gln.pe(i))
                ' Only segments for which funCal_lsoto returns 0 are drawn.
                If funCal_lsoto(x1, y1, x2, y2, gx_min, gy_min, gx_max, gy_max) = 0 Then


                    ' Graph to pixel: x is the offset from gx_min, y is measured down from gy_max,
                    ' both truncated by Int. With zy_scl 100 and gy_max 3, y = 2 lands on row 100.
                    x1s = Int((x1 - gx_min) * zx_scl)
                    y1s = Int((gy_max - y1) * zy_scl)
                    x2s = Int((x2 - gx_min) * zx_scl)
                    y2s = Int((gy_max - y2) * zy_scl)
                    Pic_bm.DrawLine(Pens.Red, x1s, y1s, x2s, y2s)
                End If
            End If
        Next i

    End Sub
    ''' <summary>
    ''' Draws the background grid in graph coordinates through the same mapping the segments use.
    ''' </summary>
    Sub Draw_Graph_Sunpo(ByRef Pic_gm As System.Windows.Forms.PictureBox, _
                         ByRef Pic_bm As System.Drawing.Graphics)
        Dim di As Double
        Dim j As Integer
        Dim x1s, y1s, x2s, y2s As Single
        Dim x1, y1, x2, y2 As Double
        Dim myFont As New System.Drawing.Font("ＭＳ ゴシック", 10)

        ' Dark gray horizontal rules at Marume.Log10 of 1..10, 10..100 and 100..1000, the minor
        ' rules inside each of the three y decades.
        For di = 1 To 10
            x1 = gx_min
            x2 = gx_max
            y1 = Marume.Log10(di)
            y2 = y1
            x1s = Int((x1 - gx_min) * zx_scl)
            y1s = Int((gy_max - y1) * zy_scl)
            x2s = Int((x2 - gx_min) * zx_scl)
            y2s = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.DarkGray, x1s, y1s, x2s, y2s)
        Next di

        For di = 10 To 100 Step 10
            x1 = gx_min
            x2 = gx_max
            y1 = Marume.Log10(di)
            y2 = y1
            x1s = Int((x1 - gx_min) * zx_scl)
            y1s = Int((gy_max - y1) * zy_scl)
            x2s = Int((x2 - gx_min) * zx_scl)
            y2s = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.DarkGray, x1s, y1s, x2s, y2s)
        Next di


        For di = 100 To 1000 Step 100
            x1 = gx_min
            x2 = gx_max
            y1 = Marume.Log10(di)
            y2 = y1
            x1s = Int((x1 - gx_min) * zx_scl)
            y1s = Int((gy_max - y1) * zy_scl)
            x2s = Int((x2 - gx_min) * zx_scl)
            y2s = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.DarkGray, x1s, y1s, x2s, y2s)
        Next di


        ' White horizontal rules at y 0, 1, 2 and 3, each labelled with 10^di (1, 10, 100, 1000)
        ' just right of and below the line start.
        For di = 0 To 3 Step 1.0
            x1 = gx_min
            x2 = gx_max
            y1 = di
            y2 = y1
            x1s = Int((x1 - gx_min) * zx_scl)
            y1s = Int((gy_max - y1) * zy_scl)
            x2s = Int((x2 - gx_min) * zx_scl)
            y2s = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.White, x1s, y1s, x2s, y2s)
            j = Len(CStr(10 ^ di))
            Pic_bm.DrawString(10 ^ di, myFont, Brushes.White, x1s + 1, y1s + 1)
        Next di

        ' Slate blue vertical rules at Marume.Log10 of 0.2..1 and then of 1..10, the minor rules
        ' of the two x decades.
        For di = 0.2 To 1 Step 0.1
            x1 = Marume.Log10(di)
            x2 = x1
            y1 = gy_min
            y2 = gy_max
            x1s = Int((x1 - gx_min) * zx_scl)
            y1s = Int((gy_max - y1) * zy_scl)
            x2s = Int((x2 - gx_min) * zx_scl)
            y2s = Int((gy_max - y2) * zy_scl)
            Call Pic_bm.DrawLine(Pens.SlateBlue, x1s, y1s, x2s, y2s)
        Next di


        For di = 1 To 10
            x1 = Marume.Log10(di)
            x2 = x1
            y1 = gy_min
            y2 = gy_max
            x1s = Int((x1 - gx_min) * zx_scl)
            y1s = Int((gy_max - y1) * zy_scl)
            x2s = Int((x2 - gx_min) * zx_scl)
            y2s = Int((gy_max - y2) * zy_scl)
            Call Pic_bm.DrawLine(Pens.SlateBlue, x1s, y1s, x2s, y2s)
        Next di


        ' White verticals at x -1, 0 and 1, labelled 0.1, 1 and 10, placed left of and above the
        ' line foot. The shift grows with the label length j: "0.1" has j 3, so at size 10 it
        ' starts 3*10*10/15+1 = 21 px left.
        For di = -1 To 1 Step 1
            x1 = di
            x2 = x1
            y1 = gy_min
            y2 = gy_max
            x1s = Int((x1 - gx_min) * zx_scl)
            y1s = Int((gy_max - y1) * zy_scl)
            x2s = Int((x2 - gx_min) * zx_scl)
            y2s = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.White, x1s, y1s, x2s, y2s)
            j = Len(CStr(10 ^ di))
            Pic_bm.DrawString(10 ^ di, myFont, Brushes.White, _
                              x1s - (j * 10) * myFont.Size / 15 - 1, y1s - 20 * myFont.Size / 15 - 2)
        Next di
        ' The font is created on each call and disposed here.
        myFont.Dispose()

    End Sub
    ''' <summary>
    ''' Reads the curve at Ts: x1 is Marume.Log10(Ts), and the first segment spanning x1 is passed
    ''' to funCal_ktn together with a vertical line from y 0 to 10, which yields yd.
    ''' </summary>
    Sub Draw_Graph_Point(ByVal Ts As Double, ByVal sw As Integer, _
                         ByRef Pic_gm As System.Windows.Forms.PictureBox, ByRef Pic_bm As System.Drawing.Graphics)
        Dim x1, y1, x2, y2 As Double
        Dim i As Integer
        Dim x1s, x2s, y1s, y2s As Single
        Dim tp As Double
        Dim yd As Double
        x1 = Marume.Log10(Ts)
        ' A segment matches only when its start x is not greater than x1 and its end x not
        ' smaller. If none matches, yd keeps its initial 0.
        For i = 0 To gln.nl - 1
            If gzh.x(gln.ps(i)) <= x1 And x1 <= gzh.x(gln.pe(i)) Then
                Call funCal_ktn(gzh.x(gln.ps(i)), gzh.y(gln.ps(i)), _
                                gzh.x(gln.pe(i)), gzh.y(gln.pe(i)), _
                                x1, 0, x1, 10, tp, yd)
                Exit For
            End If
        Next i

        ' Vertical marker from y 0 up to yd, silver when sw is 0 and cyan otherwise.
        x1s = Int((x1 - gx_min) * zx_scl)
        y1s = Int((gy_max - 0) * zy_scl)
        x2s = Int((x1 - gx_min) * zx_scl)
        y2s = Int((gy_max - yd) * zy_scl)
        If sw = 0 Then
            Call Pic_bm.DrawLine(Pens.Silver, x1s, y1s, x2s, y2s)
        Else
            Call Pic_bm.DrawLine(Pens.Cyan, x1s, y1s, x2s, y2s)
        End If
        ' For sw not 0 it also draws a cyan horizontal from x -1 to the point and stores GalData =
        ' 10^yd and SndData = GalData/980, each rounded to 3 places; yd 2 gives 100 and 0.102.
        If sw <> 0 Then
            x1s = Int((-1 - gx_min) * zx_scl)
            y1s = Int((gy_max - yd) * zy_scl)
            x2s = Int((x1 - gx_min) * zx_scl)
            y2s = Int((gy_max - yd) * zy_scl)
            Call Pic_bm.DrawLine(Pens.Cyan, x1s, y1s, x2s, y2s)
            cBlg.GalData = Math.Round(10 ^ yd, 3)
            cBlg.SndData = Math.Round(cBlg.GalData / 980, 3)
        End If
    End Sub

#End Region
#Region "グラフの拡大"
    ''' <summary>
    ''' Zooms in to a dragged rectangle given by two pixel corners in any order.
    ''' </summary>
    Sub Graph_Big_Disp(ByVal gxa As Integer, ByVal gya As Integer, _
                       ByVal gxb As Integer, ByVal gyb As Integer, _
                       ByVal Pic_gm As System.Windows.Forms.PictureBox, _
                       ByVal Pic_bm As System.Drawing.Graphics)

        Dim kxa, kya, kxb, kyb As Double
        Dim kx1, ky1, kx2, ky2 As Double
        ' Returns until scales exist, because the conversion below divides by them.
        If zx_scl <= 0 Or zy_scl <= 0 Then Exit Sub
        kxa = (gxa - zx_min) / zx_scl + gx_min
        kya = -(gya - zy_min) / zy_scl + gy_max
        kxb = (gxb - zx_min) / zx_scl + gx_min
        kyb = -(gyb - zy_min) / zy_scl + gy_max
        ' A rectangle thinner than 0.0001 graph units on either axis counts as a click and only
        ' redraws.
        If System.Math.Abs(kxa - kxb) < 0.0001 Or System.Math.Abs(kya - kyb) < 0.0001 Then
            Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
            frmShindo.Draw_Cmb_Point_Data()
            Exit Sub
        End If

        If kxa < kxb Then
            gx_max = kxb
            gx_min = kxa
        Else
            gx_max = kxa
            gx_min = kxb
        End If
        If kya < kyb Then
            gy_max = kyb
            gy_min = kya
        Else
            gy_max = kya
            gy_min = kyb
        End If
        ' The sorted range is padded by 0.1 per side when its span is under 10, else by 1% per
        ' side. With both scales 100 on a -1..1, 0..3 view, dragging from pixel (100,50) to
        ' (200,150) gives x 0..1 padded to -0.1..1.1 and y 1.5..2.5 padded to 1.4..2.6.
        If (gx_max - gx_min) < 10 Then
            kx2 = gx_max + 0.1
            kx1 = gx_min - 0.1
        Else
            kx2 = gx_max + (gx_max - gx_min) * 0.01
            kx1 = gx_min - (gx_max - gx_min) * 0.01
        End If
        If (gy_max - gy_min) < 10 Then
            ky2 = gy_max + 0.1
            ky1 = gy_min - 0.1
        Else
            ky2 = gy_max + (gy_max - gy_min) * 0.01
            ky1 = gy_min - (gy_max - gy_min) * 0.01
        End If

        gx_min = kx1
        gy_min = ky1
        gx_max = kx2
        gy_max = ky2
        ' The new range needs new scales before the redraw.
        Call Mk_Graph_Scl()
        Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()

    End Sub
    ''' <summary>
    ''' Zooms out so the current view shrinks into the dragged rectangle: mm_x and mm_y are the
    ''' rectangle's share of the view span. The distances from the rectangle centre to each view
    ''' edge are divided by that share and laid off from the old view centre. View -1..1 and
    ''' rectangle 0..1 give centre 0.5 and mm_x 0.5, so gx_max = 0+0.5/0.5 = 1 and gx_min =
    ''' 0-1.5/0.5 = -3.
    ''' </summary>
    Sub Graph_Small_Disp(ByVal gxa As Integer, ByVal gya As Integer, _
                         ByVal gxb As Integer, ByVal gyb As Integer, _
                         ByVal Pic_gm As System.Windows.Forms.PictureBox, _
                         ByVal Pic_bm As System.Drawing.Graphics)

        Dim kxa, kya, kxb, kyb As Double
        Dim kxc, kyc As Double
        Dim t1, t2 As Double
        kxa = (gxa - zx_min) / zx_scl + gx_min
        kya = -(gya - zy_min) / zy_scl + gy_max
        kxb = (gxb - zx_min) / zx_scl + gx_min
        kyb = -(gyb - zy_min) / zy_scl + gy_max
        ' A rectangle under 0.01 graph units on either axis is ignored with no redraw.
        If System.Math.Abs(kxa - kxb) < 0.01 Or System.Math.Abs(kya - kyb) < 0.01 Then
            Exit Sub
        End If
        kxc = (kxa + kxb) / 2
        kyc = (kya + kyb) / 2
        t1 = (gx_min + gx_max) / 2
        t2 = (gy_min + gy_max) / 2
        Dim m_x1, m_x2, m_y1, m_y2 As Double

        m_x2 = gx_max - kxc
        m_y2 = gy_max - kyc
        m_x1 = kxc - gx_min
        m_y1 = kyc - gy_min
        Dim mm_x, mm_y As Double

        mm_x = Math.Abs(kxa - kxb) / (gx_max - gx_min)
        mm_y = Math.Abs(kya - kyb) / (gy_max - gy_min)
        If kxa < kxb Then
            gx_max = t1 + m_x2 / mm_x
            gx_min = t1 - m_x1 / mm_x
        Else
            gx_max = t1 + m_x2 / mm_x
            gx_min = t1 - m_x1 / mm_x
        End If
        If kya < kyb Then
            gy_max = t2 + m_y2 / mm_y
            gy_min = t2 - m_y1 / mm_y
        Else
            gy_max = t2 + m_y2 / mm_y
            gy_min = t2 - m_y1 / mm_y
        End If
        Call Mk_Graph_Scl()
        Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()

    End Sub
    ''' <summary>
    ''' Pans by 10 pixels' worth of graph units at unchanged scale, so Mk_Graph_Scl is not needed.
    ''' dsw 0 lowers the y range and the content moves up, 1 raises it, 2 shifts x right and the
    ''' content moves left, and any other value shifts x left.
    ''' </summary>
    Sub Graph_Move_Disp(ByVal dsw As Integer, ByVal Pic_gm As System.Windows.Forms.PictureBox, _
                         ByVal Pic_bm As System.Drawing.Graphics)
        If dsw = 0 Then
            gy_min = gy_min - 10 / zy_scl
            gy_max = gy_max - 10 / zy_scl
        ElseIf dsw = 1 Then
            gy_min = gy_min + 10 / zy_scl
            gy_max = gy_max + 10 / zy_scl

        ElseIf dsw = 2 Then
            gx_min = gx_min + 10 / zx_scl
            gx_max = gx_max + 10 / zx_scl
        Else
            gx_min = gx_min - 10 / zx_scl
            gx_max = gx_max - 10 / zx_scl
        End If
        Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()

    End Sub
#End Region
#Region "座標変換"
    ''' <summary>
    ''' Pixel to graph, the inverse of the drawing map, with y flipped so row zy_min becomes gy_max.
    ''' </summary>
    Sub Graph_GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, _
                     ByRef kx As Double, ByRef ky As Double)
        kx = (Gx - zx_min) / zx_scl + gx_min
        ky = -(Gy - zy_min) / zy_scl + gy_max

    End Sub
    ''' <summary>
    ''' Graph to pixel, truncated by Int; it leaves out zx_min and zy_min, so the two conversions
    ''' invert each other, apart from truncation, only when those are 0.
    ''' </summary>
    Sub Graph_KzToGz(ByVal kx As Double, ByVal ky As Double, _
                     ByRef Gx As Integer, ByRef Gy As Integer)
        Gx = Int((kx - gx_min) * zx_scl)
        Gy = Int((gy_max - ky) * zy_scl)
    End Sub
#End Region
End Module
