' Moves the error-detection settings between a block of data bytes and this form's radio buttons
' and numeric inputs, then sends the edited settings back as text commands. InitGUI reads
' Data_Byte at indices 1070 to 1121 and sets each control, clamping numbers into range.
' UpdateInitData does the reverse into Init_Byte at indices 46 to 97, with each setting sitting
' 1024 below its Data_Byte index, so Data_Byte(1070) pairs with Init_Byte(46). MakeUpdateCommands
' turns Init_Byte into one SETUP line per index, and the OK and Apply buttons pass that text to
' SendStringDataMain. In both directions, a zero byte or a clear bit stands for the ON choice and
' a one or a set bit stands for OFF.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices.Marshal

Partial Public Class FrmErrorSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the controls from Data_Byte and writes nothing back. Calling it again, as the
    ''' Initialize button does, overwrites any edits on the form that were not applied. For each
    ''' ON/OFF or Second/Frame pair, only one radio is set Checked.
    ''' </summary>
    Private Sub InitGUI()

        '-----------------
        '--- Sync Error ---
        '-----------------
        If Data_Byte(1070) = 0 Then
            ' Any nonzero byte selects OFF, not only 1. A stray value such as 7 therefore shows as
            ' OFF, and UpdateInitData will later write it back as exactly 1.
            SyncError_Switch_ON.Checked = True
        Else
            SyncError_Switch_OFF.Checked = True
        End If

        If Data_Byte(1071) = 0 Then
            SyncError_Detect_ON.Checked = True
        Else
            SyncError_Detect_OFF.Checked = True
        End If

        If Data_Byte(1104) = 0 Then
            ' A zero time-mode byte selects seconds and any other value selects frames.
            SyncError_TimeMode_Second.Checked = True
        Else
            SyncError_TimeMode_Frame.Checked = True
        End If

        ' Only the upper bound is enforced, so a stored 90 is shown as 60. Nothing raises small
        ' values, so 0 is passed to the control as it is.
        Dim Sync_Wait_Time As Integer = Data_Byte(1112)
        If Sync_Wait_Time > 60 Then Sync_Wait_Time = 60
        SyncError_WaitTime.Value = Sync_Wait_Time

        '------------------
        '--- Freeze Error ---
        '------------------
        If Data_Byte(1074) = 0 Then
            ' Freeze uses the same layout as sync: switch at 1074, detect at 1075, time mode at
            ' 1106 and wait time at 1114, capped at 60.
            FreezeError_Switch_ON.Checked = True
        Else
            FreezeError_Switch_OFF.Checked = True
        End If

        If Data_Byte(1075) = 0 Then
            FreezeError_Detect_ON.Checked = True
        Else
            FreezeError_Detect_OFF.Checked = True
        End If

        If Data_Byte(1106) = 0 Then
            FreezeError_TimeMode_Second.Checked = True
        Else
            FreezeError_TimeMode_Frame.Checked = True
        End If

        Dim Freeze_Wait_Time As Integer = Data_Byte(1114)
        If Freeze_Wait_Time > 60 Then Freeze_Wait_Time = 60
        FreezeError_WaitTime.Value = Freeze_Wait_Time

        '------------------
        '--- Black Error ---
        '------------------
        If Data_Byte(1078) = 0 Then
            ' Black follows the same pattern, reading 1078, 1079, 1108 and 1116.
            BlackError_Switch_ON.Checked = True
        Else
            BlackError_Switch_OFF.Checked = True
        End If

        If Data_Byte(1079) = 0 Then
            BlackError_Detect_ON.Checked = True
        Else
            BlackError_Detect_OFF.Checked = True
        End If

        If Data_Byte(1108) = 0 Then
            BlackError_TimeMode_Second.Checked = True
        Else
            BlackError_TimeMode_Frame.Checked = True
        End If

        Dim Black_Wait_Time As Integer = Data_Byte(1116)
        If Black_Wait_Time > 60 Then Black_Wait_Time = 60
        BlackError_WaitTime.Value = Black_Wait_Time

        '------------------------
        '--- Video CRC Error ---
        '------------------------
        If Data_Byte(1072) = 0 Then
            ' Video CRC bytes (1072, 1073, 1105, 1113) lie between sync and freeze in the data
            ' block even though this section comes later. The reading order does not matter
            ' because each control reads only its own index.
            VideoCRCError_Switch_ON.Checked = True
        Else
            VideoCRCError_Switch_OFF.Checked = True
        End If

        If Data_Byte(1073) = 0 Then
            VideoCRCError_Detect_ON.Checked = True
        Else
            VideoCRCError_Detect_OFF.Checked = True
        End If

        If Data_Byte(1105) = 0 Then
            VideoCRCError_TimeMode_Second.Checked = True
        Else
            VideoCRCError_TimeMode_Frame.Checked = True
        End If

        Dim VideoCRC_Wait_Time As Integer = Data_Byte(1113)
        If VideoCRC_Wait_Time > 60 Then VideoCRC_Wait_Time = 60
        VideoCRCError_WaitTime.Value = VideoCRC_Wait_Time

        '--------------------
        '--- Color Error ---
        '--------------------
        If Data_Byte(1076) = 0 Then
            ' Color uses 1076, 1077, 1107 and 1115 with the same zero-is-ON rule and the same cap
            ' of 60.
            ColorError_Switch_ON.Checked = True
        Else
            ColorError_Switch_OFF.Checked = True
        End If

        If Data_Byte(1077) = 0 Then
            ColorError_Detect_ON.Checked = True
        Else
            ColorError_Detect_OFF.Checked = True
        End If

        If Data_Byte(1107) = 0 Then
            ColorError_TimeMode_Second.Checked = True
        Else
            ColorError_TimeMode_Frame.Checked = True
        End If

        Dim ColorError_Wait_Time As Integer = Data_Byte(1115)
        If ColorError_Wait_Time > 60 Then ColorError_Wait_Time = 60
        ColorError_WaitTime.Value = ColorError_Wait_Time

        '----------------------------
        '--- Video CRC Threshold ---
        '----------------------------
        Dim Value As Integer

        ' The threshold is held to 1..255, so a stored 0 is shown as 1.
        Value = Data_Byte(1086)
        If Value < 1 Then
            Value = 1
        ElseIf 255 < Value Then
            Value = 255
        End If
        VideoCRCThreshold.Value = Value


        '--------------------
        '--- Black level ---
        '--------------------
        Value = Data_Byte(1087)
        ' The black level is capped at 10 with no lower bound, so a stored 12 shows as 10.
        If Value > 10 Then Value = 10
        BlackDetectionLevel.Value = Value


        '------------------------
        '--- Color Error Level ---
        '------------------------
        Value = Data_Byte(1089)
        ' Combines two bytes into one level, with the low byte at the even index and the high byte
        ' at the odd index shifted left 8. With 1088 = 244 and 1089 = 1, the level is 244 + 256 =
        ' 500. The result is then held to 1..1019, so 0 becomes 1, and 1023 (bytes 255 and 3)
        ' becomes 1019.
        Value = Data_Byte(1088) + (Value << 8)
        If Value < 1 Then
            Value = 1
        ElseIf 1019 < Value Then
            Value = 1019
        End If
        ColorErrorLevel_Input1_Y.Value = Value

        ' The other five levels use the same two-byte decoding at pairs 1090/1091 through
        ' 1098/1099. The Input2 levels start at 1094.
        Value = Data_Byte(1091)
        Value = Data_Byte(1090) + (Value << 8)
        If Value < 1 Then
            Value = 1
        ElseIf 1019 < Value Then
            Value = 1019
        End If
        ColorErrorLevel_Input1_Cb.Value = Value

        Value = Data_Byte(1093)
        Value = Data_Byte(1092) + (Value << 8)
        If Value < 1 Then
            Value = 1
        ElseIf 1019 < Value Then
            Value = 1019
        End If
        ColorErrorLevel_Input1_Cr.Value = Value

        Value = Data_Byte(1095)
        Value = Data_Byte(1094) + (Value << 8)
        If Value < 1 Then
            Value = 1
        ElseIf 1019 < Value Then
            Value = 1019
        End If
        ColorErrorLevel_Input2_Y.Value = Value

        Value = Data_Byte(1097)
        Value = Data_Byte(1096) + (Value << 8)
        If Value < 1 Then
            Value = 1
        ElseIf 1019 < Value Then
            Value = 1019
        End If
        ColorErrorLevel_Input2_Cb.Value = Value

        Value = Data_Byte(1099)
        Value = Data_Byte(1098) + (Value << 8)
        If Value < 1 Then
            Value = 1
        ElseIf 1019 < Value Then
            Value = 1019
        End If
        ColorErrorLevel_Input2_Cr.Value = Value

        '------------------------------
        '--- Audio None Error Setting ---
        '------------------------------
        If (Data_Byte(1080) And CByte(1)) = 0 Then
            ' Byte 1080 packs the four switches as bits 1, 2, 4 and 8 for G1 to G4, and a clear
            ' bit selects ON. With 1080 = 5 (bits 1 and 4 set), G1 and G3 show OFF while G2 and G4
            ' show ON. Bits above 8 are ignored.
            AudioNoneError_SwitchG1_ON.Checked = True
        Else
            AudioNoneError_SwitchG1_OFF.Checked = True
        End If

        If (Data_Byte(1080) And CByte(2)) = 0 Then
            AudioNoneError_SwitchG2_ON.Checked = True
        Else
            AudioNoneError_SwitchG2_OFF.Checked = True
        End If

        If (Data_Byte(1080) And CByte(4)) = 0 Then
            AudioNoneError_SwitchG3_ON.Checked = True
        Else
            AudioNoneError_SwitchG3_OFF.Checked = True
        End If

        If (Data_Byte(1080) And CByte(8)) = 0 Then
            AudioNoneError_SwitchG4_ON.Checked = True
        Else
            AudioNoneError_SwitchG4_OFF.Checked = True
        End If

        If (Data_Byte(1081) And CByte(1)) = 0 Then
            ' The detect flags for G1 to G4 come from the low four bits of 1081 in the same way.
            AudioNoneError_DetectG1_ON.Checked = True
        Else
            AudioNoneError_DetectG1_OFF.Checked = True
        End If

        If (Data_Byte(1081) And CByte(2)) = 0 Then
            AudioNoneError_DetectG2_ON.Checked = True
        Else
            AudioNoneError_DetectG2_OFF.Checked = True
        End If

        If (Data_Byte(1081) And CByte(4)) = 0 Then
            AudioNoneError_DetectG3_ON.Checked = True
        Else
            AudioNoneError_DetectG3_OFF.Checked = True
        End If

        If (Data_Byte(1081) And CByte(8)) = 0 Then
            AudioNoneError_DetectG4_ON.Checked = True
        Else
            AudioNoneError_DetectG4_OFF.Checked = True
        End If

        ' This wait time comes from 1117 and is capped at 60. The group's time mode comes from
        ' 1109.
        Dim Value1 As Integer = Data_Byte(1117)
        If Value1 > 60 Then Value1 = 60
        AudioNoneError_WaitTime.Value = Value1

        If Data_Byte(1109) = 0 Then
            AudioNoneError_TimeMode_Second.Checked = True
        Else
            AudioNoneError_TimeMode_Frame.Checked = True
        End If

        '---------------------------------
        '--- C/S Parity Error Setting ---
        '---------------------------------
        If (Data_Byte(1082) And CByte(1)) = 0 Then
            ' C/S parity uses the same four-bit layout: switches in 1082, detects in 1083, wait
            ' time in 1118 and time mode in 1110.
            CSParityError_SwitchG1_ON.Checked = True
        Else
            CSParityError_SwitchG1_OFF.Checked = True
        End If

        If (Data_Byte(1082) And CByte(2)) = 0 Then
            CSParityError_SwitchG2_ON.Checked = True
        Else
            CSParityError_SwitchG2_OFF.Checked = True
        End If

        If (Data_Byte(1082) And CByte(4)) = 0 Then
            CSParityError_SwitchG3_ON.Checked = True
        Else
            CSParityError_SwitchG3_OFF.Checked = True
        End If

        If (Data_Byte(1082) And CByte(8)) = 0 Then
            CSParityError_SwitchG4_ON.Checked = True
        Else
            CSParityError_SwitchG4_OFF.Checked = True
        End If

        If (Data_Byte(1083) And CByte(1)) = 0 Then
            CSParityError_DetectG1_ON.Checked = True
        Else
            CSParityError_DetectG1_OFF.Checked = True
        End If

        If (Data_Byte(1083) And CByte(2)) = 0 Then
            CSParityError_DetectG2_ON.Checked = True
        Else
            CSParityError_DetectG2_OFF.Checked = True
        End If

        If (Data_Byte(1083) And CByte(4)) = 0 Then
            CSParityError_DetectG3_ON.Checked = True
        Else
            CSParityError_DetectG3_OFF.Checked = True
        End If

        If (Data_Byte(1083) And CByte(8)) = 0 Then
            CSParityError_DetectG4_ON.Checked = True
        Else
            CSParityError_DetectG4_OFF.Checked = True
        End If

        Dim Value2 As Integer = Data_Byte(1118)
        If Value2 > 60 Then Value2 = 60
        CSParityError_WaitTime.Value = Value2

        If Data_Byte(1110) = 0 Then
            CSParityError_TimeMode_Second.Checked = True
        Else
            CSParityError_TimeMode_Frame.Checked = True
        End If

        '-----------------------------------
        '--- Audio Mute Detection Error ---
        '-----------------------------------
        If (Data_Byte(1084) And CByte(1)) = 0 Then
            ' Audio mute uses all eight bits of 1084 for G1 to G8, with &H80 as G8. A value of
            ' &HFF therefore shows every switch OFF.
            AudioMuteError_SwitchG1_ON.Checked = True
        Else
            AudioMuteError_SwitchG1_OFF.Checked = True
        End If

        If (Data_Byte(1084) And CByte(2)) = 0 Then
            AudioMuteError_SwitchG2_ON.Checked = True
        Else
            AudioMuteError_SwitchG2_OFF.Checked = True
        End If

        If (Data_Byte(1084) And CByte(4)) = 0 Then
            AudioMuteError_SwitchG3_ON.Checked = True
        Else
            AudioMuteError_SwitchG3_OFF.Checked = True
        End If

        If (Data_Byte(1084) And CByte(8)) = 0 Then
            AudioMuteError_SwitchG4_ON.Checked = True
        Else
            AudioMuteError_SwitchG4_OFF.Checked = True
        End If

        If (Data_Byte(1084) And CByte(&H10)) = 0 Then
            AudioMuteError_SwitchG5_ON.Checked = True
        Else
            AudioMuteError_SwitchG5_OFF.Checked = True
        End If

        If (Data_Byte(1084) And CByte(&H20)) = 0 Then
            AudioMuteError_SwitchG6_ON.Checked = True
        Else
            AudioMuteError_SwitchG6_OFF.Checked = True
        End If

        If (Data_Byte(1084) And CByte(&H40)) = 0 Then
            AudioMuteError_SwitchG7_ON.Checked = True
        Else
            AudioMuteError_SwitchG7_OFF.Checked = True
        End If

        If (Data_Byte(1084) And CByte(&H80)) = 0 Then
            AudioMuteError_SwitchG8_ON.Checked = True
        Else
            AudioMuteError_SwitchG8_OFF.Checked = True
        End If

        If (Data_Byte(1085) And CByte(1)) = 0 Then
            ' The eight detect bits in 1085 follow the same set-bit-means-OFF rule.
            AudioMuteError_DetectG1_ON.Checked = True
        Else
            AudioMuteError_DetectG1_OFF.Checked = True
        End If

        If (Data_Byte(1085) And CByte(2)) = 0 Then
            AudioMuteError_DetectG2_ON.Checked = True
        Else
            AudioMuteError_DetectG2_OFF.Checked = True
        End If

        If (Data_Byte(1085) And CByte(4)) = 0 Then
            AudioMuteError_DetectG3_ON.Checked = True
        Else
            AudioMuteError_DetectG3_OFF.Checked = True
        End If

        If (Data_Byte(1085) And CByte(8)) = 0 Then
            AudioMuteError_DetectG4_ON.Checked = True
        Else
            AudioMuteError_DetectG4_OFF.Checked = True
        End If

        If (Data_Byte(1085) And CByte(&H10)) = 0 Then
            AudioMuteError_DetectG5_ON.Checked = True
        Else
            AudioMuteError_DetectG5_OFF.Checked = True
        End If

        If (Data_Byte(1085) And CByte(&H20)) = 0 Then
            AudioMuteError_DetectG6_ON.Checked = True
        Else
            AudioMuteError_DetectG6_OFF.Checked = True
        End If

        If (Data_Byte(1085) And CByte(&H40)) = 0 Then
            AudioMuteError_DetectG7_ON.Checked = True
        Else
            AudioMuteError_DetectG7_OFF.Checked = True
        End If

        If (Data_Byte(1085) And CByte(&H80)) = 0 Then
            AudioMuteError_DetectG8_ON.Checked = True
        Else
            AudioMuteError_DetectG8_OFF.Checked = True
        End If

        ' The wait time comes from 1119 capped at 60, and the time mode comes from 1111.
        Dim Value3 As Integer = Data_Byte(1119)
        If Value3 > 60 Then Value3 = 60
        AudioMuteError_WaitTime.Value = Value3

        If Data_Byte(1111) = 0 Then
            AudioMuteError_TimeMode_Second.Checked = True
        Else
            AudioMuteError_TimeMode_Frame.Checked = True
        End If

        Dim Mask_Value As Integer

        ' The mask is held to 1..24, so 0 becomes 1 and 30 becomes 24.
        Mask_Value = Data_Byte(1100)
        If Mask_Value < 1 Then
            Mask_Value = 1
        ElseIf 24 < Mask_Value Then
            Mask_Value = 24
        End If
        AudioMuteMask.Value = Mask_Value

        '-----------------
        '--- No Error Setting---
        '-----------------
        If Data_Byte(1120) = 0 Then
            ' The no-error setting has only a time mode (1120) and a wait time (1121), with no
            ' switch or detect flags.
            NoErrorSwitch_TimeMode_Second.Checked = True
        Else
            NoErrorSwitch_TimeMode_Frame.Checked = True
        End If

        Dim NoErrorSetting_Wait_Time As Integer = Data_Byte(1121)
        If NoErrorSetting_Wait_Time > 60 Then NoErrorSetting_Wait_Time = 60
        NoErrorSwitch_WaitTime.Value = NoErrorSetting_Wait_Time

    End Sub

    ' Click OK Button
    Private Sub Btn_Setting_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Setting_OK.Click
        ' UpdateInitData must run first because MakeUpdateCommands reads only Init_Byte. Without
        ' this call, the commands would carry whatever Init_Byte held before rather than the
        ' form's values.
        UpdateInitData()
        Dim Str As String = MakeUpdateCommands()
        ' Sends all the SETUP lines as one string along with WindowName. The form closes right
        ' after, without waiting on any reply.
        SendStringDataMain(Str, WindowName)
        Me.Close()
    End Sub

    ' Click Apply Button
    Private Sub Btn_Setting_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Setting_Apply.Click
        ' Works the same as OK but leaves the form open. Each Apply resends the whole range 46 to
        ' 97, not only the values that changed.
        UpdateInitData()
        Dim Str As String = MakeUpdateCommands()
        SendStringDataMain(Str, WindowName)
    End Sub

    ' Click Cancel Button
    Private Sub Btn_Setting_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Setting_Cancel.Click
        ' Closes without touching Init_Byte or sending anything. Edits made since the last Apply
        ' are dropped, while anything already applied stays sent.
        Me.Close()
    End Sub


    '------------------------------------------
    '--- update the initial data from the GUI ---
    '------------------------------------------
    Private Sub UpdateInitData()

        '-----------------
        '--- Sync Error ---
        '-----------------
        If SyncError_Switch_ON.Checked = True Then
            ' Only the ON radio is tested, so if neither radio of a pair were checked, the setting
            ' would be stored as 1. Each single-flag setting in this method is written as exactly
            ' 0 or 1.
            Init_Byte(46) = 0
        Else
            Init_Byte(46) = 1
        End If

        If SyncError_Detect_ON.Checked = True Then
            Init_Byte(47) = 0
        Else
            Init_Byte(47) = 1
        End If

        If SyncError_TimeMode_Second.Checked = True Then
            Init_Byte(80) = 0
        Else
            Init_Byte(80) = 1
        End If

        ' The wait time is copied straight from the control with no clamping here. Any limit comes
        ' from the control and from the cap InitGUI applies when reading.
        Init_Byte(88) = SyncError_WaitTime.Value

        '-------------------
        '--- Freeze Error ---
        '-------------------
        If FreezeError_Switch_ON.Checked = True Then
            Init_Byte(50) = 0
        Else
            Init_Byte(50) = 1
        End If

        If FreezeError_Detect_ON.Checked = True Then
            Init_Byte(51) = 0
        Else
            Init_Byte(51) = 1
        End If

        If FreezeError_TimeMode_Second.Checked = True Then
            Init_Byte(82) = 0
        Else
            Init_Byte(82) = 1
        End If

        ' The freeze settings go to 50, 51, 82 and 90, mirroring 1074, 1075, 1106 and 1114.
        Init_Byte(90) = FreezeError_WaitTime.Value

        '------------------
        '--- Black Error ---
        '------------------
        If BlackError_Switch_ON.Checked = True Then
            Init_Byte(54) = 0
        Else
            Init_Byte(54) = 1
        End If

        If BlackError_Detect_ON.Checked = True Then
            Init_Byte(55) = 0
        Else
            Init_Byte(55) = 1
        End If

        If BlackError_TimeMode_Second.Checked = True Then
            Init_Byte(84) = 0
        Else
            Init_Byte(84) = 1
        End If

        ' The black wait time goes to 92, after the flags at 54, 55 and 84.
        Init_Byte(92) = BlackError_WaitTime.Value

        '-----------------------------
        '--- Video CRC Error ---
        '-----------------------------
        If VideoCRCError_Switch_ON.Checked = True Then
            Init_Byte(48) = 0
        Else
            Init_Byte(48) = 1
        End If

        If VideoCRCError_Detect_ON.Checked = True Then
            Init_Byte(49) = 0
        Else
            Init_Byte(49) = 1
        End If

        If VideoCRCError_TimeMode_Second.Checked = True Then
            Init_Byte(81) = 0
        Else
            Init_Byte(81) = 1
        End If

        ' The video CRC settings land at 48, 49, 81 and 89, between sync and freeze in index
        ' order.
        Init_Byte(89) = VideoCRCError_WaitTime.Value

        '--------------------
        '--- Color Error ---
        '--------------------
        If ColorError_Switch_ON.Checked = True Then
            Init_Byte(52) = 0
        Else
            Init_Byte(52) = 1
        End If

        If ColorError_Detect_ON.Checked = True Then
            Init_Byte(53) = 0
        Else
            Init_Byte(53) = 1
        End If

        If ColorError_TimeMode_Second.Checked = True Then      'Waiting Time Mode ("0:sec", "1:frame")
            Init_Byte(83) = 0
        Else
            Init_Byte(83) = 1
        End If

        ' The color wait time goes to 91, and the color flags go to 52, 53 and 83.
        Init_Byte(91) = ColorError_WaitTime.Value

        '----------------------------
        '--- Video CRC Threshold ---
        '----------------------------
        Init_Byte(62) = VideoCRCThreshold.Value

        '--------------------
        '--- Black level ---
        '--------------------
        Init_Byte(63) = BlackDetectionLevel.Value

        '------------------------
        '--- Color Error Level ---
        '------------------------
        Init_Byte(64) = CLng(ColorErrorLevel_Input1_Y.Value) And &HFFL

        ' Splits each level back into a low byte at the even index and a high byte at the odd one,
        ' the inverse of InitGUI's decoding. For 500, 500 And &HFF gives 244 and (500 And &HFF00)
        ' >> 8 gives 1. Bits above 16 would be dropped by the masks.
        Init_Byte(65) = (CLng(ColorErrorLevel_Input1_Y.Value) And &HFF00L) >> 8

        Init_Byte(66) = CLng(ColorErrorLevel_Input1_Cb.Value) And &HFFL

        Init_Byte(67) = (CLng(ColorErrorLevel_Input1_Cb.Value) And &HFF00L) >> 8

        Init_Byte(68) = CLng(ColorErrorLevel_Input1_Cr.Value) And &HFFL

        Init_Byte(69) = (CLng(ColorErrorLevel_Input1_Cr.Value) And &HFF00L) >> 8

        Init_Byte(70) = CLng(ColorErrorLevel_Input2_Y.Value) And &HFFL

        Init_Byte(71) = (CLng(ColorErrorLevel_Input2_Y.Value) And &HFF00L) >> 8

        Init_Byte(72) = CLng(ColorErrorLevel_Input2_Cb.Value) And &HFFL

        Init_Byte(73) = (CLng(ColorErrorLevel_Input2_Cb.Value) And &HFF00L) >> 8

        Init_Byte(74) = CLng(ColorErrorLevel_Input2_Cr.Value) And &HFFL

        Init_Byte(75) = (CLng(ColorErrorLevel_Input2_Cr.Value) And &HFF00L) >> 8

        '------------------------------
        '--- Audio None Error Setting ---
        '------------------------------
        Init_Byte(56) = 0 'G1-G4

        ' The byte is rebuilt from 0, and each checked OFF radio adds its bit, so no old bits
        ' survive. With G1 and G3 OFF, the byte becomes 1 + 4 = 5, which InitGUI reads back as G1
        ' and G3 OFF.
        If AudioNoneError_SwitchG1_OFF.Checked = True Then
            Init_Byte(56) = Init_Byte(56) + 1 'G1_ON
        End If

        If AudioNoneError_SwitchG2_OFF.Checked = True Then
            Init_Byte(56) = Init_Byte(56) + 2 'G2_ON
        End If

        If (AudioNoneError_SwitchG3_OFF.Checked) = True Then
            Init_Byte(56) = Init_Byte(56) + 4 'G3_ON
        End If

        If AudioNoneError_SwitchG4_OFF.Checked = True Then
            Init_Byte(56) = Init_Byte(56) + 8 'G4_ON
        End If

        Init_Byte(57) = 0 'G1-G4
        ' The detect byte 57 is rebuilt the same way from the four detect OFF radios.
        If AudioNoneError_DetectG1_OFF.Checked = True Then
            Init_Byte(57) = Init_Byte(57) + 1 'G1_ON
        End If
        If AudioNoneError_DetectG2_OFF.Checked = True Then
            Init_Byte(57) = Init_Byte(57) + 2 'G2_ON
        End If
        If AudioNoneError_DetectG3_OFF.Checked = True Then
            Init_Byte(57) = Init_Byte(57) + 4 'G3_ON
        End If
        If AudioNoneError_DetectG4_OFF.Checked = True Then
            Init_Byte(57) = Init_Byte(57) + 8 'G4_ON
        End If

        ' The wait time goes to 93, and the time mode goes to 85 just below.
        Init_Byte(93) = AudioNoneError_WaitTime.Value

        If AudioNoneError_TimeMode_Second.Checked = True Then
            Init_Byte(85) = 0
        Else
            Init_Byte(85) = 1
        End If

        '---------------------------------------
        '--- C/S Parity Error  Setting ---
        '--------------------------------------
        Init_Byte(58) = 0 'G1-G4

        ' C/S parity repeats the four-bit scheme into 58 for switches and 59 for detects, each
        ' starting from 0.
        If CSParityError_SwitchG1_OFF.Checked = True Then
            Init_Byte(58) = Init_Byte(58) + 1 'G1_ON
        End If
        If CSParityError_SwitchG2_OFF.Checked = True Then
            Init_Byte(58) = Init_Byte(58) + 2 'G2_ON
        End If
        If CSParityError_SwitchG3_OFF.Checked = True Then
            Init_Byte(58) = Init_Byte(58) + 4 'G3_ON
        End If
        If CSParityError_SwitchG4_OFF.Checked = True Then
            Init_Byte(58) = Init_Byte(58) + 8 'G4_ON
        End If

        Init_Byte(59) = 0 'G1-G4
        If CSParityError_DetectG1_OFF.Checked = True Then
            Init_Byte(59) = Init_Byte(59) + 1 'G1_ON
        End If
        If CSParityError_DetectG2_OFF.Checked = True Then
            Init_Byte(59) = Init_Byte(59) + 2 'G2_ON
        End If
        If CSParityError_DetectG3_OFF.Checked = True Then
            Init_Byte(59) = Init_Byte(59) + 4 'G3_ON
        End If
        If CSParityError_DetectG4_OFF.Checked = True Then
            Init_Byte(59) = Init_Byte(59) + 8 'G4_ON
        End If


        ' The C/S parity wait time goes to 94, and its time mode goes to 86.
        Init_Byte(94) = CSParityError_WaitTime.Value

        If CSParityError_TimeMode_Second.Checked = True Then      'Waiting Time Mode ("0:sec", "1:frame")
            Init_Byte(86) = 0
        Else
            Init_Byte(86) = 1
        End If

        '---------------------------------
        '--- Audio Mute Detection Setting ---
        '---------------------------------
        Init_Byte(60) = 0 '8ch
        ' Eight OFF radios map to the eight bits. With all of them OFF, the sum is 1 + 2 + ... +
        ' 128 = 255, the largest value one byte holds.
        If AudioMuteError_SwitchG1_OFF.Checked = True Then
            Init_Byte(60) = Init_Byte(60) + 1 '1ch
        End If
        If AudioMuteError_SwitchG2_OFF.Checked = True Then
            Init_Byte(60) = Init_Byte(60) + 2 '2ch
        End If
        If AudioMuteError_SwitchG3_OFF.Checked = True Then
            Init_Byte(60) = Init_Byte(60) + 4 '3ch
        End If
        If AudioMuteError_SwitchG4_OFF.Checked = True Then
            Init_Byte(60) = Init_Byte(60) + 8 '4ch
        End If
        If AudioMuteError_SwitchG5_OFF.Checked = True Then
            Init_Byte(60) = Init_Byte(60) + 16 '5ch
        End If
        If AudioMuteError_SwitchG6_OFF.Checked = True Then
            Init_Byte(60) = Init_Byte(60) + 32 '6ch
        End If
        If AudioMuteError_SwitchG7_OFF.Checked = True Then
            Init_Byte(60) = Init_Byte(60) + 64 '7ch
        End If
        If AudioMuteError_SwitchG8_OFF.Checked = True Then
            Init_Byte(60) = Init_Byte(60) + 128 '8ch
        End If

        Init_Byte(61) = 0
        ' Byte 61 collects the eight detect OFF radios the same way, starting from 0.
        If AudioMuteError_DetectG1_OFF.Checked = True Then
            Init_Byte(61) = Init_Byte(61) + 1 '1ch
        End If
        If AudioMuteError_DetectG2_OFF.Checked = True Then
            Init_Byte(61) = Init_Byte(61) + 2 '2ch
        End If
        If AudioMuteError_DetectG3_OFF.Checked = True Then
            Init_Byte(61) = Init_Byte(61) + 4 '3ch
        End If
        If AudioMuteError_DetectG4_OFF.Checked = True Then
            Init_Byte(61) = Init_Byte(61) + 8 '4ch
        End If
        If AudioMuteError_DetectG5_OFF.Checked = True Then
            Init_Byte(61) = Init_Byte(61) + 16 '5ch
        End If
        If AudioMuteError_DetectG6_OFF.Checked = True Then
            Init_Byte(61) = Init_Byte(61) + 32 '6ch
        End If
        If AudioMuteError_DetectG7_OFF.Checked = True Then
            Init_Byte(61) = Init_Byte(61) + 64 '7ch
        End If
        If AudioMuteError_DetectG8_OFF.Checked = True Then
            Init_Byte(61) = Init_Byte(61) + 128 '8ch
        End If

        ' The audio mute wait time goes to 95, and its time mode goes to 87.
        Init_Byte(95) = AudioMuteError_WaitTime.Value

        If AudioMuteError_TimeMode_Second.Checked = True Then      'Waiting Time Mode ("0:sec", "1:frame")
            Init_Byte(87) = 0
        Else
            Init_Byte(87) = 1
        End If

        ' The mask value is copied without clamping. InitGUI holds it to 1..24 only when reading
        ' it back.
        Init_Byte(76) = AudioMuteMask.Value

        '-----------------------
        '--- No Error Setting---
        '-----------------------

        Init_Byte(97) = NoErrorSwitch_WaitTime.Value

        ' The time mode goes to 96 and the wait time to 97. These are the last two indices
        ' MakeUpdateCommands sends.
        If NoErrorSwitch_TimeMode_Second.Checked = True Then      'Waiting Time Mode ("0:sec", "1:frame")
            Init_Byte(96) = 0
        Else
            Init_Byte(96) = 1
        End If
    End Sub

    ' Make Commands for Updating the Data
    Private Function MakeUpdateCommands() As String

        ' Builds the text by repeated concatenation, with one line for each index from 46 to 97
        ' inclusive, 52 lines in all. Indices 77, 78 and 79 are not set by UpdateInitData, so
        ' whatever Init_Byte already holds there is sent as it is.
        Dim Command_n As String = ""


        '-------------
        '--- make commands ---
        '-------------

        For Ctr As Integer = 46 To 97
            ' Each line ends in CR LF. For example, index 62 holding 128 produces SETUP,62,128.
            Command_n = Command_n + "SETUP," + Ctr.ToString + "," + Init_Byte(Ctr).ToString + vbCrLf
        Next Ctr

        Return (Command_n)

    End Function

    ' Click Initialize Button
    Private Sub Btn_Initialize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Initialize.Click

        Dim Result As MsgBoxResult
        ' Holds two texts of the prompt, one per language, at indices 0 and 1. Both are passed
        ' together to MsgBoxMultiLanguage.
        Dim Msg(1) As String
        Msg(0) = "Error Settingの全ての設定を初期化しますか?"
        Msg(1) = "Are you sure you want to reset all settings on the Error Setting screen?"
        ' Button2 makes No the default choice, so pressing Enter does not start a reset.
        Result = MsgBoxMultiLanguage(Msg, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)

        ' Only an explicit No result stops the reset, and any other result goes on to send the
        ' reset command.
        If Result = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Lets pending window messages be handled before the send and the blocking sleep that
        ' follow.
        System.Windows.Forms.Application.DoEvents()

        '----------------------
        '--- Initialize Data ---
        '----------------------
        Dim Send_Command As String

        ' ERRORSET_INIT is sent alone, with no SETUP lines, and this step changes neither
        ' Init_Byte nor the form.
        Send_Command = "ERRORSET_INIT" + vbCrLf

        SendStringDataMain(Send_Command, WindowName)

        ' Blocks the UI thread for 200 ms before re-reading. InitGUI then shows whatever Data_Byte
        ' holds at that moment, replacing any edits on the form that were not applied.
        System.Threading.Thread.Sleep(200)
        InitGUI()

    End Sub


End Class
