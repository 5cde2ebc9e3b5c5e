' Applies the licensing mode to frmMain. When SP_MODE is -1, it shows an evaluation notice and
' disables save, save-as, print and recent-file items; any other value enables them. SP_MODE must
' be set before each call.
Option Strict Off
Option Explicit On

Module sppckmnu

    Public Sub Sp_Pro_Menu_Check()
        Dim m_Enabled As Boolean
        ' Only -1 disables, so calling again after SP_MODE changes restores the items.
        Select Case SP_MODE
            Case -1
                m_Enabled = False
            Case Else
                m_Enabled = True
        End Select
        '評価版時の処理
        If SP_MODE = -1 Then
            MsgBox("本システムは、評価版モードで動作します。" & vbNewLine & _
                   "モードを変更するには、『ヘルプ』－『バージョン情報』－『ユーザー登録』で設定を行ってください。", _
                   MsgBoxStyle.Information, "評価版")
        End If
        ' The same flag goes to toolbar buttons and menu items, keeping both save and print routes
        ' consistent.
        With frmMain
            '各メニュー毎に処理を記述
            .F_ToolStripMenuItem02.Enabled = m_Enabled  '保存
            .ToolStripButton3.Enabled = m_Enabled     '保存
            .ToolStripButton4.Enabled = m_Enabled     '他名保存
            .ToolStripButton5.Enabled = m_Enabled     '印刷

            .MenuItem_Save.Enabled = m_Enabled        '保存
            .MenuItem_SaveAs.Enabled = m_Enabled      '名前を付けて保存
            .MenuItem_Print.Enabled = m_Enabled       '印刷

            .MenuItem_RecentFile00.Enabled = m_Enabled
            .MenuItem_RecentFile01.Enabled = m_Enabled
            .MenuItem_RecentFile02.Enabled = m_Enabled
            .MenuItem_RecentFile03.Enabled = m_Enabled
            .MenuItem_RecentFile04.Enabled = m_Enabled

        End With
    End Sub
End Module
