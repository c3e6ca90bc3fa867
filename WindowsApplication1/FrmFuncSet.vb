' Edits function settings and sends them to the device as text via SendStringDataMain; OK and
' Apply send the same FuncSet_Set text, and OK then closes. Closing is cancelled and the form
' hidden, so this instance and its control values persist between openings. The delay-reset button
' validates the offset, splits it into two bytes stored in BufSetup_CS5 and sent as SETUP lines,
' and starts a timer. That timer shows a status bit on the button and toggles the auto-return
' controls from AutoRtnOnOff.
Option Compare Text
Partial Public Class FrmFuncSet
    Private Sub FrmFuncSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FuncSetting_Init()
    End Sub

    Private Sub FrmFuncSet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancelling and hiding keeps the instance alive, so Me.Close in the button handlers only
        ' hides the form.
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub Btn_FuncSet_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FuncSet_OK.Click

        ' The extra parentheses make the argument an expression, so a ByRef parameter cannot write
        ' back into FuncSet_Set.
        Call SendStringDataMain((FuncSet_Set), WindowName)

        Me.Close()

    End Sub

    Private Sub Btn_FuncSet_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FuncSet_Apply.Click
        Call SendStringDataMain((FuncSet_Set), WindowName)
    End Sub

    Private Sub Btn_FuncSet_Cansel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FuncSet_Cansel.Click
        Me.Close()
    End Sub

    Private Sub Txt_DlyOffset_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_DlyOffset.KeyPress
        ' Only digits and backspace are accepted, so the typed offset stays a non-negative
        ' integer.
        If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_ReturnTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_ReturnTime.KeyPress
        If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Txt_SNMP_LC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_SNMP_LC.KeyPress
        ' Hex digits a–f and A–F are accepted as well as 0–9 and backspace.
        If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack) And ((e.KeyChar < "a"c Or e.KeyChar > "f"c) And (e.KeyChar < "A"c Or e.KeyChar > "F"c)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Btn_DlyRset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_DlyRset.Click
        Dim lw_tmp As Integer
        Dim lw_ADJ0_L As Integer
        Dim lw_ADJ0_H As Integer

        ' Cleared first so that a nonzero value after the restriction check means this input
        ' failed and nothing is sent.
        TX_Error = 0
        Call FuncSetup_Input_restriction_A()

        If TX_Error <> 0 Then Exit Sub

        DlyResetTimer.Enabled = True
        DlyResetFlag = 1

        ' For example, 300 gives low byte 44 and high byte 1.
        lw_tmp = CInt(Val(FuncSet.Txt_DlyOffset.Text))
        Old_DlyOffset = lw_tmp
        lw_ADJ0_L = lw_tmp Mod 256
        lw_ADJ0_H = lw_tmp \ 256
        ' The same two bytes go into both rows 0 and 1.
        BufSetup_CS5(0, 53) = lw_ADJ0_L
        BufSetup_CS5(0, 54) = lw_ADJ0_H
        BufSetup_CS5(1, 53) = lw_ADJ0_L
        BufSetup_CS5(1, 54) = lw_ADJ0_H

        ' Addresses end in 0x35 and 0x36 (53 and 54), with 0x100 added for row 1. Hex$ adds no
        ' padding, so 44 is sent as 0x2C and 1 as 0x1.
        Call SendStringDataMain("SETUP,0x14000035,0x" & Hex$(BufSetup_CS5(0, 53)) & vbCrLf & "SETUP,0x14000036,0x" & Hex$(BufSetup_CS5(0, 54)) & vbCrLf & "SETUP,0x14000135,0x" & Hex$(BufSetup_CS5(1, 53)) & vbCrLf & "SETUP,0x14000136,0x" & Hex$(BufSetup_CS5(1, 54)) & vbCrLf, WindowName)

        Call SendStringDataMain("DELAY_RESET" & vbCrLf, WindowName)


    End Sub

    Private Sub Btn_Schedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Schedule.Click
        Call WindowWakeup(9)
    End Sub
    Private Sub DlyResetTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DlyResetTimer.Tick
        ' The first tick uses the designer interval, and later ticks come every 20 ms.
        DlyResetTimer.Interval = 20

        ' Bit 0x40 of status byte 79 in row 0 sets both the button colour and DLY_RESET_H.
        If (BufStatus_CS5(0, 79) And &H40) = &H40 Then
            Btn_DlyRset.BackColor = Color.Lime
            DLY_RESET_H = 1
        Else
            Btn_DlyRset.BackColor = Color.LightGray
            DLY_RESET_H = 0
        End If

        If AutoRtnOnOff <> 0 Then
            FuncSet.Btn_AutoRtn_PrIN1.Enabled = True
            FuncSet.Btn_AutoRtn_PrIN2.Enabled = True
            FuncSet.Txt_ReturnTime.Enabled = True
        Else
            FuncSet.Btn_AutoRtn_PrIN1.Enabled = False
            FuncSet.Btn_AutoRtn_PrIN2.Enabled = False
            FuncSet.Txt_ReturnTime.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' This runs whether the button became checked or unchecked.
    ''' </summary>
    Private Sub Btn_AutoRtn_OFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AutoRtn_OFF.CheckedChanged
        AutoRtnOnOff = 0
    End Sub

    Private Sub Btn_AutoRtn_ON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AutoRtn_ON.CheckedChanged
        AutoRtnOnOff = 1
    End Sub
End Class
