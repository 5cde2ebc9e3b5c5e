' Generates a three.js scene script from the program's shared pile, footing and curtain-wall data,
' then opens a page in the browser. Dsp_Web_MSK is the entry point: it calls Save_MSK_JS to write
' ELTENIA_SI4.js, and asks the shell to open index.html only when that returns 0. Save_MSK_JS only
' reads the Eltenia module's kjk, kus, jbk and cwl data. It scales most lengths by 100, formats
' them with three decimals and emits one init function that builds the renderer, camera, piles,
' extruded footing, optional curtain wall and lights. The emitted code calls helper functions such
' as set_create_pile from the scripts it adds with document.write.
Imports System.IO
Imports System.Runtime.InteropServices

Module Msk_java

    ''' <summary>
    ''' Plain value type for one 3D point, with X, Y and Z held in single precision.
    ''' </summary>
    Structure zahyo_3D_data
        Dim X As Single
        Dim Y As Single
        Dim Z As Single
    End Structure
    ''' <summary>
    ''' Writes the scene script and then launches the page, in that order.
    ''' </summary>
    Sub Dsp_Web_MSK()
        ' Both file names are relative, so they resolve against the process's current directory. A
        ' failed save returns 1 here, so the browser is not launched and the user sees only the
        ' message box.
        If Save_MSK_JS("ELTENIA_SI4.js") <> 0 Then Exit Sub
        Dim lpFile As String = "index.html"
        Dim hwnd As Integer = GetDesktopWindow()
        ' With the "open" verb the shell starts the program associated with .html files. 5 is the
        ' Win32 SW_SHOW command, and the desktop window handle acts as the owner window.
        ShellExecute(hwnd, "open", lpFile, Nothing, Nothing, 5)

    End Sub
    ''' <summary>
    ''' Builds the three.js script line by line and writes it to SaveFileName. Every exception is
    ''' caught and shown, and the function returns 0 on success and 1 if writing failed. If a step fails
    ''' part-way, the Using block still closes the file, so it keeps whatever was already written.
    ''' </summary>
    Private Function Save_MSK_JS(ByVal SaveFileName As String)
        Dim cx = New Double(1) {}
        Dim i As Integer
        Try
            ' False overwrites any existing file instead of appending to it. Shift-JIS is used
            ' because the emitted JavaScript carries Japanese comment text.
            Using writer As New StreamWriter(SaveFileName,
             False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim strx As String
                Dim xp, yp, kp As Double
                Dim ss As Double
                ' init is registered for the load event, so #myCanvas and the helper scripts added
                ' below already exist when it runs.
                strx = "window.addEventListener('load', init);"
                writer.WriteLine(strx)
                ' document.write inserts these script tags while the page is still parsing, so
                ' their functions are defined before the load event calls init.
                strx = "document.write(""<script src=\""three.min.js\""></script>"");"
                writer.WriteLine(strx)
                strx = "document.write(""<script src=\""three.js\""></script>"");"
                writer.WriteLine(strx)
                strx = "document.write(""<script src=\""OrbitControls.js\""></script>"");"
                writer.WriteLine(strx)
                strx = "document.write(""<script src=\""PolyCube_Geometry.js\""></script>"");"
                writer.WriteLine(strx)
                strx = "document.write(""<script src=\""PolyPlane4_Geometry.js\""></script>"");"
                writer.WriteLine(strx)
                strx = "document.write(""<script src=\""Pile_Geometry.js\""></script>"");"
                writer.WriteLine(strx)
                strx = "document.write(""<script src=\""CurtainWall_Geometry.js\""></script>"");"
                writer.WriteLine(strx)

                strx = ""
                writer.WriteLine(strx)

                strx = "function init() {"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                strx = "// レンダラーを作成"
                writer.WriteLine(strx)
                strx = "  const renderer = new THREE.WebGLRenderer({"
                writer.WriteLine(strx)
                strx = "    canvas: document.querySelector('#myCanvas'),"
                writer.WriteLine(strx)
                strx = "    antialias: true"
                writer.WriteLine(strx)
                strx = "  });"
                writer.WriteLine(strx)
                strx = "  renderer.setPixelRatio(window.devicePixelRatio);"
                writer.WriteLine(strx)
                strx = "  renderer.setClearColor(0xffffff);"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                strx = "  // シーンを作成"
                writer.WriteLine(strx)
                strx = "  const scene = new THREE.Scene();"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                strx = "// 座標軸を表示"
                writer.WriteLine(strx)
                strx = "var axes = new THREE.AxisHelper(150);"
                writer.WriteLine(strx)
                strx = "scene.add(axes);"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                strx = "  // カメラを作成"
                writer.WriteLine(strx)
                ' The 1.0 aspect is only a starting value that onResize replaces. The far plane of
                ' 100000 comfortably covers the camera distance of 10000 set below.
                strx = "  const camera = new THREE.PerspectiveCamera(45, 1.0, 1, 100000);"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                ' Damping only takes effect when controls.update() runs every frame, and the
                ' emitted tick function does that.
                strx = "  var controls = new THREE.OrbitControls(camera);"
                writer.WriteLine(strx)
                ' The camera sits on the negative z axis, 10000 units from the origin, and orbits
                ' around the origin.
                strx = "  controls.object.position.set(  0 ,   0, -10000);"
                writer.WriteLine(strx)
                strx = "  controls.target=new THREE.Vector3(  0 ,   0 ,   0 )"
                writer.WriteLine(strx)
                strx = "  controls.enableDamping = true;"
                writer.WriteLine(strx)
                strx = "  controls.dampingFactor = 0.2;"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)


                ' Emits one pile per index from 0 to k_n - 1, so k_n = 0 emits no piles. Every kus
                ' array read here must hold at least k_n entries.
                For i = 0 To Eltenia.kjk.k_n - 1
                    Dim kk, x, y, xp2 As Double
                    Dim ktp, ktp2 As Integer

                    kk = Eltenia.kus.sg(i)
                    x = Eltenia.kus.sb(i) - Eltenia.kus.sc(i)
                    ' A tl value below 0.00001 counts as absent and gives y = 0. Otherwise y is sb
                    ' - tl; for example, sb = 10 and tl = 3 give y = 7, written as 700.000.
                    If Eltenia.kus.tl(i) < 0.00001 Then
                        y = 0.0
                    Else
                        y = Eltenia.kus.sb(i) - Eltenia.kus.tl(i)
                    End If

                    xp2 = Eltenia.kus.sd(i)

                    ' Both type values are lowered by one, so a stored 1 is written as 0.
                    ktp = Eltenia.kus.tp(i) - 1
                    ktp2 = Eltenia.kus.tp2(i) - 1
                    ' ss is a running total that starts at the Double default of 0, so each pile
                    ' gets the sum of sa up to and including itself. For example, sa values 1.0
                    ' then 1.5 are written as 100.000 and 250.000.
                    ss = ss + Eltenia.kus.sa(i)

                    ' yp and kp are the same on every pass. kp is half of knk, so knk = 1.2 writes
                    ' 60.000 for every pile.
                    yp = Eltenia.kjk.lv(1)
                    kp = Eltenia.kus.knk / 2.0

                    ' Kei_sw = 0 emits a round pile through set_create_pile, and any other value
                    ' emits an H pile. Both calls end with the same ss, yp, kp and constant 1
                    ' arguments.
                    If Eltenia.kjk.Kei_sw = 0 Then
                        ' kk, ta and tb are divided by 10, while lengths are multiplied by 100.
                        ' For example, sb = 10, sc = 2 and tl = 3 give the arguments 200.000,
                        ' 800.000 and 700.000 for sc, x and y.
                        strx = "var Cylinder=set_create_pile(" & StrTool.ValToStr(kk / 10.0, "##0.000") _
                             & "," & StrTool.ValToStr(Eltenia.kus.ta(i) / 10.0, "##0.000") _
                             & "," & StrTool.ValToStr(Eltenia.kus.tb(i) / 10.0, "##0.000") _
                             & "," & StrTool.ValToStr(Eltenia.kus.sc(i) * 100.0, "##0.000") _
                             & "," & StrTool.ValToStr(x * 100.0, "##0.000") _
                             & "," & StrTool.ValToStr(y * 100.0, "##0.000") _
                             & "," & StrTool.ValToStr(xp2, "##0.000") _
                             & "," & StrTool.ValToStr(ktp, "0") _
                             & "," & StrTool.ValToStr(ktp2, "0") _
                             & "," & StrTool.ValToStr(ss * 100.0, "##0.000") _
                             & "," & StrTool.ValToStr(yp * 100.0, "##0.000") _
                             & "," & StrTool.ValToStr(kp * 100.0, "##0.000") _
                             & "," & StrTool.ValToStr(1, "0") _
                             & ");"

                        writer.WriteLine(strx)
                        ' Each pass redeclares var Cylinder, which JavaScript allows. Adding it to
                        ' the scene straight away keeps every pile mesh even though the variable
                        ' is reused.
                        strx = "scene.add(Cylinder);"
                        writer.WriteLine(strx)
                    Else
                        ' H, B, t1 (web) and t2 (flange) in mm are divided by 10; sHk is the setting direction.
                        strx = "var Cylinder=set_create_Hpile(" & StrTool.ValToStr(Eltenia.kus.H(i) / 10.0, "##0.000") _
                             & "," & StrTool.ValToStr(Eltenia.kus.B(i) / 10.0, "##0.000") _
                             & "," & StrTool.ValToStr(Eltenia.kus.t1(i) / 10.0, "##0.000") _
                             & "," & StrTool.ValToStr(Eltenia.kus.t2(i) / 10.0, "##0.000") _
                             & "," & StrTool.ValToStr(Eltenia.kus.sc(i) * 100.0, "##0.000") _
                             & "," & StrTool.ValToStr(x * 100.0, "##0.000") _
                             & "," & StrTool.ValToStr(xp2, "##0.000") _
                             & "," & StrTool.ValToStr(Eltenia.kus.sHk(i), "0") _
                             & "," & StrTool.ValToStr(ss * 100.0, "##0.000") _
                             & "," & StrTool.ValToStr(yp * 100.0, "##0.000") _
                             & "," & StrTool.ValToStr(kp * 100.0, "##0.000") _
                             & "," & StrTool.ValToStr(1, "0") _
                             & ");"
                        writer.WriteLine(strx)
                        strx = "scene.add(Cylinder);"
                        writer.WriteLine(strx)
                    End If

                Next i

                strx = ""
                writer.WriteLine(strx)

                ' The extrusion depth is knk * 100, twice the kp value passed to each pile; for
                ' example, knk = 1.2 gives an amount of 120.000 against a kp of 60.000.
                strx = "var options_jbk = {"
                writer.WriteLine(strx)
                strx = "    amount: " & StrTool.ValToStr(Eltenia.kus.knk * 100.0, "##0.000") & ","
                writer.WriteLine(strx)
                strx = "    bevelThickness: 0,"
                writer.WriteLine(strx)
                strx = "    bevelSize: 0,"
                writer.WriteLine(strx)
                strx = "    bevelSegments: 40,"
                writer.WriteLine(strx)
                strx = "    bevelEnabled: false,"
                writer.WriteLine(strx)
                strx = "    curveSegments: 40,"
                writer.WriteLine(strx)
                strx = "    steps: 1"
                writer.WriteLine(strx)
                strx = "};"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                ' draw_jbk and createMesh_c are declared further down inside init. JavaScript
                ' hoists function declarations, so this earlier call still works.
                strx = "var shapeGeometry = createMesh_c(new THREE.ExtrudeGeometry(draw_jbk(), options_jbk));"
                writer.WriteLine(strx)
                strx = "scene.add(shapeGeometry);"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)

                ' The outline starts at (0, lv(1) * 100) and adds one straight segment for each
                ' jbk point, giving the footing profile that is extruded above.
                strx = "function draw_jbk() {"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                strx = " // create a basic shape"
                writer.WriteLine(strx)
                strx = "var shape = new THREE.Shape();"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                strx = "var bx = " & StrTool.ValToStr(0, "0") & ";"
                writer.WriteLine(strx)
                ' This value uses three decimals, like the values used
                ' elsewhere. It must match the yp level passed to the piles.
                strx = "var by = " & StrTool.ValToStr(Eltenia.kjk.lv(1) * 100.0, "##0.000") & ";"
                writer.WriteLine(strx)
                strx = " // startpoint"
                writer.WriteLine(strx)
                strx = "shape.moveTo(bx, by);"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                ' With np = 0 the shape holds only its start point.
                For i = 0 To Eltenia.jbk.np - 1
                    ' The x offsets are negated, and both offsets are scaled by 100 relative to
                    ' the start point. They use default number formatting, not the three-decimal
                    ' format; for example, xx = 1.5 and yy = 0.5 give "shape.lineTo(bx + -150, by
                    ' + 50);".
                    strx = "shape.lineTo(bx + " & (-1) * Eltenia.jbk.xx(i) * 100.0 & ", by + " & Eltenia.jbk.yy(i) * 100.0 & ");"
                    writer.WriteLine(strx)
                Next i
                strx = ""
                writer.WriteLine(strx)
                strx = "return shape;"
                writer.WriteLine(strx)
                strx = "}"
                writer.WriteLine(strx)

                ' Wraps the footing geometry in a grey Phong material with opacity 0.3, so the
                ' piles inside stay visible. It builds the mesh through
                ' SceneUtils.createMultiMaterialObject with a one-item material list.
                strx = "function createMesh_c(geom) {"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)

                strx = "var crcolor = ""rgb(69,69,69)"";"
                writer.WriteLine(strx)

                strx = ""
                writer.WriteLine(strx)
                strx = "// assign two materials"
                writer.WriteLine(strx)

                strx = "var meshMaterial = new THREE.MeshPhongMaterial({"
                writer.WriteLine(strx)

                strx = "  transparent: true,"
                writer.WriteLine(strx)
                strx = "  opacity: 0.3,"
                writer.WriteLine(strx)
                strx = "  color: crcolor"
                writer.WriteLine(strx)
                strx = "});"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                strx = "//  meshMaterial.side = THREE.DoubleSide;"
                writer.WriteLine(strx)
                strx = "var wireFrameMat = new THREE.MeshBasicMaterial();"
                writer.WriteLine(strx)
                strx = "wireFrameMat.wireframe = true;"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                strx = "// create a multimaterial"
                writer.WriteLine(strx)
                strx = "var mesh = THREE.SceneUtils.createMultiMaterialObject(geom, [meshMaterial]);"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)
                strx = "return mesh;"
                writer.WriteLine(strx)
                strx = "}"
                writer.WriteLine(strx)
                ' The curtain wall is emitted only when both bsw and sw_Cwl are 0. It reads sd(0)
                ' from the first pile and cwl.sp(0) through sp(6), so those entries must exist. xp
                ' is lv(1) minus lv(2); for example, 2.0 and 0.5 give 150.000.
                ' kGx (front face to pile axis) and sa(0) (the first pile's place) put the wall where the 2D view has it.
                If Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0 Then
                    xp = Eltenia.kjk.lv(1) - Eltenia.kjk.lv(2)
                    ' sd(0), sp(5) and sp(6) are passed without the factor of 100, unlike the
                    ' other lengths. tp is written as a whole number.
                    strx = "var aa = set_create_CurtainWall(" & StrTool.ValToStr(Eltenia.kus.knk * 100.0, "##0.000") _
                              & "," & StrTool.ValToStr(Eltenia.kus.sd(0), "##0.000") _
                              & "," & StrTool.ValToStr(Eltenia.kjk.lv(1) * 100.0, "##0.000") _
                              & "," & StrTool.ValToStr(xp * 100.0, "##0.000") _
                              & "," & StrTool.ValToStr(Eltenia.cwl.tp, "0") _
                              & "," & StrTool.ValToStr(Eltenia.cwl.sp(0) * 100.0, "##0.000") _
                              & "," & StrTool.ValToStr(Eltenia.cwl.sp(1) * 100.0, "##0.000") _
                              & "," & StrTool.ValToStr(Eltenia.cwl.sp(2) * 100.0, "##0.000") _
                              & "," & StrTool.ValToStr(Eltenia.cwl.sp(3) * 100.0, "##0.000") _
                              & "," & StrTool.ValToStr(Eltenia.cwl.sp(4) * 100.0, "##0.000") _
                              & "," & StrTool.ValToStr(Eltenia.cwl.sp(5), "##0.000") _
                              & "," & StrTool.ValToStr(Eltenia.cwl.sp(6), "##0.000") _
                              & "," & StrTool.ValToStr(Eltenia.cwl.kGx * 100.0, "##0.000") _
                              & "," & StrTool.ValToStr(Eltenia.kus.sa(0) * 100.0, "##0.000") _
                              & ");"
                    writer.WriteLine(strx)

                    strx = "scene.add(aa);"
                    writer.WriteLine(strx)
                End If

                strx = ""
                writer.WriteLine(strx)

                strx = " // 環境光源"
                writer.WriteLine(strx)

                ' The scene is lit by one ambient light and two directional lights, each at
                ' intensity 0.5.
                strx = "const light1 = new THREE.AmbientLight(0xFFFFFF);"
                writer.WriteLine(strx)

                strx = "light1.intensity = 0.5; // 光の強さ"
                writer.WriteLine(strx)

                strx = "light1.position.set(" & StrTool.ValToStr(100, "##0.000") & " ," & StrTool.ValToStr(0, "##0.000") & "," _
                        & StrTool.ValToStr(-100, "##0.000") & ");"
                writer.WriteLine(strx)

                strx = "// シーンに追加"
                writer.WriteLine(strx)

                strx = "scene.add(light1);"
                writer.WriteLine(strx)

                strx = "// 平行光源"
                writer.WriteLine(strx)
                strx = "const light2 = new THREE.DirectionalLight(0xFFFFFF);"
                writer.WriteLine(strx)

                strx = "light2.intensity = 0.5; // 光の強さ"
                writer.WriteLine(strx)
                ' light2 is at (100, 0, -100), on the same side of the origin in z as the camera.
                strx = "light2.position.set(" & StrTool.ValToStr(100, "##0.000") & " ," & StrTool.ValToStr(0, "##0.000") & "," _
                        & StrTool.ValToStr(-100, "##0.000") & ");"
                writer.WriteLine(strx)
                strx = "// シーンに追加"
                writer.WriteLine(strx)

                strx = "scene.add(light2);"
                writer.WriteLine(strx)
                strx = "// 平行光源"
                writer.WriteLine(strx)

                strx = "const light3 = new THREE.DirectionalLight(0xFFFFFF);"
                writer.WriteLine(strx)

                strx = "light3.intensity = 0.5; // 光の強さ"
                writer.WriteLine(strx)
                ' light3 is on the far side in z, at (-4100, 0, 3100), so the faces turned away
                ' from the camera are also lit.
                strx = "light3.position.set(" & StrTool.ValToStr(-4100, "##0.000") & " ," & StrTool.ValToStr(0, "##0.000") & "," _
                    & StrTool.ValToStr(3100, "##0.000") & ");"
                writer.WriteLine(strx)
                strx = "// シーンに追加"
                writer.WriteLine(strx)

                strx = "scene.add(light3);"
                writer.WriteLine(strx)

                ' tick is declared just below and is hoisted, so this first call works. After
                ' that, requestAnimationFrame reschedules tick every frame, updating the damped
                ' controls before each render.
                strx = "tick();// 初回実行"
                writer.WriteLine(strx)

                strx = ""
                writer.WriteLine(strx)

                strx = "function tick() {"
                writer.WriteLine(strx)

                strx = "controls.update();"
                writer.WriteLine(strx)


                strx = "// レンダリング"
                writer.WriteLine(strx)

                strx = "renderer.render(scene, camera);"
                writer.WriteLine(strx)

                strx = "requestAnimationFrame(tick);"
                writer.WriteLine(strx)

                strx = "  }"
                writer.WriteLine(strx)

                strx = ""
                writer.WriteLine(strx)

                strx = "  // 初期化のために実行"
                writer.WriteLine(strx)
                ' Calling onResize once sizes the renderer and fixes the camera aspect before any
                ' resize event happens. Like tick, it is a hoisted declaration inside init.
                strx = "  onResize();"
                writer.WriteLine(strx)

                strx = "  // リサイズイベント発生時に実行"

                writer.WriteLine(strx)

                strx = "  window.addEventListener('resize', onResize);"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)

                strx = "  function onResize() {"
                writer.WriteLine(strx)

                strx = "    // サイズを取得"
                writer.WriteLine(strx)
                strx = "    const width = window.innerWidth;"
                writer.WriteLine(strx)
                strx = "    const height = window.innerHeight;"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)


                strx = "    // レンダラーのサイズを調整する"
                writer.WriteLine(strx)
                strx = "    renderer.setPixelRatio(window.devicePixelRatio);"
                writer.WriteLine(strx)
                strx = "    renderer.setSize(width, height);"
                writer.WriteLine(strx)
                strx = ""
                writer.WriteLine(strx)

                strx = "    // カメラのアスペクト比を正す"
                writer.WriteLine(strx)
                ' The aspect comes from the window size, so changing it needs
                ' updateProjectionMatrix afterwards, or the old projection stays in use.
                strx = "    camera.aspect = width / height;"
                writer.WriteLine(strx)
                strx = "    camera.updateProjectionMatrix();"
                writer.WriteLine(strx)
                strx = "  }"
                writer.WriteLine(strx)

                ' This brace closes the init function opened at its start. Everything emitted in
                ' between shares renderer, scene, camera and controls through that one scope.
                strx = "}"
                writer.WriteLine(strx)


            End Using
        Catch ie As Exception
            ' The Using block has already closed the file by this point, so a failure leaves
            ' whatever was written so far. The caller reads the 1 and skips opening the page.
            MsgBox(ie.Message)
            Return 1
        End Try
        Return 0
    End Function

End Module
