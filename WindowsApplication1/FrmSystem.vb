' Sends factory-reset and reboot commands to the device from a small system dialog. Each button
' asks a two-language Yes/No question with No as the default, then sends a text command through
' BasStart_Main.SendStringDataMain and blocks for 200 ms. A factory reset also puts the shared log
' and AutoSave settings in BasStart_Main back to their initial values, updates the open forms to
' match, and saves them with BasIniFunc.INI_Write. Cancel or the title-bar close hides a modeless
' instance instead of disposing it.
Option Compare Text

Public Class FrmSystem

    Private Sub FrmSystem_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        '初期フォーカス設定
        Me.ActiveControl = Nothing
    End Sub

    Private Sub BtnFactoryInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFactoryInit.Click
        Dim mySendBuf As String
        Dim MsgBoxResult As DialogResult

        MsgBoxResult = BasStart_Main.MsgBoxMultiLanguage(New String() {"本体の全ての設定を初期化しますか？", "Are you sure you want to reset all settings on the device."}, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
        ' Button2 is No, so pressing Enter at the prompt cancels.
        If MsgBoxResult = DialogResult.No Then
            Exit Sub
        End If
        ' Lets the closed message box finish repainting before the send.
        Application.DoEvents()
        ' Commands are plain text ending in CRLF.
        mySendBuf = "FACTORY_INIT" & vbCrLf
        BasStart_Main.SendStringDataMain(mySendBuf, BasIniFunc.WindowName)

        '初期化後設定
        BasStart_Main.LogEventTrgBuff = 15        '初期：全てON
        BasStart_Main.Old_LogEventTrgBuff = BasStart_Main.LogEventTrgBuff
        BasStart_Main.AutoSave = 1                '初期：ON
        ' The log setup form and the main window's LED are set directly so they already show
        ' AutoSave on.
        BasStart_Main.LogSetup.Chk_AutoSave_ON.Checked = True
        BasStart_Main.LogSetup.Txt_MaxLogEvent.Enabled = True
        BasStart_Main.SDI_Main.Lbl_LED_AutoSave.BackColor = Color.Lime
        BasStart_Main.SDI_Main.Lbl_LED_AutoSave.Text = "AutoSave"
        BasStart_Main.MaxLogEvent = 10000         '初期：10,000
        BasStart_Main.Old_MaxLogEvent = BasStart_Main.MaxLogEvent

        ' Runs after every value above is set, so the file stores the reset values rather than the
        ' previous ones.
        BasIniFunc.INI_Write()
        System.Threading.Thread.Sleep(200)
    End Sub

    Private Sub BtnReboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReboot.Click
        Dim mySendBuf As String
        Dim MsgBoxResult As DialogResult

        MsgBoxResult = BasStart_Main.MsgBoxMultiLanguage(New String() {"本体をリブートしますか？", "Are you sure you want to reboot the device?"}, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
        If MsgBoxResult = DialogResult.No Then
            Exit Sub
        End If
        Application.DoEvents()
        mySendBuf = "SYSTEM_RESET" & vbCrLf
        BasStart_Main.SendStringDataMain(mySendBuf, BasIniFunc.WindowName)
        System.Threading.Thread.Sleep(200)
    End Sub

    Private Sub Btn_System_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_System_Cancel.Click
        Me.Close()
    End Sub

    Private Sub FrmSystem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A modal dialog is only hidden by its close anyway; cancelling it would leave its owner
        ' disabled under Mono.
        If Me.Modal Then Exit Sub
        ' A user close request is cancelled, so Cancel and the title-bar close only hide this
        ' instance, which keeps its state for the next show.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub
End Class
