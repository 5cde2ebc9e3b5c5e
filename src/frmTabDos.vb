' Edits the soil-layer data of the currently selected pile. A 16-row grid mirrors the arrays in
' Eltenia.jib(pile), while text boxes and radio buttons mirror the shared Eltenia.Dos settings.
' Set_Control_Dos must run first because it fills the control arrays and attaches the drag
' handlers. After it, SetTabData_Dos pushes model values into the controls and GetTabData_Dos
' reads them back. Changing the pile combo saves the grid into the previous pile held in
' Include.Cmb_n(2) before loading the new one. An XML file or text dropped on the grid is
' deserialized into ASSoilData, written into the current pile's arrays and shown again.
Option Compare Text

Public Class frmTabDos
    ''' <summary>
    ''' Indexes 0 to 4 are calculation-method buttons, and 5 and 6 are the rounding on/off pair.
    ''' SetTabData_Dos checks index sw_Nmm + 5, so sw_Nmm 0 checks index 5 and 1 checks index 6.
    ''' GetTabData_Dos reverses this. The array is Nothing until Set_Control_Dos fills it.
    ''' </summary>
    Dim Opt_gm060() As RadioButton          'RadioButtonコントロールへの参照を格納
    ''' <summary>
    ''' Each box at index i is enabled only while Opt_gm060(i) is checked, as set by
    ''' Opt_gmK_cs_CheckedChanged.
    ''' </summary>
    Dim Txt_gm060() As TextBox              'TextBoxコントロールへの参照を格納
    Dim opt_gmNcs() As RadioButton          'RadioButtonコントロールへの参照を格納
    Dim Txt_gmNcs() As TextBox              'TextBoxコントロールへの参照を格納
    ''' <summary>
    ''' ProcessXmlDataToDoso returns nothing and shows its own errors, so this flag is how
    ''' GridofDoso_DragDrop learns whether the import reached the end.
    ''' </summary>
    Dim Xml_Imported As Boolean             'XMLデータの取込完了

    ''' <summary>
    ''' Must run before SetTabData_Dos, GetTabData_Dos or any radio-button event, because those
    ''' index Opt_gm060 and Txt_gm060.
    ''' </summary>
    Public Sub Set_Control_Dos()

        ' The grid is laid out before the drop handlers are attached, so a drop always lands on
        ' the final 16-row shape.
        Set_Grid_Doso(GridofDoso)           'グリッドの初期値をセット

        '******************************************
        'コントロール配列定義
        '******************************************
        ReDim Opt_gm060(6)                  'オプションボタン
        ' The array positions matter more than the control names: SetTabData_Dos and
        ' GetTabData_Dos translate cs_sw values by these indexes.
        Opt_gm060(0) = Opt_gm0600           '直接入力
        Opt_gm060(1) = Opt_gm0601           '平均N値より計算
        Opt_gm060(2) = Opt_gm0602           'N値の増加率より計算
        Opt_gm060(3) = Opt_gm0603           'N値による相関式より計算
        Opt_gm060(4) = Opt_gm0604           'N値の増加率相関式より計算
        Opt_gm060(5) = Opt_gm0605           'N値の桁丸め　する
        Opt_gm060(6) = Opt_gm0606           'N値の桁丸め　しない

        ' ReDim with upper bound 4 gives five elements, matching the loop 0 To 4 in
        ' Opt_gmK_cs_CheckedChanged.
        ReDim Txt_gm060(4)                  'テキストボックス
        Txt_gm060(0) = Txt_gm0601           'Kc,Ks直接入力
        Txt_gm060(1) = Txt_gm0602           '平均N値より計算
        Txt_gm060(2) = Txt_gm0603           'N値の増加率より計算
        ' From index 3 onward the array position no longer equals the box number: index 3 is
        ' Txt_gm0607 and index 4 is Txt_gm0608.
        Txt_gm060(3) = Txt_gm0607           'N値による相関式より計算
        Txt_gm060(4) = Txt_gm0608           'N値による相関式より計算


        '--- 杭複数配置を一標準より非表示  '2013.08
        Me.Btn_gm0600.Enabled = False
        ' Btn_gm0600 and Btn_gm0603 are hidden as well as disabled, so of the four buttons in
        ' Btn_gm0600_Click only the previous/next cases 1 and 2 can be clicked.
        Me.Btn_gm0600.Visible = False
        Me.Btn_gm0603.Enabled = False
        Me.Btn_gm0603.Visible = False

        ' ドロップイベントの登録-----------------------------------------------
        ' グリッドのドロップ受付を有効にする
        GridofDoso.AllowDrop = True
        ' ドラッグエンターのイベントハンドラを追加
        AddHandler GridofDoso.DragEnter, AddressOf GridofDoso_DragEnter
        ' ドラッグドロップのイベントハンドラを追加
        AddHandler GridofDoso.DragDrop, AddressOf GridofDoso_DragDrop
    End Sub

    ''' <summary>土層 16行（jib の配列）× 8列。列4 は Kh の計算方法の番号 1～7（下の凡例）。</summary>
    Private Sub Set_Grid_Doso(ByVal Grid As AEC_GRID)
        ' There are eight column headers but only five widths and six formats. Column 3 has an
        ' empty format because it holds combo text, and column 4 uses "0" because it holds the
        ' integer Kh method code.
        Grid.RowHeadersWidth = 40
        Set_Grid_Cols(Grid, {"上限標高 (m)", "粘着力C0 (kN/m2)", "勾配K (kN/m3)", "周面の考え方", "Kh計算方法", "N値", "Kh値 (kN/m3)", "E0値 (kN/m2)"},
                      {80, 80, 80, 96, 70}, {"##0.000", "##0.000", "##0.000", "", "0", "##0.0"}, 16, 20)
        Grid.ColumnHeadersHeight = 40
        ' These labels, in this order, are the fsw codes 1 to 5. Set_Grid_Doso_Data writes them
        ' and Get_Grid_Doso_Data compares against them, so any change must be made in all three
        ' places.
        Grid.Set_GridofCol_ComboBox(3, "支○負×|支○負○|支持地盤|支×負×|支×負○")
        Grid.AEC_LineNoFlag = True
    End Sub

    ' ドラッグ中のイベント処理
    Private Sub GridofDoso_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs)
        ' 文字列データがドラッグされているかをチェック
        If e.Data.GetDataPresent(DataFormats.Text) OrElse
           e.Data.GetDataPresent(DataFormats.UnicodeText) OrElse
           e.Data.GetDataPresent("text/xml") OrElse
           e.Data.GetDataPresent("application/xml") OrElse
           e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' コピー操作を許可
            e.Effect = DragDropEffects.Copy
        Else
            ' それ以外の場合は操作を許可しない
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ' ドロップされたときのイベント処理
    Private Sub GridofDoso_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs)

        ' ProcessXmlDataToDoso catches and shows its own warnings and errors, and the success
        ' message below follows only a completed import. An empty file list leaves xmlString Nothing
        ' and ends at the empty-data warning.
        Try
            ' This stays Nothing when no branch below supplies data, for example an empty file
            ' list, and the code then ends at the empty-data warning.
            Dim xmlString As String = Nothing

            ' ファイルの場合
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                ' A file drop carries an array of paths, and only the first path is read.
                Dim files As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
                If files IsNot Nothing AndAlso files.Length > 0 Then
                    ' 複数ファイルはサポートしない場合は、最初のものを処理
                    Dim filePath = files(0)

                    ' ファイル拡張子チェック（.xml）
                    If Not String.IsNullOrEmpty(filePath) AndAlso
                    System.IO.Path.GetExtension(filePath).Equals(".xml", StringComparison.OrdinalIgnoreCase) Then

                        ' XMLファイルを文字列として読み取り
                        xmlString = System.IO.File.ReadAllText(filePath, System.Text.Encoding.UTF8)
                    Else
                        ' XMLファイルではない場合、または拡張子が異なる場合の処理
                        MessageBox.Show("XMLファイル（.xml）をドロップしてください。", "警告",
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' Return inside Try leaves without reading anything. Because of
                        ' OrdinalIgnoreCase, "Soil.XML" is accepted as well as "soil.xml".
                        Return
                    End If
                End If

                ' 文字列の場合（テキストのドラッグ）
            ElseIf e.Data.GetDataPresent("application/xml") Then
                ' Formats are tried in this order and only the first one present is used. If the
                ' payload of a format is not a String, CType throws and the outer Catch shows the
                ' error.
                xmlString = CType(e.Data.GetData("application/xml"), String)
            ElseIf e.Data.GetDataPresent("text/xml") Then
                xmlString = CType(e.Data.GetData("text/xml"), String)
            ElseIf e.Data.GetDataPresent(DataFormats.UnicodeText) Then
                xmlString = CType(e.Data.GetData(DataFormats.UnicodeText), String)
            ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
                xmlString = CType(e.Data.GetData(DataFormats.Text), String)
            End If

            ' XMLデータが取得できた場合に処理
            If Not String.IsNullOrEmpty(xmlString) Then
                ' XMLデータを処理
                ProcessXmlDataToDoso(xmlString)

                ' 成功メッセージ表示（確認用）
                If Xml_Imported Then
                    ' Shown only when ProcessXmlDataToDoso ran to its end. Its early-exit warnings
                    ' and caught errors leave Xml_Imported False, so no second message appears.
                    MessageBox.Show("XMLデータを正常に受け取りました。", "成功",
                           MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                ' データが取得できなかった場合
                MessageBox.Show("XMLデータが空です。", "警告",
                           MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            ' エラーハンドリング
            MessageBox.Show($"ドロップ処理中にエラーが発生しました: {ex.Message}", "エラー",
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ' XMLデータを処理する
    Private Sub ProcessXmlDataToDoso(xmlData As String)
        ' Resetting the flag first stops an earlier successful import from producing a success
        ' message after a failed one.
        Xml_Imported = False
        ' ここでXMLデータをデシリアライズして、ASSoilDataオブジェクトに変換
        Try

            ' Malformed XML, or a root element that does not match ASSoilData, makes Deserialize
            ' throw. The Catch at the end of this method reports it and leaves the flag False.
            Dim serializer As New Xml.Serialization.XmlSerializer(GetType(ASSoilData))
            Using reader As New System.IO.StringReader(xmlData)
                Dim SoilData As ASSoilData = CType(serializer.Deserialize(reader), ASSoilData)
                ' Each early exit below happens before any Eltenia.jib value is written, so a
                ' rejected drop leaves the pile data unchanged.
                If SoilData Is Nothing OrElse SoilData.Datasets Is Nothing OrElse SoilData.Datasets.Count = 0 Then
                    MessageBox.Show("有効なデータセットが見つかりません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' 最初のデータセットを取得
                Dim dataset As SoilDataset = SoilData.Datasets(0)

                ' Only Datasets(0) is imported, and any further datasets are ignored.
                If dataset.Samples Is Nothing OrElse dataset.Samples.Count = 0 Then
                    MessageBox.Show("サンプルデータが見つかりません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ' Cmb_n(2) holds the pile index last assigned from Cmb_gm0600.SelectedIndex, which
                ' is -1 when no pile is selected.
                Dim mi As Integer = Include.Cmb_n(2)   '杭IndexNo
                If mi < 0 Then
                    MessageBox.Show("杭が選択されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' The sample count is clamped to the grid's rows. For example, 20 samples with 16
                ' grid rows gives ns = 16, and samples 17 to 20 are dropped.
                Dim samplenum As Integer = Math.Min(dataset.Samples.Count, Me.GridofDoso.RowCount)
                ' ns is set before the loop. Array slots beyond ns keep their old values, but
                ' Set_Grid_Doso_Data shows only the first ns rows.
                Eltenia.jib(mi).ns = samplenum

                ' Gridの各行に対応するデータをセット
                For i As Integer = 0 To samplenum - 1
                    Dim sample = dataset.Samples(i)

                    ' 各項目の値をセット
                    Eltenia.jib(mi).hh(i) = (sample.ElevationTop)
                    ' If(x, 0) turns a missing optional value into 0. ElevationTop has no such
                    ' fallback and is copied as given.
                    Eltenia.jib(mi).c0(i) = (If(sample.Cohesion_Co, 0))
                    Eltenia.jib(mi).kk(i) = (If(sample.Cohesion_Gradient_K, 0))
                    Eltenia.jib(mi).nn(i) = (If(sample.Nvalue, 0))
                    Eltenia.jib(mi).kh(i) = (If(sample.Kh, 0))
                    Eltenia.jib(mi).ee(i) = (If(sample.E0, 0))

                    ' SideFrictionの値に基づく判定処理
                    Select Case sample.SideFriction
                        ' Under Option Compare Text each label is compared as text. A matching
                        ' label gives codes 1 to 5 in grid-combo order, and an unmatched one gives
                        ' 0, which Set_Grid_Doso_Data shows as a blank cell.
                        Case "支〇負×"
                            Eltenia.jib(mi).fsw(i) = 1
                        Case "支〇負〇"
                            Eltenia.jib(mi).fsw(i) = 2
                        Case "支持地盤"
                            Eltenia.jib(mi).fsw(i) = 3
                        Case "支×負×"
                            Eltenia.jib(mi).fsw(i) = 4
                        Case "支×負〇"
                            Eltenia.jib(mi).fsw(i) = 5
                        Case Else
                            ' デフォルト値や未定義の場合の処理
                            Eltenia.jib(mi).fsw(i) = 0
                    End Select

                    ' Kh_CalcMethodの値に基づく判定処理
                    Select Case sample.Kh_CalcMethod
                        ' The label maps to the Kh method codes 1 to 7 shown in grid column 4. A
                        ' missing or unknown label falls back to 1, which is the same value
                        ' Set_Grid_Doso_Data substitutes for 0.
                        Case "Kh値直接入力"
                            Eltenia.jib(mi).Ksw(i) = 1
                        Case "Kh = 1500・N"
                            Eltenia.jib(mi).Ksw(i) = 2
                        Case "N値→Kh値（横山の図）"
                            Eltenia.jib(mi).Ksw(i) = 3
                        Case "N値→Kh値（道路橋示方書）"
                            Eltenia.jib(mi).Ksw(i) = 4
                        Case "E0値→Kh値（道路橋示方書）"
                            Eltenia.jib(mi).Ksw(i) = 5
                        Case "粘性土qu→N値→Kh値"
                            Eltenia.jib(mi).Ksw(i) = 6
                        Case "相関式 Kh = 3910N^0.733"
                            Eltenia.jib(mi).Ksw(i) = 7
                        Case Else
                            ' デフォルト値や未定義の場合の処理
                            Eltenia.jib(mi).Ksw(i) = 1
                    End Select

                Next

                ' Only the first sample's reference elevation is used. When it is absent, cokjn
                ' keeps its previous value.
                If dataset.Samples(0).Cohesion_ReferenceElevation IsNot Nothing Then
                    Eltenia.jib(mi).cokjn = dataset.Samples(0).Cohesion_ReferenceElevation
                    Me.Txt_gm0606.Text = Format(Eltenia.jib(mi).cokjn, "##0.000")
                End If

                ' The grid is refreshed from the arrays just written, and only then is the import
                ' marked complete.
                Set_Grid_Doso_Data(GridofDoso, mi)
                Xml_Imported = True

            End Using

        Catch ex As Exception
            ' エラーハンドリング
            MessageBox.Show($"XMLデシリアライズエラー: {ex.Message}", "エラー",
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Moves model values into the controls, the reverse of GetTabData_Dos. It relies on the
    ''' control arrays built by Set_Control_Dos.
    ''' </summary>
    Public Sub SetTabData_Dos()
        frmMain.tssl1.Text = ""
        frmMain.tssl2.Text = ""

        '杭本数設定
        If Eltenia.kjk.k_n = 1 Then               '--- 杭が１本物の時
            ' With a single pile there is nothing to switch between, so the pile-selection panel
            ' is disabled.
            Pnl_gm0600.Enabled = False
        Else
            Pnl_gm0600.Enabled = True
        End If

        ' Only jkt 3 and 4 enable the method group, and these are the only two cases that set a
        ' radio button below.
        If Eltenia.kjk.jkt = 3 Or Eltenia.kjk.jkt = 4 Then
            Gpb_gm0600.Enabled = True
        Else
            Gpb_gm0600.Enabled = False
        End If

        '-- グリッドにデータ表示(現在の杭で更新)
        Set_Grid_Doso_Data(GridofDoso, Include.Cmb_n(2))

        '-- 平均N値・N値の増加率計算オプションの設定
        If Eltenia.kjk.jkt = 3 Then                     'Kc,Ks
            ' For jkt 3, cs_sw(0) values 0, 1 and 2 check buttons 0, 1 and 3. Any other value
            ' leaves the current check unchanged.
            If Eltenia.Dos.cs_sw(0) = 0 Then            '--- 直接入力
                Opt_gm060(0).Checked = True         'Kc,Ks直接入力ボタンON
            ElseIf Eltenia.Dos.cs_sw(0) = 1 Then        '--- 平均N値より計算
                Opt_gm060(1).Checked = True         'N値→Kc,Ks計算ボタンON
            ElseIf Eltenia.Dos.cs_sw(0) = 2 Then        '--- N値の増加率より計算
                Opt_gm060(3).Checked = True         'N値の増加率より計算ボタンON
            End If

            ' ssw = 2 swaps which button of the pair is usable, and a check on the now-disabled
            ' button moves to its partner. For example, ssw = 2 with cs_sw(0) = 1 ends with
            ' Opt_gm060(3) checked, and GetTabData_Dos then stores cs_sw(0) = 2.
            If Eltenia.kjk.ssw = 2 Then                 '粘土
                Opt_gm060(1).Enabled = False
                Opt_gm060(3).Enabled = True
                Txt_gm0602.Enabled = False
                Txt_gm0607.Enabled = True
                If Opt_gm060(1).Checked Then Opt_gm060(3).Checked = True
            Else
                Opt_gm060(1).Enabled = True
                Opt_gm060(3).Enabled = False
                Txt_gm0602.Enabled = True
                Txt_gm0607.Enabled = False
                If Opt_gm060(3).Checked Then Opt_gm060(1).Checked = True
            End If

        ElseIf Eltenia.kjk.jkt = 4 Then                    'Kh
            ' For jkt 4, cs_sw(1) values 0, 1 and 2 check buttons 0, 2 and 4.
            If Eltenia.Dos.cs_sw(1) = 0 Then            '--- 直接入力
                Opt_gm060(0).Checked = True         'Kc,Ks直接入力ボタンON
            ElseIf Eltenia.Dos.cs_sw(1) = 1 Then        '--- 平均N値より計算
                Opt_gm060(2).Checked = True         'N値→Kc,Ks計算ボタンON
            ElseIf Eltenia.Dos.cs_sw(1) = 2 Then        '--- N値の増加率より計算
                Opt_gm060(4).Checked = True         'N値の増加率より計算ボタンON
            End If
            ' This is the same swap for the 2/4 pair: clay enables button 4 and Txt_gm0608, and a
            ' check on button 2 moves to button 4.
            If Eltenia.kjk.ssw = 2 Then                 '粘土
                Opt_gm060(2).Enabled = False
                Opt_gm060(4).Enabled = True
                Txt_gm0603.Enabled = False
                Txt_gm0608.Enabled = True
                If Opt_gm060(2).Checked Then Opt_gm060(4).Checked = True
            Else
                Opt_gm060(2).Enabled = True
                Opt_gm060(4).Enabled = False
                Txt_gm0603.Enabled = True
                Txt_gm0608.Enabled = False
                If Opt_gm060(4).Checked Then Opt_gm060(2).Checked = True
            End If
        End If

        'N値の桁丸めボタンセット()
        Opt_gm060(Eltenia.Dos.sw_Nmm + 5).Checked = True

        'データ転送
        Txt_gm0600.Text = Format(Eltenia.Dos.qu_Bunbo, "#0.0")
        ' The decimal places match what Txt_gm_Leave reapplies on leaving the box: two for
        ' Txt_gm0603 and Txt_gm0608, one for the other boxes here.
        Txt_gm0601.Text = Format(Eltenia.Dos.Kcs, "###0.0")
        Txt_gm0602.Text = Format(Eltenia.Dos.N_a, "###0.0")
        Txt_gm0603.Text = Format(Eltenia.Dos.N_z, "###0.00")
        Txt_gm0604.Text = Format(Eltenia.Dos.Dalph(0), "#0.0")
        Txt_gm0605.Text = Format(Eltenia.Dos.Dalph(1), "#0.0")
        Txt_gm0607.Text = Format(Eltenia.Dos.Nas, "###0.0")                   'N値の増加率による相関式より計算（支持層）
        Txt_gm0608.Text = Format(Eltenia.Dos.Nzs, "###0.00")


        ' The group is enabled only when bsw = 1 and the first pile is shown. Btn_gm0600_Click
        ' recomputes this state from frmMain.Opt_gm0001 instead of bsw.
        If Eltenia.kjk.bsw = 1 And Cmb_gm0600.SelectedIndex = 0 Then
            Gpb_gm0606.Enabled = True
        Else
            Gpb_gm0606.Enabled = False
        End If

        ' Only the value 1 checks the box. Any other value clears it, and GetTabData_Dos writes
        ' back only 0 or 1.
        If Eltenia.Dos.K_teigen = 1 Then
            Chk_gm0600.Checked = True
        Else
            Chk_gm0600.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Writes pile Index into the grid. Rows 0 to ns-1 are filled and every later row is blanked. A
    ''' negative index, meaning no pile selected, leaves the grid untouched.
    ''' </summary>
    Public Sub Set_Grid_Doso_Data(Grid As AEC_GRID, Index As Integer)
        If Index < 0 Then Exit Sub
        Dim i, j As Integer

        For i = 0 To Include.Eltenia.jib(Index).ns - 1 Step 1                    '行ループ
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)                      '見出し
            Grid.Rows(i).Cells(0).Value = Format(Include.Eltenia.jib(Index).hh(i), "##0.000")
            Grid.Rows(i).Cells(1).Value = Format(Include.Eltenia.jib(Index).c0(i), "##0.000")   '[Lst.010]
            Grid.Rows(i).Cells(2).Value = Format(Include.Eltenia.jib(Index).kk(i), "##0.000")  '[Lst.050]
            ' This is the inverse of the label match in Get_Grid_Doso_Data. Code 0 or any unknown
            ' code shows a blank cell.
            If Include.Eltenia.jib(Index).fsw(i) = 1 Then
                Grid.Rows(i).Cells(3).Value = "支○負×"
            ElseIf Include.Eltenia.jib(Index).fsw(i) = 2 Then
                Grid.Rows(i).Cells(3).Value = "支○負○"
            ElseIf Include.Eltenia.jib(Index).fsw(i) = 3 Then
                Grid.Rows(i).Cells(3).Value = "支持地盤"
            ElseIf Include.Eltenia.jib(Index).fsw(i) = 4 Then
                Grid.Rows(i).Cells(3).Value = "支×負×"
            ElseIf Include.Eltenia.jib(Index).fsw(i) = 5 Then
                Grid.Rows(i).Cells(3).Value = "支×負○"
            Else
                Grid.Rows(i).Cells(3).Value = ""
            End If
            ' A method code of 0 is corrected to 1 in the model itself, so displaying a pile can
            ' change its stored data.
            If Include.Eltenia.jib(Index).Ksw(i) = 0 Then Include.Eltenia.jib(Index).Ksw(i) = 1
            Grid.Rows(i).Cells(4).Value = Format(Include.Eltenia.jib(Index).Ksw(i), "0")
            Grid.Rows(i).Cells(5).Value = Format(Include.Eltenia.jib(Index).nn(i), "##0.0")  '[Lst.030]
            Grid.Rows(i).Cells(6).Value = Format(Include.Eltenia.jib(Index).kh(i), "##0.0")  '[Lst.040]
            Grid.Rows(i).Cells(7).Value = Format(Include.Eltenia.jib(Index).ee(i), "##0.0")

        Next

        ' When ns is 0 this loop starts at row 0 and blanks the whole grid.
        For i = Include.Eltenia.jib(Index).ns To Grid.Rows.Count - 1 Step 1   'クリア
            Grid.Rows(i).HeaderCell.Value = ""
            For j = 0 To Grid.Columns.Count - 1 Step 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next
        Grid.AEC_RowCount = Include.Eltenia.jib(Index).ns
        Grid.Set_GridofCellEditData()
        ' cokjn belongs to each pile, so this box changes whenever another pile is loaded.
        Txt_gm0606.Text = Format(Eltenia.jib(Index).cokjn, "##0.000")

    End Sub

    ''' <summary>
    ''' Moves the controls back into the model. The grid is saved first, into the pile recorded in
    ''' Cmb_n(2).
    ''' </summary>
    Public Sub GetTabData_Dos()

        Get_Grid_Doso_Data(GridofDoso, Include.Cmb_n(2))                     'グリッドのデータ配列へのセット

        '-- 平均N値・N値の増加率計算オプションの設定
        If Eltenia.kjk.jkt = 3 Then                     'Kc,Ks 
            ' If none of the three buttons is checked, or jkt is neither 3 nor 4, cs_sw keeps its
            ' old value.
            If Opt_gm060(0).Checked = True Then     '--- 直接入力
                Eltenia.Dos.cs_sw(0) = 0
            ElseIf Opt_gm060(1).Checked = True Then '--- 平均N値より計算
                Eltenia.Dos.cs_sw(0) = 1
            ElseIf Opt_gm060(3).Checked = True Then '--- N値の増加率より計算
                Eltenia.Dos.cs_sw(0) = 2
            End If
        ElseIf Eltenia.kjk.jkt = 4 Then                    'Kh
            If Opt_gm060(0).Checked = True Then     '--- 直接入力
                Eltenia.Dos.cs_sw(1) = 0
            ElseIf Opt_gm060(2).Checked = True Then '--- 平均N値より計算
                Eltenia.Dos.cs_sw(1) = 1
            ElseIf Opt_gm060(4).Checked = True Then '--- N値の増加率より計算
                Eltenia.Dos.cs_sw(1) = 2
            End If
        End If

        'N値の桁丸め
        If Opt_gm060(5).Checked = True Then '2013.07
            ' Checking Opt_gm060(5) stores 0 and anything else stores 1, which SetTabData_Dos
            ' turns back into index sw_Nmm + 5.
            Eltenia.Dos.sw_Nmm = 0
        Else
            Eltenia.Dos.sw_Nmm = 1
        End If

        'データ取得
        Eltenia.Dos.qu_Bunbo = Val(Txt_gm0600.Text)
        ' Val reads the leading number and ignores the rest. For example, "12.5kN" gives 12.5,
        ' while "abc" or an empty box gives 0.
        Eltenia.Dos.Kcs = Val(Txt_gm0601.Text)
        Eltenia.Dos.N_a = Val(Txt_gm0602.Text)
        Eltenia.Dos.N_z = Val(Txt_gm0603.Text)
        Eltenia.Dos.Dalph(0) = Val(Txt_gm0604.Text)
        Eltenia.Dos.Dalph(1) = Val(Txt_gm0605.Text)
        Eltenia.Dos.Nas = Val(Txt_gm0607.Text)
        Eltenia.Dos.Nzs = Val(Txt_gm0608.Text)

        If Chk_gm0600.Checked = True Then
            Eltenia.Dos.K_teigen = 1
        Else
            Eltenia.Dos.K_teigen = 0
        End If

    End Sub

    ''' <summary>
    ''' Reads the grid back into pile Index, the reverse of Set_Grid_Doso_Data. A negative index
    ''' does nothing.
    ''' </summary>
    Public Sub Get_Grid_Doso_Data(Grid As AEC_GRID, Index As Integer)
        If Index < 0 Then Exit Sub
        Dim i As Integer
        Dim pst As Integer

        ' Commits a cell still being edited so that its typed value is included in what is read
        ' below.
        Grid.EndEdit()                              'Edit中かチェック

        pst = 0
        ' Rows are counted only up to the first blank or Nothing elevation cell. For example, if
        ' rows 1 to 5 are filled, row 6 is blank and row 7 is filled, ns becomes 5 and row 7 is
        ' ignored.
        For i = 0 To Grid.RowCount - 1
            If Grid.Rows(i).Cells(0).Value <> "" Then
                pst += 1
            Else
                Exit For
            End If
        Next
        ' The result is always ns = pst. The comparison only skips writing a value that is already
        ' equal.
        If pst <> Include.Eltenia.jib(Index).ns Then
            Include.Eltenia.jib(Index).ns = pst
        End If

        For i = 0 To Include.Eltenia.jib(Index).ns - 1            '行ループ
            Include.Eltenia.jib(Index).hh(i) = Val(Grid.Rows(i).Cells(0).Value)       '左下深さ位置
            Include.Eltenia.jib(Index).c0(i) = Val(Grid.Rows(i).Cells(1).Value)       '粘着力Ｃ０の値
            Include.Eltenia.jib(Index).kk(i) = Val(Grid.Rows(i).Cells(2).Value)  '       Ｃの勾配変化係数Ｋの値

            ' An unmatched or blank label has no Else branch, so that row's previous fsw value is
            ' kept.
            If Grid.Rows(i).Cells(3).Value = "支○負×" Then
                Include.Eltenia.jib(Index).fsw(i) = 1
            ElseIf Grid.Rows(i).Cells(3).Value = "支○負○" Then
                Include.Eltenia.jib(Index).fsw(i) = 2
            ElseIf Grid.Rows(i).Cells(3).Value = "支持地盤" Then
                Include.Eltenia.jib(Index).fsw(i) = 3
            ElseIf Grid.Rows(i).Cells(3).Value = "支×負×" Then
                Include.Eltenia.jib(Index).fsw(i) = 4
            ElseIf Grid.Rows(i).Cells(3).Value = "支×負○" Then
                Include.Eltenia.jib(Index).fsw(i) = 5
            End If

            ' A blank method cell is read as 0, which the next Set_Grid_Doso_Data call changes to
            ' 1.
            Include.Eltenia.jib(Index).Ksw(i) = CInt(Val(Grid.Rows(i).Cells(4).Value))
            Include.Eltenia.jib(Index).nn(i) = Val(Grid.Rows(i).Cells(5).Value)       'Ｎ値
            Include.Eltenia.jib(Index).kh(i) = Val(Grid.Rows(i).Cells(6).Value)       'Ｋh値
            Include.Eltenia.jib(Index).ee(i) = Val(Grid.Rows(i).Cells(7).Value)       'Ｅ０値
        Next
        ' The text box value is stored as the reference elevation of this pile only.
        Include.Eltenia.jib(Index).cokjn = Val(Txt_gm0606.Text)                               '    粘着力基準高さの値

    End Sub

    'オプションコントロール配列クリック時
    Private Sub Opt_gmK_cs_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0600.CheckedChanged, Opt_gm0601.CheckedChanged, Opt_gm0602.CheckedChanged, Opt_gm0603.CheckedChanged, Opt_gm0604.CheckedChanged
        Dim i As Integer

        ' This runs only for buttons 0 to 4, and also when SetTabData_Dos checks a button in code.
        ' It leaves exactly the text box of the checked button enabled.
        For i = 0 To 4
            Txt_gm060(i).Enabled = Opt_gm060(i).Checked
        Next

    End Sub

    '--------------------------------------------------------------------------------
    '機能：ボタンクリック時のイベント（すべてのボタンが対象）
    '
    '引数：sender : イベントの発生元
    '      e      : イベントの引数
    '
    '備考：
    '--------------------------------------------------------------------------------
    Private Sub Btn_gm0600_Click(sender As Object, e As EventArgs) Handles Btn_gm0600.Click, Btn_gm0601.Click, Btn_gm0602.Click, Btn_gm0603.Click
        Dim i As Integer
        ' The digits from character 9 of the name give the case. For example, "Btn_gm0602" yields
        ' "02", which is 2.
        i = CInt(Val(Mid$(CType(sender, Button).Name, 9)))
        Dim CmbSIdx As Integer = Cmb_gm0600.SelectedIndex
        ' Case 0 goes to the first entry, 1 to the previous entry clamped at 0, 2 to the next
        ' entry clamped at the last, and 3 to the last entry. For example, Prev at index 0 stays
        ' at 0.
        Select Case i
            Case 0
                CmbSIdx = 0
            Case 1
                CmbSIdx = CmbSIdx - 1
                If CmbSIdx < 0 Then CmbSIdx = 0
            Case 2
                CmbSIdx = CmbSIdx + 1
                If CmbSIdx > Cmb_gm0600.Items.Count - 1 Then
                    CmbSIdx = Cmb_gm0600.Items.Count - 1
                End If
            Case 3
                CmbSIdx = Cmb_gm0600.Items.Count - 1
        End Select
        ' When the index actually changes, setting it raises Cmb_gm0600_SelectedIndexChanged. That
        ' handler saves the old pile's grid and loads the new pile.
        Cmb_gm0600.SelectedIndex = CmbSIdx

        ' The first-pile rule matches the one in SetTabData_Dos, but it is tested here against
        ' frmMain.Opt_gm0001 instead of bsw.
        If CmbSIdx = 0 And frmMain.Opt_gm0001.Checked Then
            Gpb_gm0606.Enabled = True
        Else
            Gpb_gm0606.Enabled = False
        End If
    End Sub

    '--------------------------------------------------------------------------------
    '機能：一括コピーボタンクリック時のイベント処理
    '
    '引数：sender : イベントの発生元
    '      e      : イベントの引数
    '
    '戻値：
    '
    '備考：
    '--------------------------------------------------------------------------------
    Private Sub Btn_gm0604_Click(sender As Object, e As EventArgs) Handles Btn_gm0604.Click
        Dim Msge As String
        Dim i As Integer

        Msge = "データのコピー"
        ' Chr(&HD) breaks the prompt onto two lines, and only Yes copies anything.
        If MsgBox("杭の土層データを現在表示している土層データでコピーします" & Chr(&HD) + "よろしいですか？", vbQuestion + vbYesNo, Msge) = vbYes Then

            '-- コピー
            Call Get_Grid_Doso_Data(GridofDoso, Include.Cmb_n(2))
            ' The current grid is saved first, so the source pile contains unsaved edits before it
            ' is copied into every other pile from 0 to k_n-1.
            For i = 0 To Include.Eltenia.kjk.k_n - 1 Step 1
                If i <> Include.Cmb_n(2) Then
                    Include.Eltenia.jib(i).cokjn = Include.Eltenia.jib(Include.Cmb_n(2)).cokjn
                    Include.Eltenia.jib(i).ns = Include.Eltenia.jib(Include.Cmb_n(2)).ns
                    ' Clone gives each pile its own array, and the elements are value types, so
                    ' later edits to one pile do not change the others.
                    Include.Eltenia.jib(i).hh = CType(Include.Eltenia.jib(Include.Cmb_n(2)).hh.Clone(), Double())
                    Include.Eltenia.jib(i).c0 = CType(Include.Eltenia.jib(Include.Cmb_n(2)).c0.Clone(), Double())      '[Lst.010]
                    Include.Eltenia.jib(i).kk = CType(Include.Eltenia.jib(Include.Cmb_n(2)).kk.Clone(), Double())      '[Lst.050]
                    Include.Eltenia.jib(i).fsw = CType(Include.Eltenia.jib(Include.Cmb_n(2)).fsw.Clone(), Integer())
                    Include.Eltenia.jib(i).Ksw = CType(Include.Eltenia.jib(Include.Cmb_n(2)).Ksw.Clone(), Integer())
                    Include.Eltenia.jib(i).nn = CType(Include.Eltenia.jib(Include.Cmb_n(2)).nn.Clone(), Double())      '[Lst.030]
                    Include.Eltenia.jib(i).kh = CType(Include.Eltenia.jib(Include.Cmb_n(2)).kh.Clone(), Double())      '[Lst.040]
                    Include.Eltenia.jib(i).ee = CType(Include.Eltenia.jib(Include.Cmb_n(2)).ee.Clone(), Double())      '[Lst.070] 2013.08

                End If
            Next
        End If
    End Sub

    '--------------------------------------------------------------------------------
    '機能：コンボボックスインデックス切り替え時
    '
    '引数：sender : イベントの発生元
    '      e      : イベントの引数
    '
    '戻値：
    '
    '備考：
    '--------------------------------------------------------------------------------
    Private Sub Cmb_gm0600_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0600.SelectedIndexChanged
        Dim Cmb As ComboBox
        Dim Index As Integer

        Cmb = CType(sender, ComboBox)
        ' Slot 2 of Include.Cmb_n and Include.chk_Flg belongs to this combo. The other methods
        ' read Cmb_n(2) as the current pile.
        Index = 2

        '変更前のデータを保存
        If Include.Cmb_n(Index) <= Cmb.Items.Count - 1 AndAlso Include.Cmb_n(Index) >= 0 Then
            '表計算フォームのデータを一格納
            Get_Grid_Doso_Data(GridofDoso, Include.Cmb_n(Index))
        End If

        Include.chk_Flg(Index) = 0
        ' Cmb_n(2) still held the old pile while the grid was saved above. Updating it only after
        ' that saves the edits into the pile they were made for. If the selection is cleared it
        ' becomes -1, and the load below then returns without touching the grid.
        Include.Cmb_n(Index) = Cmb.SelectedIndex
        Set_Grid_Doso_Data(GridofDoso, Include.Cmb_n(Index))

    End Sub

    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) Handles Txt_gm0600.Enter, Txt_gm0601.Enter, Txt_gm0602.Enter, Txt_gm0603.Enter,
                                                                       Txt_gm0604.Enter, Txt_gm0605.Enter, Txt_gm0606.Enter, Txt_gm0607.Enter, Txt_gm0608.Enter
        Dim Idx1, Idx2 As Integer
        Dim TBox As TextBox
        TBox = CType(sender, TextBox)         'senderをTextBoxにキャスト

        ' For "Txt_gm0601", characters 7 and 8 give "06", which is 6, and characters 9 and 10 give
        ' "01", which is 1. These values are passed to Disp_Msg.
        Idx1 = CInt(Val(Mid$(TBox.Name, 7, 2)))
        Idx2 = CInt(Val(Mid$(TBox.Name, 9, 2)))

        ' Clearing the flag here means the first mouse press after entering the box selects all of
        ' its text.
        MD_TXT_SEL_FLG = False

        frmMain.tab_control_chk()
        '-- コントロール・メッセージ表示
        frmMain.tssl1.Text = Disp_Msg(sender, Idx1, Idx2)
    End Sub

    Private Sub Txt_gm_Leave(sender As Object, e As EventArgs) Handles Txt_gm0600.Leave, Txt_gm0601.Leave, Txt_gm0602.Leave, Txt_gm0603.Leave,
                                                                       Txt_gm0604.Leave, Txt_gm0605.Leave, Txt_gm0606.Leave, Txt_gm0607.Leave, Txt_gm0608.Leave
        Dim TBox As TextBox
        TBox = CType(sender, TextBox)         'senderをTextBoxにキャスト
        Dim Idx1 As Integer, Idx2 As Integer
        Idx1 = CInt(Val(Mid$(TBox.Name, 7, 2)))
        Idx2 = CInt(Val(Mid$(TBox.Name, 9, 2)))

        ' Every box in this handler has 6 in Idx1, and Idx2 picks the number of decimal places.
        ' For example, "7" in Txt_gm0603 becomes "7.00", and "abc" in Txt_gm0600 becomes "0.0".
        If Idx1 = 6 Then
            Select Case Idx2
                Case 0 To 2, 4, 5, 7
                    TBox.Text = Format$(CDbl(Val(TBox.Text)), "##0.0")
                Case 3, 8
                    TBox.Text = Format$(CDbl(Val(TBox.Text)), "##0.00")
                Case 6
                    TBox.Text = Format$(CDbl(Val(TBox.Text)), "##0.000")
                Case Else
                    '処理無し
            End Select
        End If

    End Sub

    Private Sub Txt_gm_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt_gm0600.MouseDown, Txt_gm0601.MouseDown, Txt_gm0602.MouseDown, Txt_gm0603.MouseDown,
                                                                                Txt_gm0604.MouseDown, Txt_gm0605.MouseDown, Txt_gm0606.MouseDown, Txt_gm0607.MouseDown, Txt_gm0608.MouseDown
        Dim TXT As TextBox
        TXT = CType(sender, TextBox)

        ' The flag toggles on each press. The first press after Enter selects all the text, the
        ' second only places the caret, and the third selects all again.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG = True Then TXT.SelectAll()
    End Sub

    '--------------------------------------------------------------------------------
    '機能：ラジオボタンがクリックされた時に発生するイベント（共通）
    '
    '引数：sender : イベントの発生元
    '      e      : イベントの引数
    '
    '戻値：
    '
    '備考：
    '--------------------------------------------------------------------------------
    Private Sub Opt_gm0000_Enter(sender As Object, e As EventArgs) Handles Opt_gm0600.Enter, Opt_gm0601.Enter, Opt_gm0602.Enter, Opt_gm0603.Enter, Opt_gm0604.Enter,
                                                                           Opt_gm0605.Enter, Opt_gm0606.Enter
        Dim Idx1, Idx2 As Integer
        Dim Opt As RadioButton

        Opt = CType(sender, RadioButton)         'senderをOption Buttonにキャスト
        ' For "Opt_gm0605" this gives Idx1 = 6 and Idx2 = 5, the same name layout used by the text
        ' boxes.
        Idx1 = CInt(Val(Mid$(Opt.Name, 7, 2)))
        Idx2 = CInt(Val(Mid$(Opt.Name, 9, 2)))
        '-- コントロール・メッセージ表示
        frmMain.tssl1.Text = Disp_Msg(sender, Idx1, Idx2)
    End Sub

    '--------------------------------------------------------------------------------
    '機能：グループがクリックされた時に発生するイベント（共通）
    '
    '引数：sender : イベントの発生元
    '      e      : イベントの引数
    '
    '戻値：
    '
    '備考：
    '--------------------------------------------------------------------------------
    Private Sub Gpb_gm0000_Enter(sender As Object, e As EventArgs) Handles Gpb_gm0600.Enter, Gpb_gm0601.Enter, Gpb_gm0602.Enter, Gpb_gm0603.Enter,
                                                                            Gpb_gm0604.Enter
        Dim Idx1 As Integer, Idx2 As Integer

        Dim Gpb1 As GroupBox
        Gpb1 = CType(sender, GroupBox)         'senderをGroupBoxにキャスト
        ' Group box names follow the same layout, so "Gpb_gm0603" gives 6 and 3.
        Idx1 = CInt(Val(Mid$(Gpb1.Name, 7, 2)))
        Idx2 = CInt(Val(Mid$(Gpb1.Name, 9, 2)))
        '-- コントロール・メッセージ表示
        frmMain.tssl1.Text = Disp_Msg(sender, Idx1, Idx2)
    End Sub

    '--------------------------------------------------------------------------------
    '機能：ヘルプボタンのクリック時のイベント処理
    '
    '引数：sender : イベントの発生元
    '      e      : イベントの引数
    '
    '戻値：
    '
    '備考：
    '--------------------------------------------------------------------------------
    Private Sub Bt_Help000_Click(sender As Object, e As EventArgs) Handles Bt_Help060.Click
        Dim Btm As Button
        Btm = CType(sender, Button)
        ' The help button name is offset by one character. "Bt_Help060" gives "06", which is 6,
        ' from characters 8 and 9, and "0", which is 0, from character 10.
        Dim Idx1 As Integer = CInt(Val(Mid$(Btm.Name, 8, 2)))
        Dim Idx2 As Integer = CInt(Val(Mid$(Btm.Name, 10, 1)))

        'HTMLヘルプファイル(CHM形式)を開く
        Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(Idx1, Idx2))

    End Sub

End Class
