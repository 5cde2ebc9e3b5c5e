' Maintains a four-entry recent-file list kept in the application settings under ThisApp/ThisKey
' and shown on the RecentFile menu items. UpdateFileMenu finds the file's slot, shifts the saved
' entries above that slot down one place, saves the file as entry 1, then reloads the menu from
' settings. Option Compare Text makes the string comparisons here case-insensitive.
Option Compare Text

Imports ExcelCreator
Imports System.Drawing.Printing
Partial Module FILE_IO

    Public Sub GetFilePath(ByVal Moji As String, ByRef FPath As String, ByRef FName As String)
        Dim i As Integer

        If Len(Moji) <= 0 Then : FPath = "" : FName = "" : Exit Sub : End If
        ' Scans backward for the last "\" or "/". If none is found, i ends at 0, so FPath is "" and
        ' FName is the whole string.
        For i = Len(Moji) To 1 Step -1
            If Mid(Moji, i, 1) = "\" Or Mid(Moji, i, 1) = "/" Then Exit For
        Next
        FPath = Mid(Moji, 1, i)
        FName = Mid(Moji, i + 1)
    End Sub

    '最近使用したファイルメニュー
    Public Sub UpdateFileMenu(FileName As String)
        Dim nPos As Integer
        OnRecentFileList(FileName, nPos)
        WriteRecentFile(FileName, nPos)

        GetRecentFile()     '最近使用したファイルの取得
    End Sub

    '最近使用したファイルリストにあるか否か？
    Public Function OnRecentFileList(FileName As String, ByRef nPos As Integer) As Integer
        Dim i As Integer
        For i = 1 To 4
            If RecentFile(i).Text = FileName Then
                OnRecentFileList = True
                nPos = i
                Exit Function
            End If
        Next
        OnRecentFileList = False
        ' A file not in the list gets slot 4, so the oldest entry is the one dropped.
        nPos = 4
    End Function

    '開いている(開こうているファイルを１番目にする)
    Sub WriteRecentFile(FileName As String, nPos As Integer)
        Dim i As Integer
        Dim mo As String
        Dim sk As String

        ' Moves each entry above nPos down one place. For example, nPos = 3 moves entry 2 to 3 and
        ' entry 1 to 2, leaving entry 4 unchanged. Empty entries are not copied.
        For i = (nPos - 1) To 1 Step -1
            sk = "RecentFile" & i
            mo = GetSetting(ThisApp, ThisKey, sk, "")
            If mo <> "" Then
                sk = "RecentFile" & i + 1
                SaveSetting(ThisApp, ThisKey, sk, mo)
            End If
        Next

        SaveSetting(ThisApp, ThisKey, "RecentFile1", FileName)
    End Sub

    '最近使用したファイルの取得
    Sub GetRecentFile()
        Dim mo As String
        Dim Moji As Object
        Dim i As Integer

        mo = GetSetting(ThisApp, ThisKey, "RecentFile1", "")
        If mo <> vbNullString Then                          'レジストリーに何か登録されていたら
            Moji = GetAllSettings(ThisApp, ThisKey)         'レジストリの内容をまとめて取得

            ' Hides all four items first, so entries no longer in settings do not stay visible.
            For i = 0 To 3
                RecentFile(i + 1).Text = ""
                RecentFile(i + 1).Visible = False
            Next

            For i = 0 To UBound(Moji)                       'メニューに内容を反映
                ' Column 1 of the GetAllSettings array holds each setting's value, and column 0
                ' holds its key name.
                RecentFile(i + 1).Text = Moji(i, 1)
                RecentFile(i + 1).Visible = True
            Next
        End If
    End Sub

End Module
