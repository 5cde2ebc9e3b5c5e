''' <summary>
''' Checks the main window after start: versioned untitled title, first toolbar button checked,
''' SP_MODE -1, and only the evaluation dialog.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_ShowsTitleFirstScreenAndEvaluationMode()
        Dim f = StartMain()
        Assert.Contains("Ver" & SYSTEM_VER & " - 無題", f.Text)
        Assert.True(f.ToolBt(0).Checked)
        Assert.Equal(-1, SP_MODE)
        Assert.Equal(New String() {"評価版"}, StartDialogs.ToArray())
    End Sub
End Class
