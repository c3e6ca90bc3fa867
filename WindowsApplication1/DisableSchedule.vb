' Edits up to four schedule rows, each switched by a Chk_SchUse checkbox and holding start and end
' hour and minute text boxes. Schedule_Init fills the controls when the form first loads. OK and
' Apply build a string from the controls with Schedule_Set and pass it, together with WindowName,
' to SendStringDataMain; OK also hides the form. The form is only ever hidden, never closed, so
' one instance keeps its state between showings. Option Compare Text makes the comparisons below,
' including the keystroke checks, use text ordering rather than binary ordering.
Option Compare Text
Public Class DisableSchedule
    ''' <summary>
    ''' Load fires only before the first showing, and closing is turned into hiding, so
    ''' Schedule_Init runs once per form instance rather than on each reopening.
    ''' </summary>
    Private Sub FrmDisableSchedule_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Schedule_Init()
    End Sub
    Private Sub DisableSchedule_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Cancelling the close keeps the form and its controls alive so it can be shown again;
        ' without this the window would be destroyed and a new instance would be needed.
        e.Cancel = True
        Me.Visible = False
    End Sub
    Private Sub Btn_Schedule_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Schedule_OK.Click
        ' OK sends the built string and then hides the form; Apply below sends the same string but
        ' leaves the form open for further edits.
        SendStringDataMain(Schedule_Set(), WindowName)
        Me.Visible = False
    End Sub

    Private Sub Btn_Schedule_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Schedule_Apply.Click
        SendStringDataMain(Schedule_Set(), WindowName)
    End Sub

    Private Sub Btn_Schedule_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Schedule_Cancel.Click
        ' Cancel sends nothing, and nothing in this form restores the controls, so edits made
        ' before Cancel are still there when the form is shown again.
        Me.Visible = False
    End Sub

    Private Sub Chk_SchUse0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_SchUse0.CheckedChanged
        ' Each checkbox passes its own row index, 0 to 3, to ChkBoxEnable_Control; a handler for a
        ' new row must pass a matching index.
        ChkBoxEnable_Control(0)
    End Sub

    Private Sub Chk_SchUse1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_SchUse1.CheckedChanged
        ChkBoxEnable_Control(1)
    End Sub

    Private Sub Chk_SchUse2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_SchUse2.CheckedChanged
        ChkBoxEnable_Control(2)

    End Sub
    Private Sub Chk_SchUse3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_SchUse3.CheckedChanged
        ChkBoxEnable_Control(3)

    End Sub
    Private Sub Txt_StaMinutes0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_StaMinutes0.KeyPress
        ' Setting Handled drops the keystroke, so only 0 to 9 and Backspace reach the box: typing
        ' 7 passes, typing a or a colon is discarded, and Backspace still deletes.
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StaMinutes1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_StaMinutes1.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StaMinutes2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_StaMinutes2.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StaMinutes3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_StaMinutes3.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Hour boxes use the same filter as the minute boxes; it limits which characters are typed,
    ''' not how many digits there are or what value they form.
    ''' </summary>
    Private Sub Txt_StaHour0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_StaHour0.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StaHour1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_StaHour1.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StaHour2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_StaHour2.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_StaHour3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_StaHour3.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' End-time boxes share the filter, so start and end fields accept exactly the same keystrokes.
    ''' </summary>
    Private Sub Txt_EndMinutes0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_EndMinutes0.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_EndMinutes1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_EndMinutes1.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_EndMinutes2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_EndMinutes2.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_EndMinutes3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_EndMinutes3.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_EndHour0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_EndHour0.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_EndHour1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_EndHour1.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    Private Sub Txt_EndHour2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_EndHour2.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' This is the last of sixteen identical filters: four rows, each with start and end times
    ''' split into hour and minute, and each box wired to its own handler.
    ''' </summary>
    Private Sub Txt_EndHour3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_EndHour3.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub
End Class
