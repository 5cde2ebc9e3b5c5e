' Shows an error dialog whose title and text come from ErMsgTitl and ErMsgMoji, with one of two
' icons picked by ErrIndex. On load it sizes the label and the form from the message's longest
' line and its line count, then places the buttons. It also keeps the message's first line in
' ErMoji, which the help button uses as a help page name when ErType is 0. Otherwise the help
' button starts HlpEXE with an argument looked up by ErNumber.
Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class frmMsgError
    Inherits ModalForm

    ''' <summary>
    ''' Holds the message's first line without its vbCr, or the whole message if it has no vbCr.
    ''' </summary>
    Dim ErMoji As String
    Public ppp As Integer
    Public Pic_gm() As PictureBox

    Private Sub frmError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        Dim ErItMx As Short
        Dim Len0 As Single
        Dim It(0) As Short

        Text = ErMsgTitl
        Lbl_gm.Text = ErMsgMoji

        ReDim Pic_gm(1)
        Pic_gm(0) = Pic_gm00
        Pic_gm(1) = Pic_gm01

        ReDim It(0)

        For i = 0 To 1
            Pic_gm(i).Visible = False
            Pic_gm(i).Enabled = False
        Next i

        ' ErrIndex must be 0 or 1, or this indexing fails.
        Pic_gm(ErrIndex).Visible = True
        Pic_gm(ErrIndex).Enabled = True

        ' It gets the start position 1, then each vbCr position, and finally Len+1 as an end
        ' marker. For "AB"+vbCr+"CDE", It becomes {1,3,7} and ErItMx becomes 2.
        It(0) = 1
        ErItMx = 0
        For i = 1 To Len(ErMsgMoji)
            If Mid(ErMsgMoji, i, 1) = vbCr Then
                ErItMx = ErItMx + 1
                ReDim Preserve It(ErItMx)
                It(ErItMx) = i
            End If
        Next i
        ErItMx = ErItMx + 1
        ReDim Preserve It(ErItMx)
        It(ErItMx) = i
        If ErItMx = 1 Then
            ErMoji = ErMsgMoji
        Else
            ErMoji = Mid(ErMsgMoji, 1, It(1) - 1)
        End If
        For i = 0 To ErItMx - 1
            ' For the example, the gaps are 2 and 4, so Len0 is 4. Later gaps count their leading
            ' vbCr.
            If Len0 < It(i + 1) - It(i) Then Len0 = CShort(It(i + 1) - It(i))
        Next i
        Lbl_gm.Width = CInt(Lbl_gm.Font.SizeInPoints * Len0 * 4 / 3)
        ' A single-line message gets one extra line of height.
        If ErItMx = 1 Then
            Lbl_gm.Height = CInt(Lbl_gm.Font.SizeInPoints * (ErItMx + 2) * 4 / 3)
        Else
            Lbl_gm.Height = CInt(Lbl_gm.Font.SizeInPoints * (ErItMx + 1) * 4 / 3)
        End If
        Width = CInt(Lbl_gm.Width + 100)
        Height = CInt(Lbl_gm.Height + 100)

        ' Centres Exit on its own, or puts it just left of centre when Help sits to the right.
        If CB_Help.Visible Then
            CB_Exit.Left = CInt(Width / 2 - CB_Exit.Width - 2)
        Else
            CB_Exit.Left = CInt(Width / 2 - CB_Exit.Width / 2)
        End If
        CB_Exit.Top = CInt(Lbl_gm.Height + 20)

        CB_Help.Left = CInt(Width / 2 + 2)
        CB_Help.Top = CInt(Lbl_gm.Height + 20)
    End Sub

    Private Sub CB_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Exit.Click
        Dispose()
    End Sub

    Private Sub CB_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Help.Click
        Dim DirectoryName As String
        Dim ErStr As Integer

		' The relative "help\" path below resolves against ELTENIA_PATH.
		ChDrive(ELTENIA_PATH)
		ChDir(ELTENIA_PATH)
        ' Opens help\<first line>.htm with its default handler.
        If ErType = 0 Then
            DirectoryName = "help\" & ErMoji & ".htm"
            Dim hwnd As Integer = GetDesktopWindow
            Dim lpOperation As String = "open"
            Dim lpDirectory As String = Nothing
            Dim lpParameters As String = Nothing
            Dim nShowCmd As Integer = SW_SHOW
            Dim i As Int64 = ShellExecute(hwnd, lpOperation, DirectoryName, lpParameters, lpDirectory, nShowCmd)

            Exit Sub
        Else
            ErStr = ErNumber
            Process.Start(HlpEXE, HlpPrstErrNm(ErStr))
        End If
    End Sub
End Class
