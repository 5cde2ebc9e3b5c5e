' Builds and paints a side-view drawing into a Graphics surface that belongs to a PictureBox.
' Mk_CWall_xy turns the values held in Eltenia (jbk, kjk, kus, cwl, Hky) into two tables. Kzh is a
' point table. Kln is a line table that refers to points by their index in Kzh. Kzh.SW and Pcw
' also mark polygon groups and their fill styles. Mk_CWall_Min_Max and Mk_CWall_Scl then fit a
' model-coordinate window (x_min..y_max) around the lines and store the scale and centre in pd,
' and Mk_CWall_Disp paints the jib bands, the group polygons, the lines and the level texts.
' Draw_MSK checks the inputs and then runs that chain in order; Big_Disp and Small_Disp only move
' the window, and Mk_CWall_Disp rebuilds the window from pd, so Mk_CWall_Scl has to run between
' them and the next paint. Set_Color must have filled Ds_Color before any paint, because the band
' fills index it.
Imports System.Drawing.Drawing2D
Module Dsp_Msk

    ''' <summary>
    ''' Visible window in model units, shared by every routine here. Mk_CWall_Disp and KzToGz map a
    ''' point to pixels as ((x - x_min) * scl, (y_max - y) * scl), so model y grows upward while
    ''' pixel y grows downward.
    ''' </summary>
    Private x_min, x_max As Double
    Private y_min, y_max As Double
    ''' <summary>
    ''' Pixel extents, set by Draw_MSK from the PictureBox client rectangle. zx_max and zy_max hold
    ''' Width and Height rather than Right and Bottom, so the differences used by Mk_CWall_Scl are
    ''' the picture size in pixels.
    ''' </summary>
    Private zx_min, zx_max As Integer
    Private zy_min, zy_max As Integer
    ''' <summary>
    ''' Used by Mk_CWall_xy to turn degrees into radians; Mk_CWall_Disp uses Math.PI for the same
    ''' job.
    ''' </summary>
    Public Const PAI As Double = 3.14159265358979

    ''' <summary>
    ''' Upper bound passed to ReDim, so each point and line array has 1025 slots (indices 0 to
    ''' 1024).
    ''' </summary>
    Private Const PLMAX As Integer = 1024

    ''' <summary>
    ''' Point table: np counts the slots in use and x/y hold model coordinates. SW(i, g) = g marks
    ''' point i as a vertex of polygon group g. The second dimension runs 0 to 20, so group numbers
    ''' above 20 cannot be stored.
    ''' </summary>
    Public Structure cwall_zahyo
        Public np As Integer
        Public x() As Double
        Public y() As Double
        Public SW(,) As Integer
        ''' <summary>
        ''' ReDim without Preserve gives zeroed arrays, so a new build starts with no group marks.
        ''' np is not touched here; Mk_CWall_xy resets it.
        ''' </summary>
        Public Sub Init()
            ReDim x(PLMAX), y(PLMAX), SW(PLMAX, 20)
        End Sub
    End Structure
    ''' <summary>
    ''' Line table: entry m joins points Kzh(ps(m)) and Kzh(pe(m)). tp picks the pen in
    ''' Mk_CWall_Disp: 0 solid white, 2 dotted, 3 dash-dot, and any other value is not drawn. SW is
    ''' a category: 1 is hidden when Disp gets sw=1, 2 is hidden when sw=0, and 3 is left out of the
    ''' extent fit and labelled with an elevation.
    ''' </summary>
    Public Structure cwall_line
        Public nl As Integer
        Public tp() As Integer
        Public SW() As Integer
        Public ps() As Integer
        Public pe() As Integer
        Public Sub Init()
            ReDim tp(PLMAX), SW(PLMAX), ps(PLMAX), pe(PLMAX)
        End Sub
    End Structure
    ''' <summary>
    ''' For each k, the Kzh index np+1 of that k's block, which Disp uses to place an elevation
    ''' text. Like Radc, hc and the other per-k arrays in Mk_CWall_xy, it has room for k from 0 to
    ''' 2.
    ''' </summary>
    Dim kzh_np(2) As Integer
    ''' <summary>
    ''' Fifty fill colours from Set_Color, indexed by jib(k).BrushNum.
    ''' </summary>
    Private Ds_Color() As Color
    Public Kln As cwall_line
    Private Kzh As cwall_zahyo
    ''' <summary>
    ''' Next free polygon group number. After Mk_CWall_xy it is one past the last group, and Disp
    ''' walks the groups from 1 to PW_np-1.
    ''' </summary>
    Public PW_np As Integer
    ''' <summary>
    ''' Fill style per group: 0 to 6 select a brush in Disp, and other values paint nothing.
    ''' </summary>
    Public Pcw() As Integer
    ''' <summary>
    ''' Per group, k+1 for groups tied to a k block and 0 otherwise. Disp uses it to complete a
    ''' two-point group with points from an earlier group of the same k.
    ''' </summary>
    Public Kcw() As Integer
    ''' <summary>
    ''' Clears the picture and rejects the drawing unless every k has usable inputs. When they all
    ''' pass, it records the pixel extents and runs build, fit, scale and paint in that order.
    ''' Pic_gm is read only for its client rectangle.
    ''' </summary>
    Public Sub Draw_MSK(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox)

        Dim ic As Integer
        Dim Kei_sw As Integer
        ' Local copy of the switch; bsw=1 forces it to 0, which makes the checks below demand sg
        ' instead of H or B.
        Kei_sw = Eltenia.kjk.Kei_sw
        If Eltenia.kjk.bsw = 1 Then Kei_sw = 0

        ' The tables are reset and the picture cleared before any check, so a rejected input
        ' leaves a black picture and zeroed tables.
        Kzh.Init()
        Kln.Init()
        Pic_bm.Clear(Color.Black)

        With Eltenia
            ' With no jbk points there is nothing to draw, and the picture stays black.
            If .jbk.np < 1 Then Exit Sub

            ' A single failing k aborts the whole drawing. Example: if sc(1) is 0, nothing is
            ' built even though k=0 is valid.
            For ic = 0 To .kjk.k_n - 1

                If (.kus.sa(ic) < 0) OrElse (.kus.sb(ic) <= 0) OrElse (.kus.sc(ic) <= 0) Then Exit Sub

                If Kei_sw = 0 Then
                    If .kus.sg(ic) <= 0 Then Exit Sub
                Else
                    ' With the switch nonzero, sHk decides which size must be positive: sHk=0
                    ' needs H>0, and any other value needs B>0.
                    If (.kus.H(ic) <= 0) And (.kus.B(ic) <= 0) Then Exit Sub
                    If (.kus.sHk(ic) = 0) And (.kus.H(ic) <= 0) Then Exit Sub
                    If (.kus.sHk(ic) <> 0) And (.kus.B(ic) <= 0) Then Exit Sub
                End If
            Next

            ' Left and Top of a client rectangle are 0, so the stored extents start at the
            ' picture's top-left pixel.
            zx_min = Pic_gm.ClientRectangle.Left
            zx_max = Pic_gm.ClientRectangle.Width
            zy_min = Pic_gm.ClientRectangle.Top
            zy_max = Pic_gm.ClientRectangle.Height
            ' Argument 0 keeps SW=1 lines in the extent. The paint call gets sw=0, which hides the
            ' SW=2 lines even though they still count for the fit.
            Mk_CWall_xy()
            Mk_CWall_Min_Max(0)
            Mk_CWall_Scl()
            Mk_CWall_Disp(Pic_bm, Pic_gm, 0)
        End With

    End Sub
    ''' <summary>
    ''' Fills Kzh and Kln from scratch. First the jbk outline is copied as one closed polygon. Then
    ''' each k adds a block of point slots starting at the current Kzh.np. Every later offset (np+1,
    ''' np+7, ...) is relative to that block start, and Kzh.np advances by the block size at the end
    ''' of each case. Lines and group marks store indices only, so a point moved after its lines
    ''' were recorded (the CutSw step) moves those lines and polygons too.
    ''' </summary>
    Public Sub Mk_CWall_xy()
        Dim k, m, ip As Integer
        Dim hc(2) As Double
        Dim lt(2) As Double
        Dim Hky0(2) As Double
        Dim Hky1(2) As Double
        Dim Hyoko(2) As Double
        Dim Radc(2) As Double
        Dim lx1, ly1, lx2, ly2 As Double
        Dim ly3, lx4, ly4, lx5, ly5, lx6, ly6 As Double
        Dim lz As Double
        Dim CutL As Double
        Dim CutL0, Kx1, Ky1, Kx2, Ky2 As Double
        Dim Kei_sw As Integer
        Kei_sw = Eltenia.kjk.Kei_sw
        If Eltenia.kjk.bsw = 1 Then Kei_sw = 0

        With Eltenia
            ' Group 0 is never used; the outline points below form group 1.
            PW_np = 1
            Kzh.np = 0
            ' 桁ｾﾝﾀｰｼ ----------------------------------------------------
            For k = 0 To .jbk.np - 1
                Kzh.x(k) = .jbk.xx(k)
                Kzh.y(k) = .jbk.yy(k) + .kjk.lv(1)
                Kzh.SW(k, PW_np) = PW_np
                Kzh.np += 1
                Kln.ps(k) = k
                If k = .jbk.np - 1 Then
                    Kln.pe(k) = 0
                Else
                    Kln.pe(k) = Kln.ps(k) + 1
                End If

                Kln.tp(k) = 0
                Kln.SW(k) = 0
                ' Repeating the ReDim leaves both arrays at length 2. Pcw(1) is never assigned, so
                ' group 1 keeps style 0 and Disp fills it in DimGray.
                ReDim Preserve Pcw(PW_np)
                ReDim Preserve Kcw(PW_np)
            Next
            ' After the For loop, k equals jbk.np, so the next line index follows the outline
            ' lines. The first k block also starts at slot jbk.np, because Kzh.np was counted up
            ' in step.
            ip = k
            PW_np += 1

            ' 桁ｾﾝﾀｰ２ｼ -------------------------------------------------- 

            For k = 0 To .kjk.k_n - 1

                ' hc is half of the selected size after dividing by 1000, e.g. sg=800 gives 0.4.
                ' The ±hc offsets passed to funCal_vrt below use this value.
                Radc(k) = .kus.sb(k) - .kus.sc(k)
                If Kei_sw = 0 Then
                    hc(k) = .kus.sg(k) / 1000 / 2
                Else
                    If .kus.sHk(k) = 0 Then
                        hc(k) = .kus.H(k) / 1000 / 2
                    Else
                        hc(k) = .kus.B(k) / 1000 / 2
                    End If
                End If

                ' The direction angle is 270 - sd degrees, converted to radians. sd=0 gives 270°
                ' (cos 0, sin -1); sd=30 gives 240° (cos -0.5, sin -0.866).
                lt(k) = 270 - .kus.sd(k)
                lt(k) = lt(k) * PAI / 180
                ' cos(lt - 3π/2) equals cos of sd in radians, so each Hky distance is a vertical
                ' drop (lv(1) minus Hyoko) divided by cos(sd). Example: sd=60 and a drop of 2
                ' gives 4. These values are filled only when Hky(k) is nonzero, and they are read
                ' only under the same test further down.
                If Eltenia.Hky.Hky(k) <> 0 Then
                    Hky0(k) = (.kjk.lv(1) - Eltenia.Hky.Hyoko(k, 0)) / Math.Cos(lt(k) - PAI * 3 / 2)
                    Hky1(k) = (.kjk.lv(1) - Eltenia.Hky.Hyoko(k, 1)) / Math.Cos(lt(k) - PAI * 3 / 2)
                    ' Hky(k)=1 widens the half-width hc by Atsu_C/1000; any other nonzero value
                    ' uses Atsu_S/1000.
                    If Eltenia.Hky.Hky(k) = 1 Then
                        Hyoko(k) = hc(k) + Eltenia.Hky.Atsu_C(k) / 1000
                    Else
                        Hyoko(k) = hc(k) + Eltenia.Hky.Atsu_S(k) / 1000
                    End If
                End If

            Next

            ' 桁横カタ計算 チェック -------------------------------------------------- 
            lx1 = -100
            ' Two horizontal reference lines are handed to funCal_ktn: y = lv(1) from x -100 to
            ' 100, and y = lv(4) - 1 over the same x span.
            ly1 = .kjk.lv(1)
            lx2 = 100
            ly2 = .kjk.lv(1)
            ly3 = .kjk.lv(4) - 1
            '桁側面　カット計算
            For k = 0 To .kjk.k_n - 1
                'ローカル座標計算 -------------------------------------------------- 
                ' 後輪支承部

                Kzh.x(Kzh.np) = .jbk.xx(0)
                ' The block's base point takes x = jbk.xx(0) plus sa(0) through sa(k), so sa(0)
                ' counts even for k=0. Example: xx(0)=0 with sa 5 and 10 puts the k=1 base at x
                ' 15. Its y is the first outline point's y raised by lv(1).
                For m = 0 To k
                    Kzh.x(Kzh.np) += .kus.sa(m)
                Next
                Kzh.y(Kzh.np) = .jbk.yy(0) + .kjk.lv(1)
                ' 桁の高さｾﾝﾀｰ
                Kzh.x(Kzh.np + 1) = Kzh.x(Kzh.np) + Radc(k) * Math.Cos(lt(k))
                ' Slot np+1 lies Radc along lt from the base, and slot np+2 lies sc along the
                ' opposite direction. Example: sd=0, sb=8 and sc=3 put np+1 five units below the
                ' base and np+2 three units above it.
                Kzh.y(Kzh.np + 1) = Kzh.y(Kzh.np) + Radc(k) * Math.Sin(lt(k))
                ' タイヤセンター   
                Kzh.x(Kzh.np + 2) = Kzh.x(Kzh.np) + .kus.sc(k) * Math.Cos(lt(k) - PAI)
                Kzh.y(Kzh.np + 2) = Kzh.y(Kzh.np) + .kus.sc(k) * Math.Sin(lt(k) - PAI)

                ' Dash-dot line np+2→np+1. Its category 1 hides it when Disp is called with sw=1.
                Kln.ps(ip) = Kzh.np + 2
                Kln.pe(ip) = Kzh.np + 1
                Kln.tp(ip) = 3
                Kln.SW(ip) = 1
                ip += 1

                ' Copies of the base point and of np+2, taken before the CutSw step can move np+2.
                ' The Hky block at the end of the loop builds from these copies.
                lx5 = Kzh.x(Kzh.np)
                ly5 = Kzh.y(Kzh.np)
                lx6 = Kzh.x(Kzh.np + 2)
                ly6 = Kzh.y(Kzh.np + 2)
                ' Remembered so that Disp can later print the elevation of slot np+1 of this k.
                kzh_np(k) = Kzh.np + 1
                ' Each of the four calls gets one endpoint pair (np+1 to np+2, or the reverse) and
                ' ±hc. The results fill slots np+3 to np+6, which also become the vertices of this
                ' k's group in that index order.
                CalTool.funCal_vrt(Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), hc(k), Kzh.x(Kzh.np + 3), Kzh.y(Kzh.np + 3))
                CalTool.funCal_vrt(Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), -hc(k), Kzh.x(Kzh.np + 4), Kzh.y(Kzh.np + 4))
                CalTool.funCal_vrt(Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), -hc(k), Kzh.x(Kzh.np + 5), Kzh.y(Kzh.np + 5))
                CalTool.funCal_vrt(Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), hc(k), Kzh.x(Kzh.np + 6), Kzh.y(Kzh.np + 6))

                ' 前筒タテカット位置
                CalTool.funCal_ktn(lx1, ly1, lx2, ly2, Kzh.x(Kzh.np + 3), Kzh.y(Kzh.np + 3), Kzh.x(Kzh.np + 5), Kzh.y(Kzh.np + 5), Kzh.x(Kzh.np + 7), Kzh.y(Kzh.np + 7))
                ' 後筒タテカット位置
                CalTool.funCal_ktn(lx1, ly1, lx2, ly2, Kzh.x(Kzh.np + 4), Kzh.y(Kzh.np + 4), Kzh.x(Kzh.np + 6), Kzh.y(Kzh.np + 6), Kzh.x(Kzh.np + 8), Kzh.y(Kzh.np + 8))

                ' 前筒カット位置１
                CalTool.funCal_ktn(lx1, ly3, lx2, ly3, Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), Kzh.x(Kzh.np + 9), Kzh.y(Kzh.np + 9))
                ' 前筒カット位置２
                CalTool.funCal_ktn(lx1, ly3, lx2, ly3, Kzh.x(Kzh.np + 7), Kzh.y(Kzh.np + 7), Kzh.x(Kzh.np + 5), Kzh.y(Kzh.np + 5), Kzh.x(Kzh.np + 10), Kzh.y(Kzh.np + 10))
                ' 後筒カット位置
                CalTool.funCal_ktn(lx1, ly3, lx2, ly3, Kzh.x(Kzh.np + 8), Kzh.y(Kzh.np + 8), Kzh.x(Kzh.np + 6), Kzh.y(Kzh.np + 6), Kzh.x(Kzh.np + 11), Kzh.y(Kzh.np + 11))

                ' 前筒
                Kln.ps(ip) = Kzh.np + 7
                ' The funCal_ktn calls above combine a horizontal reference with a segment of this
                ' block: y = lv(1) for results in slots 7 and 8, and y = lv(4) - 1 for slots 9 to
                ' 11. This dotted chain 7→3→4→8 joins those results to the hc offset points.
                Kln.pe(ip) = Kzh.np + 3
                Kln.tp(ip) = 2
                Kln.SW(ip) = 0
                ip += 1
                Kln.ps(ip) = Kzh.np + 3
                Kln.pe(ip) = Kzh.np + 4
                Kln.tp(ip) = 2
                Kln.SW(ip) = 0
                ip += 1
                Kln.ps(ip) = Kzh.np + 4
                Kln.pe(ip) = Kzh.np + 8
                Kln.tp(ip) = 2
                Kln.SW(ip) = 0
                ip += 1
                ' The four offset points become group PW_np. Its style comes from tp or htp
                ' according to Eltenia.kjk.Kei_sw itself, so bsw plays no part in this choice. Kcw
                ' records k+1.
                Kzh.SW(Kzh.np + 3, PW_np) = PW_np
                Kzh.SW(Kzh.np + 4, PW_np) = PW_np
                Kzh.SW(Kzh.np + 5, PW_np) = PW_np
                Kzh.SW(Kzh.np + 6, PW_np) = PW_np
                ReDim Preserve Pcw(PW_np)
                ReDim Preserve Kcw(PW_np)
                If Eltenia.kjk.Kei_sw = 0 Then
                    Pcw(PW_np) = .kus.tp(k)
                Else
                    Pcw(PW_np) = .kus.htp(k)
                End If
                Kcw(PW_np) = k + 1
                PW_np += 1

                'カット処理
                If Eltenia.kus.CutSw = 1 Then
                    If k = 0 Then
                        CalTool.funCal_ktn(-100, Kzh.y(Kzh.np + 4), 100, Kzh.y(Kzh.np + 4), Kzh.x(Kzh.np + 0), Kzh.y(Kzh.np + 0), Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), Kx1, Ky1)
                        Kzh.x(Kzh.np + 2) = Kx1
                        Kzh.y(Kzh.np + 2) = Ky1
                        CalTool.funCal_ktn(-100, Kzh.y(Kzh.np + 4), 100, Kzh.y(Kzh.np + 4), Kzh.x(Kzh.np + 3), Kzh.y(Kzh.np + 3), Kzh.x(Kzh.np + 7), Kzh.y(Kzh.np + 7), Kx1, Ky1)
                        Kzh.x(Kzh.np + 3) = Kx1
                        Kzh.y(Kzh.np + 3) = Ky1
                    Else
                        CalTool.funCal_ktn(-100, Kzh.y(Kzh.np + 3), 100, Kzh.y(Kzh.np + 3), Kzh.x(Kzh.np + 0), Kzh.y(Kzh.np + 0), Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), Kx1, Ky1)
                        Kzh.x(Kzh.np + 2) = Kx1
                        Kzh.y(Kzh.np + 2) = Ky1
                        CalTool.funCal_ktn(-100, Kzh.y(Kzh.np + 3), 100, Kzh.y(Kzh.np + 3), Kzh.x(Kzh.np + 4), Kzh.y(Kzh.np + 4), Kzh.x(Kzh.np + 8), Kzh.y(Kzh.np + 8), Kx1, Ky1)
                        Kzh.x(Kzh.np + 4) = Kx1
                        Kzh.y(Kzh.np + 4) = Ky1
                    End If
                End If

                ' 後筒
                Select Case k
                    ' Only k=0, and only with both bsw and sw_Cwl at 0, gets the long layout
                    ' (slots up to 18 or 21). In every other case the short layout uses slots up
                    ' to 11 or 14.
                    Case 0
                        If (Eltenia.kjk.bsw = 0) And (Eltenia.kjk.sw_Cwl = 0) Then
                            If Eltenia.cwl.tp <> 3 Then

                                ' 吊り上げとき
                                lx4 = Math.Cos(lt(k))
                                ly4 = Math.Sin(lt(k))
                                lz = .kjk.lv(2) - (.jbk.yy(0) + .kjk.lv(1))
                                ' Slot 12 is where the ray from the base along lt reaches y =
                                ' lv(2): x moves by cos/sin times the vertical gap. Example: sd=30
                                ' with lv(2) three units below the base gives lz=-3 and cot=0.577,
                                ' so x shifts by -1.73.
                                Kzh.x(Kzh.np + 12) = Kzh.x(Kzh.np) + lx4 / ly4 * lz
                                Kzh.y(Kzh.np + 12) = .kjk.lv(2)
                                CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), -hc(k), Kzh.x(Kzh.np + 13), Kzh.y(Kzh.np + 13))
                                CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), hc(k), Kzh.x(Kzh.np + 14), Kzh.y(Kzh.np + 14))
                                ' Example: sp(0)=4, sp(1)=6 and kGx=3 give CutL=7. Slots 15 and 16
                                ' come from funCal_vrt with -CutL0 and CutL on the base-to-12
                                ' segment. The reversed segment gives the helper points Kx1/Ky1
                                ' and Kx2/Ky2, which are met with y = lv(1) to give slots 17 and
                                ' 18.
                                CutL0 = .cwl.kGx
                                If Eltenia.cwl.tp = 5 Then
                                    CutL = Eltenia.cwl.sp(0) + Eltenia.cwl.sp(1) + Eltenia.cwl.sp(2) - CutL0
                                Else
                                    CutL = Eltenia.cwl.sp(0) + Eltenia.cwl.sp(1) - CutL0
                                End If
                                CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), -CutL0, Kzh.x(Kzh.np + 15), Kzh.y(Kzh.np + 15))
                                CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), CutL, Kzh.x(Kzh.np + 16), Kzh.y(Kzh.np + 16))
                                CalTool.funCal_vrt(Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Kzh.x(Kzh.np), Kzh.y(Kzh.np), CutL0, Kx1, Ky1)
                                CalTool.funCal_vrt(Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Kzh.x(Kzh.np), Kzh.y(Kzh.np), -CutL, Kx2, Ky2)
                                CalTool.funCal_ktn(lx1, ly1, lx2, ly2, Kx2, Ky2, Kzh.x(Kzh.np + 16), Kzh.y(Kzh.np + 16), Kzh.x(Kzh.np + 17), Kzh.y(Kzh.np + 17))
                                CalTool.funCal_ktn(lx1, ly1, lx2, ly2, Kx1, Ky1, Kzh.x(Kzh.np + 15), Kzh.y(Kzh.np + 15), Kzh.x(Kzh.np + 18), Kzh.y(Kzh.np + 18))

                                ' Slots 15 to 18 form a group that gets no Pcw or Kcw value. The
                                ' new array elements stay 0, so Disp fills it in DimGray in the
                                ' first fill pass, taking the vertices in slot order.
                                Kzh.SW(Kzh.np + 15, PW_np) = PW_np
                                Kzh.SW(Kzh.np + 16, PW_np) = PW_np
                                Kzh.SW(Kzh.np + 17, PW_np) = PW_np
                                Kzh.SW(Kzh.np + 18, PW_np) = PW_np
                                ReDim Preserve Pcw(PW_np)
                                ReDim Preserve Kcw(PW_np)
                                PW_np += 1
                                ' Solid chain 18→15→16→17 on the outline of that group.
                                Kln.ps(ip) = Kzh.np + 18
                                Kln.pe(ip) = Kzh.np + 15
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 0
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 15
                                Kln.pe(ip) = Kzh.np + 16
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 0
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 16
                                Kln.pe(ip) = Kzh.np + 17
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 0
                                ip += 1

                                Kln.ps(ip) = Kzh.np + 7
                                Kln.pe(ip) = Kzh.np + 13
                                Kln.tp(ip) = 2
                                Kln.SW(ip) = 0
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 8
                                Kln.pe(ip) = Kzh.np + 14
                                Kln.tp(ip) = 2
                                Kln.SW(ip) = 0
                                ip += 1

                                ' 横線　吊り上げ
                                Kln.ps(ip) = Kzh.np + 13
                                ' Category 1 chain 13→5→6→14; Disp hides it when called with sw=1.
                                Kln.pe(ip) = Kzh.np + 5
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 1
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 5
                                Kln.pe(ip) = Kzh.np + 6
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 1
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 6
                                Kln.pe(ip) = Kzh.np + 14
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 1
                                ip += 1

                                ' 横カタ
                                Kln.ps(ip) = Kzh.np + 2
                                Kln.pe(ip) = Kzh.np + 9
                                Kln.tp(ip) = 3
                                Kln.SW(ip) = 2
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 13
                                Kln.pe(ip) = Kzh.np + 10
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 2
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 14
                                Kln.pe(ip) = Kzh.np + 11
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 2
                                ip += 1

                                ' Taken only when tb(k) and tl(k), each passed through
                                ' Marume.rnd455 with 3 and 0, both come out positive. Slot 19 lies
                                ' tl - sc along lt from the base, and slots 20 and 21 are its ±hc
                                ' pair.
                                If (Marume.rnd455(.kus.tb(k), 3, 0) > 0) And (Marume.rnd455(.kus.tl(k), 3, 0) > 0) Then

                                    Kzh.x(Kzh.np + 19) = Kzh.x(Kzh.np) + (.kus.tl(k) - .kus.sc(k)) * Math.Cos(lt(k))
                                    Kzh.y(Kzh.np + 19) = Kzh.y(Kzh.np) + (.kus.tl(k) - .kus.sc(k)) * Math.Sin(lt(k))
                                    CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 19), Kzh.y(Kzh.np + 19), -hc(k), Kzh.x(Kzh.np + 20), Kzh.y(Kzh.np + 20))
                                    CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 19), Kzh.y(Kzh.np + 19), hc(k), Kzh.x(Kzh.np + 21), Kzh.y(Kzh.np + 21))

                                    ' 横幅
                                    Kln.ps(ip) = Kzh.np + 20
                                    Kln.pe(ip) = Kzh.np + 21
                                    Kln.tp(ip) = 0
                                    Kln.SW(ip) = 3
                                    Kzh.SW(Kzh.np + 20, PW_np) = PW_np
                                    Kzh.SW(Kzh.np + 21, PW_np) = PW_np
                                    ReDim Preserve Pcw(PW_np)
                                    ReDim Preserve Kcw(PW_np)
                                    If Eltenia.kjk.Kei_sw = 0 Then
                                        Pcw(PW_np) = .kus.tp2(k)
                                    Else
                                        Pcw(PW_np) = .kus.htp2(k)
                                    End If
                                    Kcw(PW_np) = k + 1
                                    PW_np += 1
                                    ip += 1

                                    ' The block size covers every slot written for this case (0 to
                                    ' 21, or 0 to 18 without the width pair), so the next block
                                    ' cannot overlap it.
                                    Kzh.np += 22
                                Else
                                    Kzh.np += 19
                                End If

                            Else  ' 下降のとき

                                lx4 = Math.Cos(lt(k))
                                ly4 = Math.Sin(lt(k))
                                lz = .kjk.lv(2) - (.jbk.yy(0) + .kjk.lv(1))
                                Kzh.x(Kzh.np + 12) = Kzh.x(Kzh.np) + lx4 / ly4 * lz
                                Kzh.y(Kzh.np + 12) = .kjk.lv(2)
                                CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), -hc(k), Kzh.x(Kzh.np + 13), Kzh.y(Kzh.np + 13))
                                CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), hc(k), Kzh.x(Kzh.np + 14), Kzh.y(Kzh.np + 14))
                                CutL0 = .cwl.kGx
                                CutL = .cwl.sp(0) - CutL0
                                CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), -CutL0, Kzh.x(Kzh.np + 15), Kzh.y(Kzh.np + 15))
                                CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), CutL, Kzh.x(Kzh.np + 16), Kzh.y(Kzh.np + 16))
                                CalTool.funCal_vrt(Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Kzh.x(Kzh.np), Kzh.y(Kzh.np), CutL0, Kx1, Ky1)
                                CalTool.funCal_vrt(Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Kzh.x(Kzh.np), Kzh.y(Kzh.np), -CutL, Kx2, Ky2)
                                CalTool.funCal_ktn(lx1, ly1, lx2, ly2, Kx2, Ky2, Kzh.x(Kzh.np + 16), Kzh.y(Kzh.np + 16), Kzh.x(Kzh.np + 17), Kzh.y(Kzh.np + 17))
                                CalTool.funCal_ktn(lx1, ly1, lx2, ly2, Kx1, Ky1, Kzh.x(Kzh.np + 15), Kzh.y(Kzh.np + 15), Kzh.x(Kzh.np + 18), Kzh.y(Kzh.np + 18))

                                Kzh.SW(Kzh.np + 15, PW_np) = PW_np
                                Kzh.SW(Kzh.np + 16, PW_np) = PW_np
                                Kzh.SW(Kzh.np + 17, PW_np) = PW_np
                                Kzh.SW(Kzh.np + 18, PW_np) = PW_np
                                ReDim Preserve Pcw(PW_np)
                                ReDim Preserve Kcw(PW_np)
                                PW_np += 1
                                Kln.ps(ip) = Kzh.np + 18
                                Kln.pe(ip) = Kzh.np + 15
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 0
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 15
                                Kln.pe(ip) = Kzh.np + 16
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 0
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 16
                                Kln.pe(ip) = Kzh.np + 17
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 0
                                ip += 1

                                ' Solid here, where the branch above draws this pair dotted.
                                Kln.ps(ip) = Kzh.np + 7
                                Kln.pe(ip) = Kzh.np + 13
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 0
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 8
                                Kln.pe(ip) = Kzh.np + 14
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 0
                                ip += 1

                                ' 横線　吊り上げ
                                Kln.ps(ip) = Kzh.np + 13
                                Kln.pe(ip) = Kzh.np + 5
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 1
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 5
                                Kln.pe(ip) = Kzh.np + 6
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 1
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 6
                                Kln.pe(ip) = Kzh.np + 14
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 1
                                ip += 1

                                ' 横カタ
                                Kln.ps(ip) = Kzh.np + 2
                                Kln.pe(ip) = Kzh.np + 9
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 2
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 13
                                Kln.pe(ip) = Kzh.np + 10
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 2
                                ip += 1
                                Kln.ps(ip) = Kzh.np + 14
                                Kln.pe(ip) = Kzh.np + 11
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 2
                                ip += 1

                                If (Marume.rnd455(.kus.tb(k), 3, 0) > 0) And (Marume.rnd455(.kus.tl(k), 3, 0) > 0) Then

                                    Kzh.x(Kzh.np + 19) = Kzh.x(Kzh.np) + (.kus.tl(k) - .kus.sc(k)) * Math.Cos(lt(k))
                                    Kzh.y(Kzh.np + 19) = Kzh.y(Kzh.np) + (.kus.tl(k) - .kus.sc(k)) * Math.Sin(lt(k))
                                    CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 19), Kzh.y(Kzh.np + 19), -hc(k), Kzh.x(Kzh.np + 20), Kzh.y(Kzh.np + 20))
                                    CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 19), Kzh.y(Kzh.np + 19), hc(k), Kzh.x(Kzh.np + 21), Kzh.y(Kzh.np + 21))

                                    ' 横幅
                                    Kln.ps(ip) = Kzh.np + 20
                                    Kln.pe(ip) = Kzh.np + 21
                                    Kln.tp(ip) = 0
                                    Kln.SW(ip) = 3
                                    Kzh.SW(Kzh.np + 20, PW_np) = PW_np
                                    Kzh.SW(Kzh.np + 21, PW_np) = PW_np
                                    ReDim Preserve Pcw(PW_np)
                                    ReDim Preserve Kcw(PW_np)
                                    If Eltenia.kjk.Kei_sw = 0 Then
                                        Pcw(PW_np) = .kus.tp2(k)
                                    Else
                                        Pcw(PW_np) = .kus.htp2(k)
                                    End If
                                    Kcw(PW_np) = k + 1
                                    PW_np += 1
                                    ip += 1

                                    Kzh.np += 22
                                Else
                                    Kzh.np += 19
                                End If
                            End If

                        Else
                            Kln.ps(ip) = Kzh.np + 7
                            Kln.pe(ip) = Kzh.np + 5
                            Kln.tp(ip) = 0
                            Kln.SW(ip) = 1
                            ip += 1
                            Kln.ps(ip) = Kzh.np + 5
                            Kln.pe(ip) = Kzh.np + 6
                            Kln.tp(ip) = 0
                            Kln.SW(ip) = 1
                            ip += 1
                            Kln.ps(ip) = Kzh.np + 6
                            Kln.pe(ip) = Kzh.np + 8
                            Kln.tp(ip) = 0
                            Kln.SW(ip) = 1
                            ip += 1

                            ' 横カタ
                            Kln.ps(ip) = Kzh.np + 2
                            Kln.pe(ip) = Kzh.np + 9
                            Kln.tp(ip) = 3
                            Kln.SW(ip) = 2
                            ip += 1
                            Kln.ps(ip) = Kzh.np + 7
                            Kln.pe(ip) = Kzh.np + 10
                            Kln.tp(ip) = 0
                            Kln.SW(ip) = 2
                            ip += 1
                            Kln.ps(ip) = Kzh.np + 8
                            Kln.pe(ip) = Kzh.np + 11
                            Kln.tp(ip) = 0
                            Kln.SW(ip) = 2
                            ip += 1

                            If (Marume.rnd455(.kus.tb(k), 3, 0) > 0) And (Marume.rnd455(.kus.tl(k), 3, 0) > 0) Then

                                Kzh.x(Kzh.np + 12) = Kzh.x(Kzh.np) + (.kus.tl(k) - .kus.sc(k)) * Math.Cos(lt(k))
                                Kzh.y(Kzh.np + 12) = Kzh.y(Kzh.np) + (.kus.tl(k) - .kus.sc(k)) * Math.Sin(lt(k))
                                CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), -hc(k), Kzh.x(Kzh.np + 13), Kzh.y(Kzh.np + 13))
                                CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), hc(k), Kzh.x(Kzh.np + 14), Kzh.y(Kzh.np + 14))

                                ' 横幅
                                Kln.ps(ip) = Kzh.np + 13
                                Kln.pe(ip) = Kzh.np + 14
                                Kln.tp(ip) = 0
                                Kln.SW(ip) = 3
                                Kzh.SW(Kzh.np + 13, PW_np) = PW_np
                                Kzh.SW(Kzh.np + 14, PW_np) = PW_np
                                ReDim Preserve Pcw(PW_np)
                                ReDim Preserve Kcw(PW_np)
                                If Eltenia.kjk.Kei_sw = 0 Then
                                    Pcw(PW_np) = .kus.tp2(k)
                                Else
                                    Pcw(PW_np) = .kus.htp2(k)
                                End If
                                Kcw(PW_np) = k + 1
                                PW_np += 1
                                ip += 1

                                ' The block size is 15 with the width pair and 12 without it,
                                ' covering slots 0 to 14 or 0 to 11.
                                Kzh.np += 15
                            Else
                                Kzh.np += 12
                            End If
                        End If
                    ' k=1 and k=2 always use the short layout, whatever bsw and sw_Cwl hold.
                    Case 1, 2
                        Kln.ps(ip) = Kzh.np + 7
                        Kln.pe(ip) = Kzh.np + 5
                        Kln.tp(ip) = 0
                        Kln.SW(ip) = 1
                        ip += 1
                        Kln.ps(ip) = Kzh.np + 5
                        Kln.pe(ip) = Kzh.np + 6
                        Kln.tp(ip) = 0
                        Kln.SW(ip) = 1
                        ip += 1
                        Kln.ps(ip) = Kzh.np + 6
                        Kln.pe(ip) = Kzh.np + 8
                        Kln.tp(ip) = 0
                        Kln.SW(ip) = 1
                        ip += 1

                        ' 横カタ
                        Kln.ps(ip) = Kzh.np + 2
                        Kln.pe(ip) = Kzh.np + 9
                        Kln.tp(ip) = 3
                        Kln.SW(ip) = 2
                        ip += 1
                        Kln.ps(ip) = Kzh.np + 7
                        Kln.pe(ip) = Kzh.np + 10
                        Kln.tp(ip) = 0
                        Kln.SW(ip) = 2
                        ip += 1
                        Kln.ps(ip) = Kzh.np + 8
                        Kln.pe(ip) = Kzh.np + 11
                        Kln.tp(ip) = 0
                        Kln.SW(ip) = 2
                        ip += 1

                        ' Same tl width pair as the k=0 short layout, at slots 12 to 14.
                        If (Marume.rnd455(.kus.tb(k), 3, 0) > 0) And (Marume.rnd455(.kus.tl(k), 3, 0) > 0) Then

                            Kzh.x(Kzh.np + 12) = Kzh.x(Kzh.np) + (.kus.tl(k) - .kus.sc(k)) * Math.Cos(lt(k))
                            Kzh.y(Kzh.np + 12) = Kzh.y(Kzh.np) + (.kus.tl(k) - .kus.sc(k)) * Math.Sin(lt(k))
                            CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), -hc(k), Kzh.x(Kzh.np + 13), Kzh.y(Kzh.np + 13))
                            CalTool.funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), hc(k), Kzh.x(Kzh.np + 14), Kzh.y(Kzh.np + 14))

                            ' 横幅
                            Kln.ps(ip) = Kzh.np + 13
                            Kln.pe(ip) = Kzh.np + 14
                            Kln.tp(ip) = 0
                            Kln.SW(ip) = 3
                            Kzh.SW(Kzh.np + 13, PW_np) = PW_np
                            Kzh.SW(Kzh.np + 14, PW_np) = PW_np
                            ReDim Preserve Pcw(PW_np)
                            ReDim Preserve Kcw(PW_np)
                            If Eltenia.kjk.Kei_sw = 0 Then
                                Pcw(PW_np) = .kus.tp2(k)
                            Else
                                Pcw(PW_np) = .kus.htp2(k)
                            End If
                            Kcw(PW_np) = k + 1
                            PW_np += 1
                            ip += 1

                            Kzh.np += 15
                        Else
                            Kzh.np += 12
                        End If
                End Select
                ' This runs after Kzh.np has advanced, so it writes into a fresh block: slots np+1
                ' to np+6, with np+0 left unwritten. Points 1 and 4 lie Hky0 and Hky1 along lt
                ' from the saved base. Their ±Hyoko pairs come from funCal_vrt against the saved
                ' np+2.
                If (Eltenia.kjk.sw_Hky = 1) Then
                    If (Eltenia.Hky.Hky(k) <> 0) Then
                        Kzh.x(Kzh.np + 1) = lx5 + Hky0(k) * Math.Cos(lt(k))
                        Kzh.y(Kzh.np + 1) = ly5 + Hky0(k) * Math.Sin(lt(k))
                        CalTool.funCal_vrt(lx6, ly6, Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), -Hyoko(k), Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2))
                        CalTool.funCal_vrt(lx6, ly6, Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), Hyoko(k), Kzh.x(Kzh.np + 3), Kzh.y(Kzh.np + 3))
                        Kln.ps(ip) = Kzh.np + 2 : Kln.pe(ip) = Kzh.np + 3 : Kln.tp(ip) = 0 : Kln.SW(ip) = 3 : ip += 1
                        Kzh.x(Kzh.np + 4) = lx5 + Hky1(k) * Math.Cos(lt(k))
                        Kzh.y(Kzh.np + 4) = ly5 + Hky1(k) * Math.Sin(lt(k))
                        CalTool.funCal_vrt(lx6, ly6, Kzh.x(Kzh.np + 4), Kzh.y(Kzh.np + 4), Hyoko(k), Kzh.x(Kzh.np + 5), Kzh.y(Kzh.np + 5))
                        CalTool.funCal_vrt(lx6, ly6, Kzh.x(Kzh.np + 4), Kzh.y(Kzh.np + 4), -Hyoko(k), Kzh.x(Kzh.np + 6), Kzh.y(Kzh.np + 6))
                        Kln.ps(ip) = Kzh.np + 5
                        Kln.pe(ip) = Kzh.np + 6
                        Kln.tp(ip) = 0
                        Kln.SW(ip) = 3 : ip += 1
                        ' Sides 2→6 and 3→5 close the outline between the two width lines.
                        Kln.ps(ip) = Kzh.np + 2
                        Kln.pe(ip) = Kzh.np + 6
                        Kln.tp(ip) = 0
                        Kln.SW(ip) = 0 : ip += 1
                        Kln.ps(ip) = Kzh.np + 3
                        Kln.pe(ip) = Kzh.np + 5
                        Kln.tp(ip) = 0
                        Kln.SW(ip) = 0 : ip += 1
                        ' Vertices 2, 3, 5, 6 in slot order form the group. Its style is Hky(k)+4,
                        ' e.g. 1 gives 5 (DarkGray) and 2 gives 6 (BlueViolet). Kcw stays 0.
                        Kzh.SW(Kzh.np + 2, PW_np) = PW_np
                        Kzh.SW(Kzh.np + 3, PW_np) = PW_np
                        Kzh.SW(Kzh.np + 5, PW_np) = PW_np
                        Kzh.SW(Kzh.np + 6, PW_np) = PW_np
                        ReDim Preserve Pcw(PW_np)
                        ReDim Preserve Kcw(PW_np)
                        Pcw(PW_np) = Eltenia.Hky.Hky(k) + 4
                        PW_np += 1
                        Kzh.np += 7
                    End If
                End If
            Next
            ' Number of line entries written; Min_Max and Disp loop up to this count.
            Kln.nl = ip
        End With
    End Sub
    ''' <summary>
    ''' Scans both endpoints of each counted line. Category 3 lines never count, and with SW=1 the
    ''' category 1 lines are skipped as well. The sentinels ±999.9 stay in place when no line
    ''' counts; they are then replaced by 0..10.
    ''' </summary>
    Public Sub Mk_CWall_Min_Max(ByVal SW As Integer)
        Dim x_min1, x_max1 As Double
        Dim y_min1, y_max1 As Double
        Dim m As Integer
        x_min = 999.9
        x_max = -999.9
        y_min = 999.9
        y_max = -999.9
        For m = 0 To Kln.nl - 1
            If ((Kln.SW(m) <> 3) AndAlso Not (SW = 1 And Kln.SW(m) = 1)) Then
                If Kzh.x(Kln.ps(m)) < x_min Then x_min = Kzh.x(Kln.ps(m))
                If Kzh.x(Kln.ps(m)) > x_max Then x_max = Kzh.x(Kln.ps(m))
                If Kzh.y(Kln.ps(m)) < y_min Then y_min = Kzh.y(Kln.ps(m))
                If Kzh.y(Kln.ps(m)) > y_max Then y_max = Kzh.y(Kln.ps(m))
                If Kzh.x(Kln.pe(m)) < x_min Then x_min = Kzh.x(Kln.pe(m))
                If Kzh.x(Kln.pe(m)) > x_max Then x_max = Kzh.x(Kln.pe(m))
                If Kzh.y(Kln.pe(m)) < y_min Then y_min = Kzh.y(Kln.pe(m))
                If Kzh.y(Kln.pe(m)) > y_max Then y_max = Kzh.y(Kln.pe(m))
            End If
        Next
        If x_min = 999.9 Then x_min = 0
        If x_max = -999.9 Then x_max = 10
        If y_min = 999.9 Then y_min = 0
        If y_max = -999.9 Then y_max = 10
        ' A span under 10 is padded by 1 on each side, a wider span by 10 % on each side.
        ' Examples: x from 2 to 6 becomes 1 to 7; x from 0 to 20 becomes -2 to 22; an empty scan
        ' becomes -1 to 11.
        If x_max - x_min < 10 Then
            x_max1 = x_max + 1
            x_min1 = x_min - 1
        Else
            x_max1 = x_max + (x_max - x_min) * 0.1
            x_min1 = x_min - (x_max - x_min) * 0.1
        End If

        If y_max - y_min < 10 Then
            y_max1 = y_max + 1
            y_min1 = y_min - 1
        Else
            y_max1 = y_max + (y_max - y_min) * 0.1
            y_min1 = y_min - (y_max - y_min) * 0.1
        End If
        x_min = x_min1
        y_min = y_min1
        x_max = x_max1
        y_max = y_max1
    End Sub
    ''' <summary>
    ''' Fits the window into the picture without distortion. scl is the smaller of the two
    ''' pixel-per-unit ratios, the window centre is kept, and the other axis is widened until it
    ''' fills the picture. Example: a 400×300 picture with x 0..20 and y 0..10 gives sx=20 and
    ''' sy=30, so scl=20 and the centre is (10,5). Gx=200 and Gy=150, so the window becomes x 0..20
    ''' and y -2.5..12.5.
    ''' </summary>
    Public Sub Mk_CWall_Scl()
        Dim l_bm, l_gm As Integer
        Dim k_bm, k_gm As Double
        Dim sx, sy As Double
        l_bm = zx_max - zx_min
        l_gm = zy_max - zy_min
        k_bm = x_max - x_min
        k_gm = y_max - y_min
        sx = l_bm / k_bm
        sy = l_gm / k_gm
        ' The result lands in pd, which Disp, Big_Disp, Small_Disp and the two converters all
        ' read.
        If sx < sy Then pd.scl = sx Else pd.scl = sy
        pd.kx = (x_min + x_max) / 2
        pd.ky = (y_min + y_max) / 2
        pd.Gx = l_bm * 0.5
        pd.Gy = l_gm * 0.5
        x_min = pd.kx - pd.Gx / pd.scl
        y_min = pd.ky - pd.Gy / pd.scl
        x_max = pd.kx + pd.Gx / pd.scl
        y_max = pd.ky + pd.Gy / pd.scl
    End Sub
    ''' <summary>
    ''' Paints everything onto Pic_bm. First come the jib bands and their texts, then the groups
    ''' with Pcw 0, then the coloured groups with Pcw 1 to 6 over them, then the lines of Kln, then
    ''' the level marks and elevations. sw picks which line category is hidden: 0 hides category 2,
    ''' and 1 hides category 1.
    ''' </summary>
    Public Sub Mk_CWall_Disp(ByVal Pic_bm As Graphics, ByVal Pic_gm As PictureBox, ByVal sw As Integer)
        Dim lx1, ly1, lx2, ly2 As Integer
        Dim i, ii, k As Integer
        Dim Sname As String             '描画寸法名称
        Dim Wname() As String
        Dim Lx As Integer
        Dim Ly As Integer
        Dim Pc() As Point, p1 As Point
        Dim r As Integer
        Dim Px As Double, Py As Double
        Dim Qx As Double, Qy As Double
        Dim Nsp As Integer
        ' With no lines nothing is painted, and the picture is not even cleared.
        If Kln.nl <= 0 Then Exit Sub
        ReDim Wname(4)
        ' Kx and Ky hold column edges 0 to 3 and rows 0 to 20; the row after a column's last depth
        ' is used as its bottom. Kh holds label x positions.
        Dim Kx(3, 20), Ky(3, 20), Kh(3, 50) As Integer
        Dim sx As Double
        Dim Pn_red As New Pen(Color.Red)
        Dim Pn_limgt_blue As New Pen(Color.White, 1)
        Dim Pn_blue As New Pen(Color.White, 1)
        Pn_red.DashStyle = Drawing2D.DashStyle.Dot
        Pn_limgt_blue.DashStyle = Drawing2D.DashStyle.Dot
        Pn_blue.DashStyle = Drawing2D.DashStyle.DashDot
        Dim Br As New SolidBrush(Color.FromArgb(128, Color.DarkGray))
        Dim Text_Step As Single = 15
        Dim fnt As New Font("ＭＳ ゴシック", 11)
        Pic_bm.Clear(Color.Black)
        With Eltenia
            If .jbk.np = 0 Then Exit Sub
            ' The window is rebuilt from pd here, so a window set by Big_Disp, Small_Disp or
            ' Min_Max shows only after Mk_CWall_Scl has turned it into pd.
            x_min = pd.kx - pd.Gx / pd.scl
            y_min = pd.ky - pd.Gy / pd.scl
            x_max = pd.kx + pd.Gx / pd.scl
            y_max = pd.ky + pd.Gy / pd.scl

            ' BrushNum has to be filled before the band fill below reads Ds_Color through it.
            Set_Dos_BrushNumber(Eltenia.jib)

            ' The edge between columns k and k+1 at depth hh is xx(0) + sa(0..k) + sa(k+1)/2,
            ' moved by |lv(1) - hh| × sin(-sd(k)). Example: xx(0)=0, sa 10 and 20, sd(0)=30,
            ' lv(1)=5 and hh=1 give 20 + 4 × (-0.5) = 18. The far left edge is pixel 0 and the far
            ' right edge is zx_max.
            For k = 0 To .kjk.k_n - 1

                For ii = 0 To Eltenia.jib(k).ns - 1

                    If k = 0 Then

                        Kx(k, ii) = 0
                        Ky(k, ii) = Int((y_max - Eltenia.jib(k).hh(ii)) * pd.scl)

                        sx = Eltenia.jbk.xx(0)
                        For i = 0 To k + 1
                            If i = k + 1 Then
                                sx += .kus.sa(i) / 2
                            Else
                                sx += .kus.sa(i)
                            End If
                        Next

                        ' With one column there is no inner edge, so the band runs to the right
                        ' border of the picture.
                        If Eltenia.kjk.k_n = 1 Then
                            Kx(k + 1, ii) = zx_max
                        Else
                            Kx(k + 1, ii) = Int((sx + Math.Abs(.kjk.lv(1) - Eltenia.jib(k).hh(ii)) * Math.Sin(-.kus.sd(k + 0) * Math.PI / 180) - x_min) * pd.scl)
                        End If
                        Ky(k + 1, ii) = Int((y_max - Eltenia.jib(k).hh(ii)) * pd.scl)

                    ElseIf k = Eltenia.kjk.k_n - 1 Then

                        sx = Eltenia.jbk.xx(0)
                        For i = 0 To k
                            If i = k Then
                                sx += .kus.sa(i) / 2
                            Else
                                sx += .kus.sa(i)
                            End If
                        Next
                        Kx(k, ii) = Int((sx + Math.Abs(.kjk.lv(1) - Eltenia.jib(k).hh(ii)) * Math.Sin(-.kus.sd(k - 1) * Math.PI / 180) - x_min) * pd.scl)
                        Ky(k, ii) = Int((y_max - Eltenia.jib(k).hh(ii)) * pd.scl)
                        Kx(k + 1, ii) = zx_max
                        Ky(k + 1, ii) = Int((y_max - Eltenia.jib(k).hh(ii)) * pd.scl)

                    Else


                        sx = Eltenia.jbk.xx(0)
                        For i = 0 To k
                            If i = k Then
                                sx += .kus.sa(i) / 2
                            Else
                                sx += .kus.sa(i)
                            End If
                        Next
                        ' Column k's left edge is the same inner edge that pass k-1 wrote as its
                        ' right edge, recomputed here with column k's own depths. The shared Kx/Ky
                        ' entries therefore end up holding the later column's values.
                        Kx(k, ii) = Int((sx + Math.Abs(.kjk.lv(1) - Eltenia.jib(k).hh(ii)) * Math.Sin(-.kus.sd(k - 1) * Math.PI / 180) - x_min) * pd.scl)
                        Ky(k, ii) = Int((y_max - Eltenia.jib(k).hh(ii)) * pd.scl)

                        sx = Eltenia.jbk.xx(0)
                        For i = 0 To k + 1
                            If i = k + 1 Then
                                sx += .kus.sa(i) / 2
                            Else
                                sx += .kus.sa(i)
                            End If
                        Next
                        Kx(k + 1, ii) = Int((sx + Math.Abs(.kjk.lv(1) - Eltenia.jib(k).hh(ii)) * Math.Sin(-.kus.sd(k + 0) * Math.PI / 180) - x_min) * pd.scl)
                        Ky(k + 1, ii) = Int((y_max - Eltenia.jib(k).hh(ii)) * pd.scl)

                    End If

                Next

            Next

            For k = 0 To .kjk.k_n - 1
                ' An extra row at y_max + 999 model units pushes the last band's bottom far below
                ' the picture, so the lowest band fills to the bottom border.
                Kx(k, Eltenia.jib(k).ns) = Kx(k, Eltenia.jib(k).ns - 1)
                Ky(k, Eltenia.jib(k).ns) = Int((y_max + 999) * pd.scl)
                If k = .kjk.k_n - 1 Then
                    Kx(k + 1, Eltenia.jib(k).ns) = Kx(k + 1, Eltenia.jib(k).ns - 1)
                    Ky(k + 1, Eltenia.jib(k).ns) = Int((y_max + 999) * pd.scl)
                End If
            Next

            For k = 0 To Eltenia.kjk.k_n - 1
                For ii = 0 To Eltenia.jib(k).ns - 1
                    ' Each quad runs from the top boundary ii to the next boundary of column k.
                    ' For the last row the lower-right x repeats the row's own right edge, which
                    ' gives a vertical side down to the off-screen bottom.
                    ReDim Preserve Pc(3)
                    lx1 = Kx(k, ii) : ly1 = Ky(k, ii)
                    Pc(0) = New Point(lx1, ly1)
                    lx1 = Kx(k + 1, ii) : ly1 = Ky(k, ii)
                    Pc(1) = New Point(lx1, ly1)
                    lx1 = If(ii = Eltenia.jib(k).ns - 1, Kx(k + 1, ii), Kx(k + 1, ii + 1)) : ly1 = Ky(k, ii + 1)
                    Pc(2) = New Point(lx1, ly1)
                    lx1 = Kx(k, ii + 1) : ly1 = Ky(k, ii + 1)
                    Pc(3) = New Point(lx1, ly1)
                    ' A brush is made and disposed for each band. Equal BrushNum values give equal
                    ' colours.
                    Dim ColorR As New SolidBrush(Ds_Color(Eltenia.jib(k).BrushNum(ii)))
                    Pic_bm.FillPolygon(ColorR, Pc, FillMode.Winding)
                    ColorR.Dispose()
                Next
            Next

            ' Label x per column: 10 px for column 0, and the pixel x of the middle of sa(k) for
            ' the others. Kh(k_n, ii) is fixed at 70 px left of the right border and places the
            ' last column's depth texts.
            For k = 0 To .kjk.k_n - 1
                For ii = 0 To Eltenia.jib(k).ns - 1
                    If k = 0 Then
                        Kh(k, ii) = 10
                    Else

                        sx = Eltenia.jbk.xx(0)
                        For i = 0 To k
                            If i = k Then
                                sx += .kus.sa(i) / 2
                            Else
                                sx += .kus.sa(i)
                            End If
                        Next
                        Kh(k, ii) = Int((sx - x_min) * pd.scl)

                    End If
                    Kh(Eltenia.kjk.k_n, ii) = zx_max - 70
                Next
            Next

            For k = 0 To .kjk.k_n - 1
                For ii = 0 To Eltenia.jib(k).ns - 1
                    ly1 = Int((y_max - Eltenia.jib(k).hh(ii)) * pd.scl)
                    If ii = 0 Then
                        ' The top boundary of each column is solid white, and deeper boundaries
                        ' are red dotted.
                        Pic_bm.DrawLine(Pens.White, Kx(k, ii), ly1, Kx(k + 1, ii), ly1)
                    Else
                        Pic_bm.DrawLine(Pn_red, Kx(k, ii), ly1, Kx(k + 1, ii), ly1)
                    End If
                    ' Negative depths carry their own minus sign, while others get an explicit '+'
                    ' from the format string.
                    If Eltenia.jib(k).hh(ii) < 0 Then
                        Sname = ValToStr(Eltenia.jib(k).hh(ii), "0.000", 7)
                    Else
                        Sname = ValToStr(Eltenia.jib(k).hh(ii), "+0.000", 7)
                    End If
                    If k = Eltenia.kjk.k_n - 1 Then
                        Pic_bm.DrawString(Sname, fnt, Brushes.Lime, Kh(Eltenia.kjk.k_n, ii) - 2, ly1 - Text_Step)
                    Else
                        Pic_bm.DrawString(Sname, fnt, Brushes.Lime, Kh(k, ii) - 2, ly1 - Text_Step)
                    End If
                    ' The text sits in the middle of the band, or 10 px below the boundary for the
                    ' last band.
                    If ii < Eltenia.jib(k).ns - 1 Then
                        ly2 = Int((y_max - Eltenia.jib(k).hh(ii + 1)) * pd.scl)
                        Ly = ly1 / 2 + ly2 / 2
                    Else
                        Ly = ly1 + 10
                    End If

                    ' A band text is skipped when the band is under 30 px (2 × Text_Step) high,
                    ' except for the last band. Example: boundaries at 100 and 120 px leave 20 px,
                    ' so no text is drawn. OrElse keeps the last band from reading an ly2 left
                    ' over from the previous row.
                    If (ii = Eltenia.jib(k).ns - 1) OrElse Not (ly2 - ly1 < Text_Step * 2) Then
                        ' c0 within 0.0001 of zero shows only N with one decimal. With kuk.dsw=3
                        ' and nn nonzero, N is appended to the C text. Otherwise only the C text
                        ' is shown, e.g. c0=10 and kk=2.5 give "C=10.00+2.50Z".
                        If Math.Abs(Eltenia.jib(k).c0(ii) - 0) < 0.0001 Then Sname = "N=" & Format(Eltenia.jib(k).nn(ii), "0.0") Else If (Eltenia.kuk.dsw = 3) And (Eltenia.jib(k).nn(ii) <> 0) Then Sname = "C=" & Format(Eltenia.jib(k).c0(ii), "0.00") & "+" & Format(Eltenia.jib(k).kk(ii), "0.00") & "Z , N=" & Format(Eltenia.jib(k).nn(ii), "0") Else Sname = "C=" & Format(Eltenia.jib(k).c0(ii), "0.00") & "+" & Format(Eltenia.jib(k).kk(ii), "0.00") & "Z"

                        ' With one column the band text starts at x 10. Otherwise it starts midway
                        ' between this column's label x and the next one, or the right-hand label
                        ' position for the last column.
                        If Not Eltenia.kjk.k_n = 1 Then
                            If k = Eltenia.kjk.k_n - 1 Then
                                Lx = (Kh(k, ii) + Kh(Eltenia.kjk.k_n, ii)) * 0.5
                                Pic_bm.DrawString(Sname, fnt, Brushes.Yellow, CType(Lx, Single), CType(Ly - Text_Step * 0.5, Single))
                            Else
                                Lx = (Kh(k, ii) + Kh(k + 1, ii)) * 0.5
                                Pic_bm.DrawString(Sname, fnt, Brushes.Yellow, CType(Lx, Single), CType(Ly - Text_Step * 0.5, Single))
                            End If
                        Else
                            Pic_bm.DrawString(Sname, fnt, Brushes.Yellow, CType(10, Single), CType(Ly - Text_Step * 0.5, Single))
                        End If
                    End If
                Next
            Next

            ReDim Preserve Pc(ii)

            ' 桁の側面
            For r = 1 To PW_np - 1
                ii = 0
                ' First pass: only Pcw 0 groups (the outline and the groups without a style) are
                ' filled, with their member points taken in slot order. They are painted before
                ' the coloured groups so that those cover them.
                If (Pcw(r) = 0) Then
                    ' The bound is inclusive, so slot Kzh.np is tested too.
                    For k = 0 To Kzh.np
                        If Kzh.SW(k, r) = r Then
                            ReDim Preserve Pc(ii)
                            Px = Kzh.x(k)
                            Py = Kzh.y(k)
                            lx1 = Int((Px - x_min) * pd.scl)
                            ly1 = Int((y_max - Py) * pd.scl)
                            Pc(ii) = New Point(lx1, ly1)
                            ii += 1
                        End If
                    Next
                    If (Pcw(r) = 0) Then
                        Pic_bm.FillPolygon(Brushes.DimGray, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 1) Then
                        Pic_bm.FillPolygon(Brushes.DeepSkyBlue, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 2) Then
                        Pic_bm.FillPolygon(Brushes.DodgerBlue, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 3) Then
                        Pic_bm.FillPolygon(Brushes.DarkTurquoise, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 4) Then
                        Pic_bm.FillPolygon(Brushes.SteelBlue, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 5) Then
                        Pic_bm.FillPolygon(Brushes.DarkGray, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 6) Then
                        Pic_bm.FillPolygon(Brushes.BlueViolet, Pc, FillMode.Winding)
                    End If
                End If
            Next

            ' 断面補描
            For r = 1 To PW_np - 1
                ii = 0
                ' Second pass: coloured groups, styles 1 to 6.
                If (Pcw(r) = 1) Or _
                    (Pcw(r) = 2) Or _
                    (Pcw(r) = 3) Or _
                    (Pcw(r) = 4) Or _
                    (Pcw(r) = 5) Or _
                    (Pcw(r) = 6) Then
                    For k = 0 To Kzh.np
                        If Kzh.SW(k, r) = r Then
                            ReDim Preserve Pc(ii)
                            Px = Kzh.x(k)
                            Py = Kzh.y(k)
                            lx1 = Int((Px - x_min) * pd.scl)
                            ly1 = Int((y_max - Py) * pd.scl)
                            Pc(ii) = New Point(lx1, ly1)
                            ii += 1
                        End If
                    Next
                    ' A two-point group (a width pair) is completed from the first group r' < r
                    ' with the same Kcw. It takes up to two points of that group that lie lower on
                    ' screen than Pc(0). Example: the k=0 width pair (Kcw 1) borrows from the k=0
                    ' offset-point group. Without a match the search ends with k = r, and the
                    ' group's own points are scanned again.
                    If Pc.Length = 2 Then
                        For k = 0 To r - 1
                            If Kcw(k) = Kcw(r) Then Exit For
                        Next
                        Nsp = k
                        For k = 0 To Kzh.np
                            If Kzh.SW(k, Nsp) = Nsp Then
                                ReDim Preserve Pc(ii)
                                Px = Kzh.x(k)
                                Py = Kzh.y(k)
                                lx1 = Int((Px - x_min) * pd.scl)
                                ly1 = Int((y_max - Py) * pd.scl)
                                If ly1 > Pc(0).Y Then
                                    Pc(ii) = New Point(lx1, ly1)
                                    ii += 1
                                End If
                                If ii = 4 Then Exit For
                            End If
                        Next
                    End If

                    ' For styles 1 to 4 the last two corners trade places, so the polygon runs
                    ' through them in the reverse order.
                    If Pc.Length > 3 Then
                        If (Pcw(r) = 1) Or _
                            (Pcw(r) = 2) Or _
                            (Pcw(r) = 3) Or _
                            (Pcw(r) = 4) Then
                            p1 = Pc(2) : Pc(2) = Pc(3) : Pc(3) = p1
                        End If
                    End If

                    If (Pcw(r) = 0) Then
                        Pic_bm.FillPolygon(Brushes.DimGray, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 1) Then
                        Pic_bm.FillPolygon(Brushes.DeepSkyBlue, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 2) Then
                        Pic_bm.FillPolygon(Brushes.DodgerBlue, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 3) Then
                        Pic_bm.FillPolygon(Brushes.DarkTurquoise, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 4) Then
                        Pic_bm.FillPolygon(Brushes.SteelBlue, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 5) Then
                        Pic_bm.FillPolygon(Brushes.DarkGray, Pc, FillMode.Winding)
                    ElseIf (Pcw(r) = 6) Then
                        Pic_bm.FillPolygon(Brushes.BlueViolet, Pc, FillMode.Winding)
                    End If
                End If
            Next

            '外形線描画 -------------------------------------------------- 
            With Eltenia
                For k = 0 To Kln.nl - 1
                    ' Categories hidden by sw are skipped. Only segments for which funCal_lsoto,
                    ' given the endpoints and the window, returns 0 are drawn.
                    If (sw = 0 And Kln.SW(k) = 2) Then Continue For
                    If (sw = 1 And Kln.SW(k) = 1) Then Continue For


                    Px = Kzh.x(Kln.ps(k))
                    Py = Kzh.y(Kln.ps(k))
                    Qx = Kzh.x(Kln.pe(k))
                    Qy = Kzh.y(Kln.pe(k))
                    If CalTool.funCal_lsoto(Px, Py, Qx, Qy, x_min, y_min, x_max, y_max) = 0 Then

                        lx1 = Int((Px - x_min) * pd.scl)
                        ly1 = Int((y_max - Py) * pd.scl)

                        lx2 = Int((Qx - x_min) * pd.scl)
                        ly2 = Int((y_max - Qy) * pd.scl)

                        ' Only tp 0, 2 and 3 have a pen; lines with other tp values are not drawn.
                        If Kln.tp(k) = 0 Then
                            Pic_bm.DrawLine(Pens.White, lx1, ly1, lx2, ly2)
                        ElseIf Kln.tp(k) = 2 Then
                            Pic_bm.DrawLine(Pn_limgt_blue, lx1, ly1, lx2, ly2)
                        ElseIf Kln.tp(k) = 3 Then
                            Pic_bm.DrawLine(Pn_blue, lx1, ly1, lx2, ly2)
                        End If

                        ' A category 3 line is labelled at its end point with the y of the slot
                        ' just before its start. Mk_CWall_xy places each such start slot right
                        ' after the point whose elevation should be shown.
                        If Kln.SW(k) = 3 Then
                            Sname = Format(Kzh.y(Kln.ps(k) - 1), "0.000")
                            Pic_bm.DrawString(Sname, fnt, Brushes.White, lx2 + CType(Text_Step / 2, Single), ly2 - CType(Text_Step / 2, Single))

                        End If

                    End If

                Next

                ' Each name is padded to the same width. The fourth comes from wnm, padded or cut
                ' to 8 characters.
                Wname(0) = "H.H.W.L "
                Wname(1) = "H.W.L   "
                Wname(2) = "L.W.L   "
                Wname(3) = (Left(.kjk.wnm & "        ", 8))

                ' Water lines run from 135 px (18 × 15 / 2) left of the right border to 8 px from
                ' it. Ksw(k)=3 hides line k.
                lx1 = zx_max - (Text_Step * 18 / 2)
                For k = 0 To 3

                    If Eltenia.kjk.Ksw(k) <> 3 Then
                        ly1 = Int((y_max - Eltenia.kjk.wtl(k)) * pd.scl)
                        Pic_bm.DrawLine(Pens.Cyan, lx1, ly1, zx_max - 8, ly1)
                        If Eltenia.kjk.wtl(k) < 0 Then
                            Sname = Wname(k) + ValToStr(Eltenia.kjk.wtl(k), "0.000", 7)
                        Else
                            Sname = Wname(k) + ValToStr(Eltenia.kjk.wtl(k), "+0.000", 7)
                        End If
                        Pic_bm.DrawString(Sname, fnt, Brushes.Cyan, CType(lx1 + Text_Step / 2, Single), CType(ly1 - Text_Step, Single))
                    End If
                Next

                For k = 0 To 3

                    ' The fourth level is skipped when it equals lv(4), and the third is skipped
                    ' whenever bsw is nonzero.
                    If k = 3 AndAlso .kjk.lv(3) = .kjk.lv(4) Then Exit For
                    If k = 2 And .kjk.bsw <> 0 Then Continue For

                    ' Each level mark ends 8 px left of the first outline point and is about 75 px
                    ' long, with its text just above it.
                    lx1 = Int((.jbk.xx(0) - x_min) * pd.scl) - (8 + Text_Step * 9 / 2)
                    ly1 = Int((y_max - .kjk.lv(k)) * pd.scl)
                    lx2 = Int((.jbk.xx(0) - x_min) * pd.scl) - 8
                    ly2 = ly1
                    Pic_bm.DrawLine(Pens.White, lx1, ly1, lx2, ly1)
                    If .kjk.lv(k) < 0 Then
                        Sname = ValToStr(.kjk.lv(k), "0.000", 7)
                    Else
                        Sname = ValToStr(.kjk.lv(k), "+0.000", 7)
                    End If
                    Pic_bm.DrawString(Sname, fnt, Brushes.White, CType(lx1, Single), CType(ly1 - Text_Step, Single))
                Next
                For k = 0 To .kjk.k_n - 1
                    ' The elevation of slot np+1 of each k block is printed just right of that
                    ' point.
                    Px = Kzh.x(kzh_np(k))
                    Py = Kzh.y(kzh_np(k))
                    lx1 = Int((Px - x_min) * pd.scl)
                    ly1 = Int((y_max - Py) * pd.scl)
                    Sname = Format(Py, "0.000")
                    Pic_bm.DrawString(Sname, fnt, Brushes.White, CType(lx1 + Text_Step, Single), CType(ly1 - Text_Step / 2, Single))
                Next k
            End With
        End With
        ' Disposes the pens, the brush and the font created above. The stock Pens and Brushes used
        ' here are not disposed.
        Pn_red.Dispose()
        Pn_limgt_blue.Dispose()
        Pn_blue.Dispose()
        Br.Dispose()
        fnt.Dispose()
    End Sub
    ''' <summary>
    ''' Gives each soil layer a Ds_Color index, so that layers with equal c0, kk, fsw, Ksw, nn, kh
    ''' and ee share one colour across all spans. The array is passed ByVal, but that copies only
    ''' the array reference, so the numbers land in Eltenia.jib, where Mk_CWall_Disp reads them.
    ''' </summary>
    Private Sub Set_Dos_BrushNumber(ByVal jib() As jiban)
        Dim i_no As Integer = 0
        Dim k, ii, m, j As Integer

        For k = 0 To Eltenia.kjk.k_n - 1
            For ii = 0 To jib(k).ns - 1
                ' -1 marks a layer that has no index yet. Only marked entries take part in the
                ' comparison below.
                jib(k).BrushNum(ii) = -1
            Next
        Next

        For k = 0 To Eltenia.kjk.k_n - 1
            ii = 0
            Do While ii < jib(k).ns
                If jib(k).BrushNum(ii) = -1 Then
                    jib(k).BrushNum(ii) = i_no
                    For m = 0 To Eltenia.kjk.k_n - 1
                        For j = 0 To jib(m).ns - 1
                            If (jib(m).BrushNum(j) <> -1) Then
                                If (jib(k).c0(ii) = jib(m).c0(j)) And _
                                    (jib(k).kk(ii) = jib(m).kk(j)) And _
                                    (jib(k).fsw(ii) = jib(m).fsw(j)) And _
                                    (jib(k).Ksw(ii) = jib(m).Ksw(j)) And _
                                    (jib(k).nn(ii) = jib(m).nn(j)) And _
                                    (jib(k).kh(ii) = jib(m).kh(j)) And _
                                    (jib(k).ee(ii) = jib(m).ee(j)) Then
                                    jib(k).BrushNum(ii) = jib(m).BrushNum(j)
                                End If

                            End If
                        Next
                    Next
                    ii += 1
                    ' i_no grows only when the layer kept the fresh number. Example: span 0
                    ' layers A, B and span 1 layers A, C get 0, 1, 0 and 2. The largest index must
                    ' stay below 50, the size of Ds_Color.
                    If jib(k).BrushNum(ii - 1) = i_no Then i_no += 1
                Else
                    ii += 1
                End If

            Loop
        Next
    End Sub
    ''' <summary>
    ''' Zooms in to a rectangle given by two pixel corners. The corners are turned into model
    ''' coordinates and sorted into min/max, and a small margin is added. Example: with scl=20,
    ''' x_min=0 and y_max=12.5, the corners (100,50) and (300,250) map to (5,10) and (15,0). Both
    ''' spans are 10, so the margin is 1 % each side, giving x 4.9..15.1 and y -0.1..10.1.
    ''' </summary>
    Public Sub Big_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)
        Dim x_min1, x_max1 As Double
        Dim y_min1, y_max1 As Double
        Dim kx1, ky1 As Double
        Dim kx2, ky2 As Double
        ' A scale of zero or less means no scaling has been set up yet, and nothing changes.
        If pd.scl <= 0 Then Exit Sub
        kx1 = (gxa - zx_min) / pd.scl + x_min
        ky1 = -(gya - zy_min) / pd.scl + y_max
        kx2 = (gxb - zx_min) / pd.scl + x_min
        ky2 = -(gyb - zy_min) / pd.scl + y_max
        ' A drag under 0.3 model units on either axis changes nothing, which stops tiny or
        ' accidental boxes from zooming.
        If (Math.Abs(kx1 - kx2) < 0.3) Or (Math.Abs(ky1 - ky2) < 0.3) Then Exit Sub
        If kx1 < kx2 Then
            x_max = kx2
            x_min = kx1
        Else
            x_max = kx1
            x_min = kx2
        End If
        If ky1 < ky2 Then
            y_max = ky2
            y_min = ky1
        Else
            y_max = ky1
            y_min = ky2
        End If

        ' Spans under 10 get a fixed 0.1 margin, and wider spans get 1 % of their width.
        If (x_max - x_min) < 10 Then
            x_max1 = x_max + 0.1
            x_min1 = x_min - 0.1
        Else
            x_max1 = x_max + (x_max - x_min) * 0.01
            x_min1 = x_min - (x_max - x_min) * 0.01
        End If

        If (y_max - y_min) < 10 Then
            y_max1 = y_max + 0.1
            y_min1 = y_min - 0.1
        Else
            y_max1 = y_max + (y_max - y_min) * 0.01
            y_min1 = y_min - (y_max - y_min) * 0.01
        End If

        x_min = x_min1
        y_min = y_min1
        x_max = x_max1
        y_max = y_max1
    End Sub
    ''' <summary>
    ''' Zooms out about the current centre by the factor 1/rate, where rate is the smaller of the
    ''' box-to-window size ratios. The distances from the box centre to the window edges are scaled
    ''' by 1/rate around the old centre. Example: window 0..20 × 0..10 with box 7.5..12.5 × 2.5..7.5
    ''' gives rate1=0.25, rate2=0.5 and rate=0.25. The new window is x -30..50 and y -15..25.
    ''' </summary>
    Public Sub Small_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer)
        Dim kx1, ky1 As Double
        Dim kx2, ky2 As Double
        Dim kx3, ky3 As Double
        Dim tx, ty As Double
        Dim dx1, dx2, dy1, dy2, rate1, rate2, rate As Double
        If pd.scl <= 0 Then Exit Sub
        kx1 = (gxa - zx_min) / pd.scl + x_min
        ky1 = -(gya - zy_min) / pd.scl + y_max
        kx2 = (gxb - zx_min) / pd.scl + x_min
        ky2 = -(gyb - zy_min) / pd.scl + y_max
        ' Boxes under 0.01 model units on either axis change nothing, which also keeps rate away
        ' from zero.
        If (Math.Abs(kx1 - kx2) < 0.01) Or (Math.Abs(ky1 - ky2) < 0.01) Then Exit Sub
        tx = (kx1 + kx2) / 2
        ty = (ky1 + ky2) / 2
        kx3 = (x_min + x_max) / 2
        ky3 = (y_min + y_max) / 2
        dx1 = tx - x_min
        dx2 = x_max - tx
        dy1 = ty - y_min
        dy2 = y_max - ty
        rate1 = Math.Abs(kx1 - kx2) / (x_max - x_min)
        rate2 = Math.Abs(ky1 - ky2) / (y_max - y_min)
        If rate1 < rate2 Then rate = rate1 Else rate = rate2
        If kx1 < kx2 Then
            x_max = kx3 + dx2 / rate
            x_min = kx3 - dx1 / rate

        Else
            x_max = kx3 + dx2 / rate
            x_min = kx3 - dx1 / rate

        End If
        If ky1 < ky2 Then
            y_max = ky3 + dy2 / rate
            y_min = ky3 - dy1 / rate

        Else
            y_max = ky3 + dy2 / rate
            y_min = ky3 - dy1 / rate
        End If

    End Sub
    ''' <summary>
    ''' Pixel to model, inverse of KzToGz when zx_min and zy_min are 0. Example: scl=20, x_min=0 and
    ''' y_max=12.5 turn pixel (100,50) into (5,10).
    ''' </summary>
    Public Sub GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
        kx = (Gx - zx_min) / pd.scl + x_min
        ky = -(Gy - zy_min) / pd.scl + y_max
    End Sub
    ''' <summary>
    ''' Model to pixel, with Int rounding down. Example: with scl=20, x_min=0 and y_max=12.5, (5,10)
    ''' gives (100,50).
    ''' </summary>
    Public Sub KzToGz(ByVal kx As Double, ByVal ky As Double, ByRef Gx As Integer, ByRef Gy As Integer)
        Gx = Int((kx - x_min) * pd.scl)
        Gy = Int((y_max - ky) * pd.scl)
    End Sub

    ''' <summary>
    ''' Fills the 50 slots (0 to 49) that BrushNum can select. It must run before the first
    ''' Mk_CWall_Disp, which indexes Ds_Color.
    ''' </summary>
    Public Sub Set_Color()
        Dim j As Integer
        Dim k As Integer
        '   グラフィックス初期処理 ------------------------------------------------------

        ReDim Ds_Color(49)

        '   色の設定 (NO.0-49) ----------------------------------------------------------

        j = 0
        ' Alpha 165 on every entry keeps the band fills partly see-through. j advances once per
        ' entry and ends at 50.
        k = 165
        Ds_Color(j) = Color.FromArgb(k, 255, 127, 39) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 181, 230, 29) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 255, 201, 14) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 153, 217, 234) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 185, 122, 87) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 112, 146, 190) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 168, 84, 0) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 0, 168, 249) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 226, 206, 109) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 0, 255, 128) : j = j + 1

        Ds_Color(j) = Color.FromArgb(k, 255, 155, 89) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 205, 238, 104) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 255, 215, 74) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 185, 230, 240) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 202, 154, 128) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 149, 173, 206) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 223, 112, 0) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 79, 198, 255) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 232, 216, 140) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 104, 255, 180) : j = j + 1

        Ds_Color(j) = Color.FromArgb(k, 227, 91, 0) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 159, 205, 22) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 227, 176, 0) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 111, 201, 223) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 154, 97, 63) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 85, 124, 179) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 128, 64, 0) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 0, 128, 192) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 219, 193, 74) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 0, 234, 117) : j = j + 1

        Ds_Color(j) = Color.FromArgb(k, 255, 198, 159) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 234, 248, 190) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 255, 236, 168) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 217, 241, 247) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 224, 196, 180) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 201, 214, 231) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 242, 186, 90) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 168, 226, 255) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 239, 228, 176) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 162, 255, 208) : j = j + 1

        Ds_Color(j) = Color.FromArgb(k, 189, 75, 0) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 132, 169, 18) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 179, 138, 0) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 67, 184, 214) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 112, 70, 46) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 64, 98, 145) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 98, 49, 0) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 0, 91, 136) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 199, 171, 39) : j = j + 1
        Ds_Color(j) = Color.FromArgb(k, 0, 176, 88) : j = j + 1
    End Sub
End Module
