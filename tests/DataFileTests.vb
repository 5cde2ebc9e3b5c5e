' データファイル（鋼管杭・H形鋼のカタログ、新規作成のひな形）がプログラムに読まれること。
Public Class DataFileTests
    ''' <summary>
    ''' Checks that the pile diameter list comes from the catalogue and that the thickness list
    ''' follows whichever diameter is chosen.
    ''' </summary>
    <Fact>
    Public Sub Catalogue_FillsPileScreenLists_ThicknessesFollowDiameter()
        Using w As New DialogWatcher()
            Dim f = StartMain()
            f.ToolBt(4).Checked = True                                  '杭寸法の画面を開く
            Dim k = Global.VELNONIA.My.MyProject.Forms.frmTabKui
            ' Thirteen entries from 400.0 to 1600.0 in steps of 100, compared in order as strings.
            Assert.Equal(New String() {"400.0", "500.0", "600.0", "700.0", "800.0", "900.0", "1000.0", "1100.0",
                                       "1200.0", "1300.0", "1400.0", "1500.0", "1600.0"},
                         k.Cmb_gm0401.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
            Assert.Equal("1600.0", k.Cmb_gm0401.Text)                   'ひな形の杭径とその板厚
            Assert.Equal(New String() {"16.0", "19.0", "22.0", "25.0"}, k.Cmb_gm0402.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
            Assert.Equal("22.0", k.Cmb_gm0402.Text)
            k.Cmb_gm0401.Text = "1200.0"                               '径を替えるとその径の板厚になる
            ' Setting only Text must refresh the list; for 1200.0 it has five thicknesses, one
            ' more than for 1600.0.
            Assert.Equal(New String() {"14.0", "16.0", "19.0", "22.0", "25.0"}, k.Cmb_gm0403.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
            ' Five H-section sizes, from H-200x200 to H-400x400.
            Assert.Equal(New String() {"H-200x200", "H-250x250", "H-300x300", "H-350x350", "H-400x400"},
                         k.Cmb_gm0411.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub FileNew_LoadsTemplateIntoProjectAndScreens()
        Using w As New DialogWatcher()
            Dim f = StartMain()
            ' Puts values that differ from the template into the project, so each assertion below
            ' passes only if the new-file command overwrote them.
            Eltenia.kjk.gmn = "前の業務" : Eltenia.kus.sg(0) = 1000 : Eltenia.BKS.KOK.GR(0) = 1.2
            f.MenuItem_New.PerformClick()
            Assert.EndsWith("無題", f.Text)
            Assert.Equal("新規業務", f.Txt_gm0000.Text)
            Assert.Equal(1, Eltenia.kjk.k_n)
            ' These match the diameter and thickness the pile screen shows in the test above.
            Assert.Equal(1600.0, Eltenia.kus.sg(0))
            Assert.Equal(22.0, Eltenia.kus.ta(0))
            Assert.Equal(-20.0, Eltenia.jib(0).hh(1))                  '土質の2層目（ひな形の終わり近く）
            Assert.Equal(4, n_wv)                                       'ひな形の最後の行まで読めた
            ' 1.2 was set above, so 1.0 shows the template value replaced it.
            Assert.Equal(1.0, Eltenia.BKS.KOK.GR(0))                    'G_KS.COF
            Assert.Equal("SP-IIIw", Eltenia.YIT.name)                   'NEWKYIT.kyt4
        End Using
    End Sub
End Class
