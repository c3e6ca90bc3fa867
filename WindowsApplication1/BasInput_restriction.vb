' Guards user input on WinForms text boxes in two ways: KeyPress filters that drop unwanted
' characters by setting e.Handled, and range checks after entry that show a warning box, put back
' a saved earlier value and set the shared flag TX_Error to 1. The schedule routines first rebuild
' the control arrays on FrmDisableSchedule so that index 0 to 3 maps to the four rows of controls
' on Schedule, and then act on row i. This module only ever sets TX_Error to 1 and never clears
' it.
Option Compare Text
Option Explicit On
Imports System.Environment
Imports System.Windows.Forms


Module BasInput_restriction

    ''' <summary>
    ''' Lets digits 0 to 9, backspace and the period through; any other character is marked Handled,
    ''' so the text box drops it. Pass the KeyPress event's own arguments.
    ''' </summary>
    Public Sub KeyPress_OnlyINT(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        '数字以外の時、ハンドラ
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And _
        e.KeyChar <> vbBack And e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Accepts hexadecimal input: digits, a to f, A to F and backspace pass, e.g. "C" is kept and
    ''' "g" is dropped.
    ''' </summary>
    Public Sub KeyPress_OnlyIntString(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        '数字以外の時、ハンドラ
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And _
        e.KeyChar <> vbBack And _
        (e.KeyChar < "a"c Or "f"c < e.KeyChar) And _
        (e.KeyChar < "A"c Or "F"c < e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

    Public Sub KeyPress_OnlyIP(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        '数字以外の時、ハンドラ
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And _
        e.KeyChar <> vbBack And e.KeyChar <> "."c Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' The arrays are recreated with slots 0 to 4 but only 0 to 3 are filled, so i must be 0 to 3;
    ''' at 4 the Nothing entry throws when its Checked property is read.
    ''' </summary>
    Public Sub ChkBoxEnable_Control(ByVal i As Integer)

        'ChkBox アクセス準備
        FrmDisableSchedule.ScheChkBox = New System.Windows.Forms.CheckBox(4) {}
        FrmDisableSchedule.ScheChkBox(0) = Schedule.Chk_SchUse0
        FrmDisableSchedule.ScheChkBox(1) = Schedule.Chk_SchUse1
        FrmDisableSchedule.ScheChkBox(2) = Schedule.Chk_SchUse2
        FrmDisableSchedule.ScheChkBox(3) = Schedule.Chk_SchUse3

        'Textbox アクセス準備
        FrmDisableSchedule.ScheTxtStaMin = New System.Windows.Forms.TextBox(4) {}
        FrmDisableSchedule.ScheTxtStaHor = New System.Windows.Forms.TextBox(4) {}
        FrmDisableSchedule.ScheTxtEndMin = New System.Windows.Forms.TextBox(4) {}
        FrmDisableSchedule.ScheTxtEndHor = New System.Windows.Forms.TextBox(4) {}

        FrmDisableSchedule.ScheTxtStaMin(0) = Schedule.Txt_StaMinutes0
        FrmDisableSchedule.ScheTxtStaMin(1) = Schedule.Txt_StaMinutes1
        FrmDisableSchedule.ScheTxtStaMin(2) = Schedule.Txt_StaMinutes2
        FrmDisableSchedule.ScheTxtStaMin(3) = Schedule.Txt_StaMinutes3

        FrmDisableSchedule.ScheTxtStaHor(0) = Schedule.Txt_StaHour0
        FrmDisableSchedule.ScheTxtStaHor(1) = Schedule.Txt_StaHour1
        FrmDisableSchedule.ScheTxtStaHor(2) = Schedule.Txt_StaHour2
        FrmDisableSchedule.ScheTxtStaHor(3) = Schedule.Txt_StaHour3

        FrmDisableSchedule.ScheTxtEndMin(0) = Schedule.Txt_EndMinutes0
        FrmDisableSchedule.ScheTxtEndMin(1) = Schedule.Txt_EndMinutes1
        FrmDisableSchedule.ScheTxtEndMin(2) = Schedule.Txt_EndMinutes2
        FrmDisableSchedule.ScheTxtEndMin(3) = Schedule.Txt_EndMinutes3

        FrmDisableSchedule.ScheTxtEndHor(0) = Schedule.Txt_EndHour0
        FrmDisableSchedule.ScheTxtEndHor(1) = Schedule.Txt_EndHour1
        FrmDisableSchedule.ScheTxtEndHor(2) = Schedule.Txt_EndHour2
        FrmDisableSchedule.ScheTxtEndHor(3) = Schedule.Txt_EndHour3

        'ON/OFF文字切替と、Enable/Disable制御
        If FrmDisableSchedule.ScheChkBox(i).Checked = False Then
            FrmDisableSchedule.ScheChkBox(i).Text = "OFF"
            FrmDisableSchedule.ScheTxtStaHor(i).Enabled = False
            FrmDisableSchedule.ScheTxtStaMin(i).Enabled = False
            FrmDisableSchedule.ScheTxtEndHor(i).Enabled = False
            FrmDisableSchedule.ScheTxtEndMin(i).Enabled = False
        Else
            FrmDisableSchedule.ScheChkBox(i).Text = "ON"
            FrmDisableSchedule.ScheTxtStaHor(i).Enabled = True
            FrmDisableSchedule.ScheTxtStaMin(i).Enabled = True
            FrmDisableSchedule.ScheTxtEndHor(i).Enabled = True
            FrmDisableSchedule.ScheTxtEndMin(i).Enabled = True
        End If


    End Sub
    ''' <summary>
    ''' Each of the four time fields in row i is checked on its own, so several bad fields raise
    ''' several message boxes. Val reads the leading number and only an upper bound is tested, e.g.
    ''' "24" fails the 23 limit while "", "abc" or "7.5" pass as 0, 0 and 7.5.
    ''' </summary>
    Public Sub Schedule_Input_restriction(ByVal i As Integer)

        'Textbox アクセス準備
        FrmDisableSchedule.ScheTxtStaMin = New System.Windows.Forms.TextBox(4) {}
        FrmDisableSchedule.ScheTxtStaHor = New System.Windows.Forms.TextBox(4) {}
        FrmDisableSchedule.ScheTxtEndMin = New System.Windows.Forms.TextBox(4) {}
        FrmDisableSchedule.ScheTxtEndHor = New System.Windows.Forms.TextBox(4) {}

        FrmDisableSchedule.ScheTxtStaMin(0) = Schedule.Txt_StaMinutes0
        FrmDisableSchedule.ScheTxtStaMin(1) = Schedule.Txt_StaMinutes1
        FrmDisableSchedule.ScheTxtStaMin(2) = Schedule.Txt_StaMinutes2
        FrmDisableSchedule.ScheTxtStaMin(3) = Schedule.Txt_StaMinutes3

        FrmDisableSchedule.ScheTxtStaHor(0) = Schedule.Txt_StaHour0
        FrmDisableSchedule.ScheTxtStaHor(1) = Schedule.Txt_StaHour1
        FrmDisableSchedule.ScheTxtStaHor(2) = Schedule.Txt_StaHour2
        FrmDisableSchedule.ScheTxtStaHor(3) = Schedule.Txt_StaHour3

        FrmDisableSchedule.ScheTxtEndMin(0) = Schedule.Txt_EndMinutes0
        FrmDisableSchedule.ScheTxtEndMin(1) = Schedule.Txt_EndMinutes1
        FrmDisableSchedule.ScheTxtEndMin(2) = Schedule.Txt_EndMinutes2
        FrmDisableSchedule.ScheTxtEndMin(3) = Schedule.Txt_EndMinutes3

        FrmDisableSchedule.ScheTxtEndHor(0) = Schedule.Txt_EndHour0
        FrmDisableSchedule.ScheTxtEndHor(1) = Schedule.Txt_EndHour1
        FrmDisableSchedule.ScheTxtEndHor(2) = Schedule.Txt_EndHour2
        FrmDisableSchedule.ScheTxtEndHor(3) = Schedule.Txt_EndHour3

        ' A rejected field is restored from OldScheTxtStaHor(i), which must already hold the last
        ' accepted text for that row.
        If (Val(FrmDisableSchedule.ScheTxtStaHor(i).Text) > 23) Then
            MsgBox("【入力エラー】時間設定値" + vbCr + vbCr + _
                "この値は設定範囲外です。" + vbCr + _
                "設定範囲は、0～23です。", MsgBoxStyle.Exclamation, "80SDICS")
            FrmDisableSchedule.ScheTxtStaHor(i).Text = OldScheTxtStaHor(i)
            TX_Error = 1
        End If

        ' Minutes allow 0 to 59; the same restore-and-flag steps follow, using
        ' OldScheTxtStaMin(i).
        If (Val(FrmDisableSchedule.ScheTxtStaMin(i).Text) > 59) Then
            MsgBox("【入力エラー】時間設定値" + vbCr + vbCr + _
                "この値は設定範囲外です。" + vbCr + _
                "設定範囲は、0～59です。", MsgBoxStyle.Exclamation, "80SDICS")
            FrmDisableSchedule.ScheTxtStaMin(i).Text = OldScheTxtStaMin(i)
            TX_Error = 1
        End If

        If (Val(FrmDisableSchedule.ScheTxtEndHor(i).Text) > 23) Then
            MsgBox("【入力エラー】時間設定値" + vbCr + vbCr + _
                "この値は設定範囲外です。" + vbCr + _
                "設定範囲は、0～23です。", MsgBoxStyle.Exclamation, "80SDICS")
            FrmDisableSchedule.ScheTxtEndHor(i).Text = OldScheTxtEndHor(i)
            TX_Error = 1
        End If

        If (Val(FrmDisableSchedule.ScheTxtEndMin(i).Text) > 59) Then
            MsgBox("【入力エラー】時間設定値" + vbCr + vbCr + _
                "この値は設定範囲外です。" + vbCr + _
                "設定範囲は、0～59です。", MsgBoxStyle.Exclamation, "80SDICS")
            FrmDisableSchedule.ScheTxtEndMin(i).Text = OldScheTxtEndMin(i)
            TX_Error = 1
        End If


    End Sub

    ''' <summary>
    ''' Accepts 2 to 1200 inclusive; "1", "1201" and an empty box (Val gives 0) are all rejected,
    ''' and the text is set back to Old_DlyOffset.
    ''' </summary>
    Public Sub FuncSetup_Input_restriction_A()

        If (Val(FuncSet.Txt_DlyOffset.Text) > 1200) Or (Val(FuncSet.Txt_DlyOffset.Text) < 2) Then
            MsgBox("【入力エラー】DLYｵﾌｾｯﾄ値" + vbCr + vbCr + _
                "この値は設定範囲外です。" + vbCr + _
                "設定範囲は、2～1200msです。", MsgBoxStyle.Exclamation, "80SDICS")
            FuncSet.Txt_DlyOffset.Text = Old_DlyOffset
            TX_Error = 1
        End If

    End Sub

    ''' <summary>
    ''' Accepts 1 to 10 inclusive; an empty box reads as 0 and is rejected, and the text is set back
    ''' to Old_ReturnTime.
    ''' </summary>
    Public Sub FuncSetup_Input_restriction_B()

        If (Val(FuncSet.Txt_ReturnTime.Text) > 10) Or (Val(FuncSet.Txt_ReturnTime.Text) < 1) Then
            MsgBox("【入力エラー】ﾘﾀｰﾝﾀｲﾑ" + vbCr + vbCr + _
                "この値は設定範囲外です。" + vbCr + _
                "設定範囲は、1～10秒です。", MsgBoxStyle.Exclamation, "80SDICS")
            FuncSet.Txt_ReturnTime.Text = Old_ReturnTime
            TX_Error = 1
        End If

    End Sub

    ''' <summary>
    ''' An empty box is accepted without a check; otherwise the text is checked by converting it as
    ''' a hexadecimal literal and keeping nothing but whether the conversion succeeded.
    ''' </summary>
    Public Sub FuncSetup_Input_restriction_C()

        On Error GoTo L0
        If FuncSet.Txt_SNMP_LC.Text = "" Then
            Exit Sub
        End If
        Dim HEX32 As Object

        ' Prefixing "&H" makes the conversion read the text as hexadecimal, e.g. "1F" becomes 31;
        ' a character outside 0 to 9 and A to F, or a value too large to convert, raises an error
        ' that jumps to L0.
        HEX32 = Int("&H" & FuncSet.Txt_SNMP_LC.Text)
        Exit Sub
' Reached only through the error; the box is cleared rather than restored, since no earlier value
' is kept for this field.
L0:
        MsgBox("【入力エラー】SNMP License " + vbCr + vbCr + _
                "値が不正です。" + vbCr + _
                "適切な値を入力してください。", MsgBoxStyle.Exclamation, "80SDICS")
        FuncSet.Txt_SNMP_LC.Text = ""
        TX_Error = 1
        On Error GoTo 0
    End Sub


    Public Sub Expert_Input_restriction_A()

    End Sub
    Public Sub Expert_Input_restriction_B()
    End Sub

    Public Sub Expert_Input_restriction_D()

    End Sub

    Public Sub TIME_Input_restriction()

    End Sub

End Module
