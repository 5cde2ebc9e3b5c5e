' Declares application-wide constants and shared public state, and checks that five helper
' executables exist under Include.ELTENIA_PATH. Chk_Exist_File reports a failure through the error
' globals rather than by throwing, so a caller must read ErMsgMoji and ErMsgTitl after a return of
' 1.
Option Strict On
Option Explicit On

Imports System.IO
Imports ExcelCreator.Xlsx.Creator
Imports ExcelCreator.Xlsx.Creator.Chart


Partial Module FILE_IO

    Public Const ThisApp    As String = "ELTENIA_SI4"
    Public Const ThisApp_Web As String = "ELTENIA_SI"
    Public Const ThisKey    As String = "Recent Files"
    Public RecentFile() As System.Windows.Forms.ToolStripMenuItem
    Public FState       As FormState
    Public Expiry       As FrmExpiry
    Public Path_Exe     As String       ' PG Path

    ''' <summary>
    ''' Returns 0 when all five helper executables exist under Include.ELTENIA_PATH and 1 otherwise. The
    ''' error globals are set only when it returns 1.
    ''' </summary>
    Public Function Chk_Exist_File() As Integer

        Dim FilePath() As String
        Dim Rtn      As Integer
        Dim Cnt      As Integer, i As Integer

        ' Bound 4 gives five slots (0 to 4), matching the loop bound. Adding an executable means
        ' changing both bounds and adding another check block below.
        ReDim FilePath(4)
        FilePath(0) = Include.ELTENIA_PATH & "\wkbcal.exe"
        FilePath(1) = Include.ELTENIA_PATH & "\wkbchk.exe"
        FilePath(2) = Include.ELTENIA_PATH & "\wkbprn.exe"
        FilePath(3) = Include.ELTENIA_PATH & "\wkbrlt.exe"
        FilePath(4) = Include.ELTENIA_PATH & "\PirERES.exe"

        ' The first pass only counts missing files, and the count decides whether any error text
        ' is built.
        For i = 0 To 4

            If Not System.IO.File.Exists(FilePath(i)) Then
                Cnt = Cnt + 1
            End If

        Next
        If Cnt > 0 Then
            ErrIndex = 0
            ErType = 0
            ErNumber = 1
            ErMsgMoji = "以下の実行ファイルが見つかりません"

            ' The second pass checks each path again and appends one bulleted file name per
            ' missing file, separated by vbCr. If only wkbprn.exe and PirERES.exe are absent,
            ' exactly those two lines follow the heading.
            If Not System.IO.File.Exists(FilePath(0)) Then
                ErMsgMoji = ErMsgMoji & vbCr & "    ・" & System.IO.Path.GetFileName(FilePath(0))
            End If
            If Not System.IO.File.Exists(FilePath(1)) Then
                ErMsgMoji = ErMsgMoji & vbCr & "    ・" & System.IO.Path.GetFileName(FilePath(1))
            End If
            If Not System.IO.File.Exists(FilePath(2)) Then
                ErMsgMoji = ErMsgMoji & vbCr & "    ・" & System.IO.Path.GetFileName(FilePath(2))
            End If
            If Not System.IO.File.Exists(FilePath(3)) Then
                ErMsgMoji = ErMsgMoji & vbCr & "    ・" & System.IO.Path.GetFileName(FilePath(3))
            End If
            If Not System.IO.File.Exists(FilePath(4)) Then
                ErMsgMoji = ErMsgMoji & vbCr & "    ・" & System.IO.Path.GetFileName(FilePath(4))
            End If
            ErMsgMoji = ErMsgMoji & vbCr & "セットアップが正常に行われていない可能性がありますので"
            ErMsgMoji = ErMsgMoji & vbCr & "本システムを終了してください"
            ErMsgTitl = "入力エラー"
            Rtn = 1
        End If
        ' Rtn starts at the Integer default of 0, so it stays 0 when no file is missing.
        Return Rtn
    End Function

End Module
