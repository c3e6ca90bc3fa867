' Runs the log settings dialog. OK and Apply both check the maximum log line count against
' 100–10,000 before calling LogSetup_Set. If the check fails, they put back the value from
' Old_MaxLogEvent and stop; Cancel only closes. When the user closes a modeless instance, the form
' is hidden instead, so its entries are kept. Key filters keep the count field numeric, and the
' mode check boxes switch between enabling the time step and enabling the trigger boxes.
Option Compare Text

Public Class FrmLogSetup

    Private Sub Btn_LogSetup_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LogSetup_OK.Click
        ' Val reads the leading number and gives 0 for empty text, so an empty field fails too.
        ' For example, "50" gives 50 < 100 and "12000" is above 10000; either shows the message
        ' and skips LogSetup_Set.
        If Val(LogSetup.Txt_MaxLogEvent.Text) < 100 Or Val(LogSetup.Txt_MaxLogEvent.Text) > 10000 Then
            Dim No130(1) As String
            No130(0) = "【入力エラー】LOGの最大行数" & vbCrLf & vbCrLf & "この値は設定範囲外です。" & vbCrLf & "設定範囲は、100～10,000行です。"
            No130(1) = "[Input Error] Maximum LOGs" & vbCrLf & vbCrLf & "The entered value is outside the allowed range." & vbCrLf & "Valid range: 100–10,000."
            ' MsgBoxMultiLanguage gets the Japanese text at index 0 and the English text at index
            ' 1.
            MsgBoxMultiLanguage(No130, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            ' The rejected entry is replaced by Old_MaxLogEvent, so the field does not keep an
            ' out-of-range value.
            LogSetup.Txt_MaxLogEvent.Text = Old_MaxLogEvent
            Exit Sub
        End If
        LogSetup_Set()
        ' Settings are applied before closing, so OK does the same as Apply and then closes.
        Close()
    End Sub

    Private Sub Btn_LogSetup_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LogSetup_Apply.Click
        ' Same range check and message as OK; change both together if the limits change.
        If Val(LogSetup.Txt_MaxLogEvent.Text) < 100 Or Val(LogSetup.Txt_MaxLogEvent.Text) > 10000 Then
            Dim No130(1) As String
            No130(0) = "【入力エラー】LOGの最大行数" & vbCrLf & vbCrLf & "この値は設定範囲外です。" & vbCrLf & "設定範囲は、100～10,000行です。"
            No130(1) = "[Input Error] Maximum LOGs" & vbCrLf & vbCrLf & "The entered value is outside the allowed range." & vbCrLf & "Valid range: 100–10,000."
            MsgBoxMultiLanguage(No130, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            LogSetup.Txt_MaxLogEvent.Text = Old_MaxLogEvent
            Exit Sub
        End If
        LogSetup_Set()
    End Sub

    Private Sub Btn_LogSetup_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LogSetup_Cancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' A close by the user is cancelled and the form is only hidden, so the same instance and its
    ''' entries are kept for the next opening.
    ''' </summary>
    Private Sub FrmLogSetup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A modal dialog is only hidden by its close anyway; cancelling it would leave its owner
        ' disabled under Mono.
        If Me.Modal Then Exit Sub
        ' Closes for any other reason go ahead normally and are not cancelled.
        If e.CloseReason = CloseReason.UserClosing Then
            '「×」ボタンや[Alt]+[F4]による終了を抑止します
            e.Cancel = True
            'Formを非表示にします
            Me.Visible = False
        End If
    End Sub
    Private Sub Txt_LogTimeStep_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar < "0"c Or "9"c < e.KeyChar Then
            '数字0～9以外が入力された時は何もしない
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_MaxLogEvent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_MaxLogEvent.KeyPress
        ' Backspace is let through so that digits can still be deleted.
        If ((e.KeyChar < "0"c) Or ("9"c < e.KeyChar)) And (CStr(e.KeyChar) <> vbBack) Then
            '数字0～9以外が入力された時は何もしない
            e.Handled = True
        End If
    End Sub

    Private Sub Chk_AutoSave_ON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_AutoSave_ON.CheckedChanged
        ' The count field can be edited only while auto-save is checked.
        If LogSetup.Chk_AutoSave_ON.Checked = True Then
            LogSetup.Txt_MaxLogEvent.Enabled = True
        Else
            LogSetup.Txt_MaxLogEvent.Enabled = False
        End If
    End Sub

    Private Sub Chk_EventMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_EventMode.CheckedChanged
        ' Checked is not read here, so any change of this box sets the event-mode layout;
        ' Chk_TimeMode's handler sets the opposite layout.
        nudTimeStep.Enabled = False
        Chk_Trg_SELECT.Enabled = True
        Chk_Trg_OUT_Error.Enabled = True
        Chk_Trg_IN_Error.Enabled = True
    End Sub
    Private Sub Chk_TimeMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_TimeMode.CheckedChanged
        nudTimeStep.Enabled = True
        Chk_Trg_SELECT.Enabled = False
        Chk_Trg_OUT_Error.Enabled = False
        Chk_Trg_IN_Error.Enabled = False
    End Sub
End Class
