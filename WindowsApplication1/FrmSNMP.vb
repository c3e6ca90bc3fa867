' Drives an SNMP settings dialog with four trap entries, a community name box and a master
' checkbox over 43 bit checkboxes in six groups. Each trap text box is editable only while its
' checkbox is ticked, and its keystrokes go through a shared IP input rule. Load applies those
' enabled states, caps the community name length, calls SNMP_Init and then sets SNMP_LoadFlag. OK
' and Apply both pass SNMP_Set and WindowName to SendStringDataMain. OK, Cancel and a user close
' all only hide the form, so the same instance and its control values are reused the next time it
' is shown.
Imports System.Timers
Imports System.Threading.Thread

Imports System.Resources

Public Class FrmSNMP
    ' **************************************************************************
    Private Sub FrmSNMP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load applies the same checkbox-to-textbox rule as the CheckedChanged handlers below.
        ' This makes each trap box match its checkbox on first show, whether or not a change event
        ' has already fired.
        If Chk_Trap1.Checked = True Then
            Txt_Trap1.Enabled = True
        Else
            Txt_Trap1.Enabled = False
        End If

        If Chk_Trap2.Checked = True Then
            Txt_Trap2.Enabled = True
        Else
            Txt_Trap2.Enabled = False
        End If

        If Chk_Trap3.Checked = True Then
            Txt_Trap3.Enabled = True
        Else
            Txt_Trap3.Enabled = False
        End If

        If Chk_Trap4.Checked = True Then
            Txt_Trap4.Enabled = True
        Else
            Txt_Trap4.Enabled = False
        End If

        ' The limit is set on the community name box reached through BasStart_Main.SNMP rather
        ' than through Me. MaxLength only limits what the user types, so at most 32 characters can
        ' be entered by hand.
        BasStart_Main.SNMP.Txt_SNMP_CommName.MaxLength = 32

        ' SNMP_LoadFlag is set to 1 only after SNMP_Init returns. Any code that reads the flag
        ' while SNMP_Init runs still sees its earlier value.
        SNMP_Init()
        SNMP_LoadFlag = 1

        ' The caption names the action the next click will take. An unchecked master box reads
        ' "ALL Check", and a checked one reads "ALL No-Check", the same texts
        ' ALL_Check_CheckedChanged uses.
        If ALL_Check.Checked = False Then
            ALL_Check.Text = "ALL Check"
        Else
            ALL_Check.Text = "ALL No-Check"
        End If
    End Sub


    ' **************************************************************************
    Private Sub Chk_Trap1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Trap1.CheckedChanged
        ' Unticking a trap only disables its text box and does not clear it. The typed address
        ' remains and is editable again when the box is re-ticked.
        If Chk_Trap1.Checked = True Then
            Txt_Trap1.Enabled = True
        Else
            Txt_Trap1.Enabled = False
        End If
    End Sub

    ' **************************************************************************
    Private Sub Chk_Trap2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Trap2.CheckedChanged
        If Chk_Trap2.Checked = True Then
            Txt_Trap2.Enabled = True
        Else
            Txt_Trap2.Enabled = False
        End If
    End Sub

    ' **************************************************************************
    Private Sub Chk_Trap3_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Trap3.CheckedChanged
        If Chk_Trap3.Checked = True Then
            Txt_Trap3.Enabled = True
        Else
            Txt_Trap3.Enabled = False
        End If
    End Sub

    ' **************************************************************************
    Private Sub Chk_Trap4_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Trap4.CheckedChanged
        If Chk_Trap4.Checked = True Then
            Txt_Trap4.Enabled = True
        Else
            Txt_Trap4.Enabled = False
        End If
    End Sub

    ' **************************************************************************
    Private Sub Btn_SNMP_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SNMP_OK.Click
        ' OK sends the settings and then hides the dialog. Apply sends the same SNMP_Set and
        ' WindowName but leaves the dialog open.
        SendStringDataMain(SNMP_Set, WindowName)
        Me.Visible = False
    End Sub

    ' **************************************************************************
    Private Sub Btn_SNMP_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SNMP_Apply.Click
        SendStringDataMain(SNMP_Set, WindowName)
    End Sub

    ' **************************************************************************
    Private Sub Btn_SNMP_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SNMP_Cancel.Click
        ' Cancel only hides the form and restores nothing. Edits made before Cancel are still in
        ' the controls when the form is shown again, unless other code resets them.
        Me.Visible = False
    End Sub

    ' **************************************************************************
    Private Sub FrmSNMP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close requested by the user is cancelled and the form is only hidden. The
        ' instance and the values in its controls therefore survive for the next time it is shown,
        ' and the title-bar close acts like Cancel.
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub


    ' **************************************************************************
    Private Sub ALL_Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALL_Check.CheckedChanged
        ' Checking the master box ticks every bit checkbox, and unchecking clears them all. There
        ' are 43 boxes: groups 1 to 5 have Bit0 to Bit7 (5 × 8 = 40), and group 6 adds three more.
        ' Each assignment can raise that checkbox's own CheckedChanged event.
        If ALL_Check.Checked = True Then
            ALL_Check.Text = "ALL No-Check"

            Chk_SNMP1_Bit0.Checked = True
            Chk_SNMP1_Bit1.Checked = True
            Chk_SNMP1_Bit2.Checked = True
            Chk_SNMP1_Bit3.Checked = True
            Chk_SNMP1_Bit4.Checked = True
            Chk_SNMP1_Bit5.Checked = True
            Chk_SNMP1_Bit6.Checked = True
            Chk_SNMP1_Bit7.Checked = True

            Chk_SNMP2_Bit0.Checked = True
            Chk_SNMP2_Bit1.Checked = True
            Chk_SNMP2_Bit2.Checked = True
            Chk_SNMP2_Bit3.Checked = True
            Chk_SNMP2_Bit4.Checked = True
            Chk_SNMP2_Bit5.Checked = True
            Chk_SNMP2_Bit6.Checked = True
            Chk_SNMP2_Bit7.Checked = True

            Chk_SNMP3_Bit0.Checked = True
            Chk_SNMP3_Bit1.Checked = True
            Chk_SNMP3_Bit2.Checked = True
            Chk_SNMP3_Bit3.Checked = True
            Chk_SNMP3_Bit4.Checked = True
            Chk_SNMP3_Bit5.Checked = True
            Chk_SNMP3_Bit6.Checked = True
            Chk_SNMP3_Bit7.Checked = True

            Chk_SNMP4_Bit0.Checked = True
            Chk_SNMP4_Bit1.Checked = True
            Chk_SNMP4_Bit2.Checked = True
            Chk_SNMP4_Bit3.Checked = True
            Chk_SNMP4_Bit4.Checked = True
            Chk_SNMP4_Bit5.Checked = True
            Chk_SNMP4_Bit6.Checked = True
            Chk_SNMP4_Bit7.Checked = True

            Chk_SNMP5_Bit0.Checked = True
            Chk_SNMP5_Bit1.Checked = True
            Chk_SNMP5_Bit2.Checked = True
            Chk_SNMP5_Bit3.Checked = True
            Chk_SNMP5_Bit4.Checked = True
            Chk_SNMP5_Bit5.Checked = True
            Chk_SNMP5_Bit6.Checked = True
            Chk_SNMP5_Bit7.Checked = True

            ' Group 6 stops at Bit2, so it adds only three boxes. If a bit is added here, it must
            ' also be added to the clearing block below so both branches stay the same.
            Chk_SNMP6_Bit0.Checked = True
            Chk_SNMP6_Bit1.Checked = True
            Chk_SNMP6_Bit2.Checked = True

        Else
            ALL_Check.Text = "ALL Check"

            Chk_SNMP1_Bit0.Checked = False
            Chk_SNMP1_Bit1.Checked = False
            Chk_SNMP1_Bit2.Checked = False
            Chk_SNMP1_Bit3.Checked = False
            Chk_SNMP1_Bit4.Checked = False
            Chk_SNMP1_Bit5.Checked = False
            Chk_SNMP1_Bit6.Checked = False
            Chk_SNMP1_Bit7.Checked = False

            Chk_SNMP2_Bit0.Checked = False
            Chk_SNMP2_Bit1.Checked = False
            Chk_SNMP2_Bit2.Checked = False
            Chk_SNMP2_Bit3.Checked = False
            Chk_SNMP2_Bit4.Checked = False
            Chk_SNMP2_Bit5.Checked = False
            Chk_SNMP2_Bit6.Checked = False
            Chk_SNMP2_Bit7.Checked = False

            Chk_SNMP3_Bit0.Checked = False
            Chk_SNMP3_Bit1.Checked = False
            Chk_SNMP3_Bit2.Checked = False
            Chk_SNMP3_Bit3.Checked = False
            Chk_SNMP3_Bit4.Checked = False
            Chk_SNMP3_Bit5.Checked = False
            Chk_SNMP3_Bit6.Checked = False
            Chk_SNMP3_Bit7.Checked = False

            Chk_SNMP4_Bit0.Checked = False
            Chk_SNMP4_Bit1.Checked = False
            Chk_SNMP4_Bit2.Checked = False
            Chk_SNMP4_Bit3.Checked = False
            Chk_SNMP4_Bit4.Checked = False
            Chk_SNMP4_Bit5.Checked = False
            Chk_SNMP4_Bit6.Checked = False
            Chk_SNMP4_Bit7.Checked = False

            Chk_SNMP5_Bit0.Checked = False
            Chk_SNMP5_Bit1.Checked = False
            Chk_SNMP5_Bit2.Checked = False
            Chk_SNMP5_Bit3.Checked = False
            Chk_SNMP5_Bit4.Checked = False
            Chk_SNMP5_Bit5.Checked = False
            Chk_SNMP5_Bit6.Checked = False
            Chk_SNMP5_Bit7.Checked = False

            ' This mirrors the group 6 lines in the checked branch. Both branches cover the same
            ' 43 boxes, so toggling twice returns every box to a uniform state.
            Chk_SNMP6_Bit0.Checked = False
            Chk_SNMP6_Bit1.Checked = False
            Chk_SNMP6_Bit2.Checked = False
        End If
    End Sub

    ' **************************************************************************
    Private Sub Txt_Trap1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Trap1.KeyPress
        ' Each trap box passes its KeyPressEventArgs to the shared KeyPress_OnlyIP. All four
        ' addresses therefore follow one keystroke rule, and changing that routine changes all
        ' four at once.
        Call BasInput_restriction.KeyPress_OnlyIP(e)
    End Sub
    Private Sub Txt_Trap2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Trap2.KeyPress
        Call BasInput_restriction.KeyPress_OnlyIP(e)
    End Sub

    Private Sub Txt_Trap3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Trap3.KeyPress
        Call BasInput_restriction.KeyPress_OnlyIP(e)
    End Sub

    Private Sub Txt_Trap4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Trap4.KeyPress
        ' Each trap needs its own KeyPress handler, CheckedChanged handler and Load block. A new
        ' trap entry has to be wired in all three places to behave like these four.
        Call BasInput_restriction.KeyPress_OnlyIP(e)
    End Sub
End Class
