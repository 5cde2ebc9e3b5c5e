Option Compare Text

''' <summary>
''' Dialog that edits the serial number and the licence mode. The mode in effect when the dialog
''' opened is kept in NetModeB, so that OK can end that session before it starts the new one.
''' </summary>
Public Class FrmSrial
    ''' <summary>
    ''' Copy of NetMode taken in FrmSrial_Load. It decides which logout OK runs: 1 uses funLogout, 2
    ''' uses the web logout. It is set to -1 when the new login fails.
    ''' </summary>
    Dim NetModeB As Integer

    Private Sub OK_Btn_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim intRet As Integer

        Dim srl_tb1(36) As String
        Dim srl_str(12) As String
        Dim srl_dns(12) As String

        Dim sSrial As String

        ' Only web mode (RdoMode3) needs a name, ID and password. The other modes skip these
        ' checks.
        If Me.RdoMode3.Checked = True Then
            If Len(Me.txtName.Text) = 0 Then
                MsgBox("利用者名を入力してください", 0 & 16, "入力エラー")
                Exit Sub
            End If

            If Len(Me.txtID.Text) = 0 Then
                MsgBox("ユーザーIDを入力してください", 0 & 16, "入力エラー")
                Exit Sub
            End If


            If Len(Me.txtPass.Text) = 0 Then
                MsgBox("パスワードを入力してください.", 0 & 16, "エラー")
                Exit Sub
            End If
        End If

        ' The radio buttons map to NetMode 0, 1 or 2. RdoMode4, or no selection, gives -1.
        If Me.RdoMode1.Checked = True Then
            NetMode = 0
        ElseIf Me.RdoMode2.Checked = True Then
            NetMode = 1
        ElseIf Me.RdoMode3.Checked = True Then
            NetMode = 2
        Else
            NetMode = -1
        End If

        ' The serial is upper-cased before it is checked and encoded. Because of Option Compare
        ' Text, the table lookup below would match either case anyway.
        TxtSrial.Text = StrConv(TxtSrial.Text, VbStrConv.Uppercase, 0)
        If funChkSrial(TxtSrial.Text) = False Then
            Exit Sub
        End If

        ' Protect.key_tbl and srl_tb1 are parallel 36-entry tables. A serial character found at
        ' position k of key_tbl is written out as entry k of srl_tb1.
        For intRet = 0 To 35
            Protect.key_tbl(intRet) = Mid$("FJW3P12AYVRCXZ8IM9UGKQH7TLE0546ODNBS", intRet + 1, 1)
        Next intRet

        For intRet = 0 To 35
            srl_tb1(intRet) = Mid$("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", intRet + 1, 1)
        Next intRet

        Dim k As Integer

        For intRet = 0 To 11
            ' Mid$ returns an empty string past the end of the text. A missing or unmatched
            ' character therefore stays as the space set just below, so the output always has 12
            ' characters.
            srl_str(intRet) = Mid$(TxtSrial.Text, intRet + 1, 1)
            'シリアルNoを１文字配列
            srl_dns(intRet) = " "
            'シリヤJルNo暗号化配列

            For k = 0 To 35
                If srl_str(intRet) = Protect.key_tbl(k) Then
                    srl_dns(intRet) = srl_tb1(k)
                End If
            Next
        Next intRet

        ' AECPRO.KEY is a relative path, so the current drive and folder must first point at
        ' ELTENIA_PATH.
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        ' File layout: 12 encoded characters, CRLF, the NetMode number, CRLF. This first write
        ' records the requested mode before any login is attempted.
        Using sw As IO.StreamWriter = New IO.StreamWriter("AECPRO.KEY")
            For intRet = 0 To 11
                sw.Write(srl_dns(intRet))                               'シリアルへ書込
            Next intRet

            sw.Write(CStr(vbCrLf))                                  '改行

            sw.Write(NetMode)
            sw.Write(CStr(vbCrLf))

            sw.Close()
        End Using

        'ログアウト情報
        sSrial = Srial_No
        Srial_No = TxtSrial.Text
        If NetMode = 0 Then
            If NetModeB = 1 Then
                SP_MODE = funLogout()

            ElseIf NetModeB = 2 Then

                ' The web logout runs only if the previous session succeeded, which is shown by a
                ' positive SP_MODE.
                If SP_MODE > 0 Then SP_MODE = g_WebLicense.logout(204, "WPTB4", sSrial, g_UserID, g_UserPass, g_UserName)
            End If

            Sp_Pro_Env()

        ElseIf NetMode = 1 Then
            If NetModeB = 1 Then
                SP_MODE = funLogout()

            ElseIf NetModeB = 2 Then

                If SP_MODE > 0 Then SP_MODE = g_WebLicense.logout(204, "WPTB4", sSrial, g_UserID, g_UserPass, g_UserName)
            End If

            SP_MODE = funLogin()

        ElseIf NetMode = 2 Then
            If NetModeB = 1 Then
                SP_MODE = funLogout()

            ElseIf NetModeB = 2 Then

                If SP_MODE > 0 Then SP_MODE = g_WebLicense.logout(204, "WPTB4", sSrial, g_UserID, g_UserPass, g_UserName)
            End If

            g_UserName = txtName.Text()
            g_UserID = txtID.Text()

            ' The password box is pre-filled with g_PDC asterisks. If it still holds exactly that
            ' text, the stored hash in g_UserPass is reused. Otherwise the new password's length
            ' and MD5 hash replace it.
            If txtPass.Text() = StrDup(g_PDC, "*") Then

            Else
                Dim Pass As String

                Pass = txtPass.Text()

                g_PDC = Len(Pass)
                g_UserPass = g_WebLicense.getMd5Hash(Pass)

            End If
            SP_MODE = g_WebLicense.login1(204, "WPTB4", Srial_No, g_UserID, g_UserPass, g_UserName, g_UserPcno, 1)


            ' ymd is called only after a successful login, and fills LMDate, TDDate and
            ' g_ModeFlag.
            If SP_MODE > 0 Then g_WebLicense.ymd(204, "WPTB4", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)

            ' A result of -99 falls back to NetKey_On. Its result then decides whether the
            ' credentials are saved.
            If SP_MODE = -99 Then SP_MODE = NetKey_On()

            ' The credentials are saved to the registry only on success. The password is stored as
            ' its hash and its length, never as plain text.
            If SP_MODE > 0 Then
                Call SetRegValue("Software\AEC Applications\AECLicense2", "NAME", g_UserName)
                Call SetRegValue("Software\AEC Applications\AECLicense2\ELTENIA_SI", "UID", g_UserID)
                Call SetRegWORD("Software\AEC Applications\AECLicense2\ELTENIA_SI", "PDC", g_PDC)
                Call SetRegValue("Software\AEC Applications\AECLicense2\ELTENIA_SI", "PKEY", g_UserPass)
            End If

        Else
            If NetModeB = 1 Then
                SP_MODE = funLogout()

            ElseIf NetModeB = 2 Then

                If SP_MODE > 0 Then SP_MODE = g_WebLicense.logout(204, "WPTB4", sSrial, g_UserID, g_UserPass, g_UserName)
            End If
            ' Mode -1 ends any previous session and is always treated as not licensed.
            SP_MODE = -1
        End If

        ' Any failed login downgrades both modes to -1. The second write below then records -1
        ' instead of the mode that was requested.
        If SP_MODE < 0 Then
            NetMode = -1
            NetModeB = -1
        End If

        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        ' The file is rewritten with the final NetMode, so it reflects the login outcome.
        Using sw As IO.StreamWriter = New IO.StreamWriter("AECPRO.KEY")
            For intRet = 0 To 11
                sw.Write(srl_dns(intRet))                               'シリアルへ書込
            Next intRet

            sw.Write(CStr(vbCrLf))                                  '改行

            sw.Write(NetMode)
            sw.Write(CStr(vbCrLf))

            sw.Close()
        End Using

        ' The menus are refreshed from the new SP_MODE before the dialog closes.
        Call sppckmnu.Sp_Pro_Menu_Check()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub Cancel_Btn_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ' Cancel disposes the form without touching the key file or any session.
        Me.Dispose()
    End Sub

    Private Sub FrmSrial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TxtSrial.Text = Srial_No 'シリアルに現在の値をセット

        ' All four buttons are cleared first, so exactly one ends up checked.
        Me.RdoMode1.Checked = False
        Me.RdoMode2.Checked = False
        Me.RdoMode3.Checked = False
        Me.RdoMode4.Checked = False

        Select Case NetMode '認証モードに現在の値をセット
            Case 0
                Me.RdoMode1.Checked = True
            Case 1
                Me.RdoMode2.Checked = True
            Case 2
                Me.RdoMode3.Checked = True
            Case Else
                Me.RdoMode4.Checked = True
        End Select
        ' Called directly so the credential controls match NetMode even when no CheckedChanged
        ' event fires.
        Call optMode_Click(NetMode)

        Me.txtName.Text = g_UserName
        Me.txtID.Text = g_UserID
        ' Shows a placeholder the length of the saved password. OK compares against this
        ' placeholder to tell whether the password was changed.
        Me.txtPass.Text = StrDup(g_PDC, "*")
        Me.txtPcno.Text = g_UserPcno

        'イベントログアウト
        NetModeB = NetMode

    End Sub

    '''<summary>
    '''インデックス番号から各変数の設定
    '''</summary>
    '''<remarks></remarks>
    Private Sub optMode_Click(Index As Integer)

        ' Only index 2 (web mode) enables the credential controls. RdoMode4 passes 4 and so
        ' disables them.
        If Index = 2 Then
            fraInfo.Enabled = True
            lblName.Enabled = True
            lblID.Enabled = True
            lblPass.Enabled = True
            txtName.Enabled = True
            txtID.Enabled = True
            txtPass.Enabled = True

        Else
            fraInfo.Enabled = False
            lblName.Enabled = False
            lblID.Enabled = False
            lblPass.Enabled = False
            txtName.Enabled = False
            txtID.Enabled = False
            txtPass.Enabled = False
        End If

    End Sub

    Private Sub RdoMode1_CheckedChanged(sender As Object, e As EventArgs) Handles RdoMode1.CheckedChanged
        Call optMode_Click(0)
    End Sub

    Private Sub RdoMode2_CheckedChanged(sender As Object, e As EventArgs) Handles RdoMode2.CheckedChanged
        Call optMode_Click(1)
    End Sub

    Private Sub RdoMode3_CheckedChanged(sender As Object, e As EventArgs) Handles RdoMode3.CheckedChanged
        Call optMode_Click(2)
    End Sub
    Private Sub RdoMode4_CheckedChanged(sender As Object, e As EventArgs) Handles RdoMode4.CheckedChanged
        Call optMode_Click(4)
    End Sub

    Private Sub txtName_GotFocus(sender As Object, e As EventArgs) Handles txtName.GotFocus
        With txtName
            ' Selecting all text on focus means typing replaces the value, including the asterisk
            ' placeholder in txtPass.
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    Private Sub txtID_GotFocus(sender As Object, e As EventArgs) Handles txtID.GotFocus
        With txtID
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    Private Sub txtPass_GotFocus(sender As Object, e As EventArgs) Handles txtPass.GotFocus
        With txtPass
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
    End Sub

    Private Sub Avoid_Click(sender As Object, e As EventArgs) Handles Avoid.Click

        Dim intRet As Integer


        Dim srl_tb1(36) As String
        Dim srl_str(12) As String
        Dim srl_dns(12) As String

        Dim okFlg As Boolean

        ' The bypass starts only after the user confirms with OK.
        If MsgBox("認証サーバーに障害があるとき、障害回復までの応急対策としてWeb認証を回避して利用できます。利用履歴は弊社に通知されますので本来の目的以外の利用はご遠慮下さい。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, "認証回避") = MsgBoxResult.Cancel Then
            Exit Sub
        End If


        If funChkSrial(TxtSrial.Text) = False Then
            Exit Sub
        End If



        ' NetKey.DAT is looked up in the current folder, since there is no ChDir here. okFlg, read
        ' after NetKey_Check, decides whether to go on.
        If My.Computer.FileSystem.FileExists("NetKey.DAT") Then
            SP_MODE = NetKey_Check(okFlg)
            If okFlg = False Then
                Exit Sub
            End If
        Else
            MsgBox("認証を回避する情報がありません。", 0 & 48, "ステータス")
            Exit Sub
        End If


        ' NetMode is otherwise left as it was. The radio buttons are not read on this path.
        If SP_MODE < 0 Then NetMode = -1


        For intRet = 0 To 35
            Protect.key_tbl(intRet) = Mid$("FJW3P12AYVRCXZ8IM9UGKQH7TLE0546ODNBS", intRet + 1, 1)
        Next intRet

        For intRet = 0 To 35
            srl_tb1(intRet) = Mid$("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", intRet + 1, 1)
        Next intRet

        Dim k As Integer

        For intRet = 0 To 11
            ' Here the serial is not upper-cased first, but Option Compare Text makes the key_tbl
            ' match case-insensitive.
            srl_str(intRet) = Mid$(TxtSrial.Text, intRet + 1, 1)
            'シリアルNoを１文字配列
            srl_dns(intRet) = " "
            'シリヤJルNo暗号化配列

            For k = 0 To 35
                If srl_str(intRet) = Protect.key_tbl(k) Then
                    srl_dns(intRet) = srl_tb1(k)
                End If
            Next
        Next intRet


        ' The key file is written only once on this path, using whatever NetMode holds after the
        ' check.
        Using sw As IO.StreamWriter = New IO.StreamWriter("AECPRO.KEY")
            For intRet = 0 To 11
                sw.Write(srl_dns(intRet))                               'シリアルへ書込
            Next intRet

            sw.Write(CStr(vbCrLf))                                  '改行

            sw.Write(NetMode)
            sw.Write(CStr(vbCrLf))

            sw.Close()
        End Using
        sppckmnu.Sp_Pro_Menu_Check()


        Me.Close()

    End Sub

End Class
