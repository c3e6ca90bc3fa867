' Turns raw device status bytes held in BufStatus_CS5, BufStatus_CS6 and Data_Byte into the texts,
' colours and enabled states of the main form's status panel, and turns button clicks into text
' commands sent through SendStringDataMain. Each status routine checks GUI_Connect_OK first and
' paints dashes or grey when there is no connection. Multi-byte values are built by adding byte
' fields scaled by 256 and larger factors, and rounded for display with ToHalfAdjust. The mode
' buttons only send SETUP commands, while the panel lock and auto-scroll choices are saved to the
' INI file under ModuleName_FrameName. Option Compare Text makes the caption comparisons below
' case-insensitive.
Option Compare Text

Imports System.Math
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

Imports System.Threading
Imports System.Threading.Thread
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Variables "

#End Region

    ''' <summary>
    ''' Fills the IN2 detail labels from row 1 of BufStatus_CS5: two rates in Mbps (indices 3 and
    ''' 4), delays in ms (indices 5 to 8), and On/Off flags from status byte 61 (indices 9 to 12).
    ''' </summary>
    Public Sub InputDetail_IN2()
        ' New Label(13) {} gives 14 slots, indices 0 to 13, and each slot is Nothing until a label
        ' is put in it.
        SDI_Main.IN2_Detail_Name = New Label(13) {}
        SDI_Main.IN2_Detail_Para = New Label(13) {}

        Dim value1 As [Double], value2 As [Double], value4 As [Double], value5 As [Double], bitrate21_Mbps As [Double]
        Dim strv1, strv2 As String
        Dim value As [Double]
        Dim value_87_91, value_87_91_1, value_87_91_4, value_87_91_5, value_87_91_6, value_87_91_7 As [Double]
        Dim value_92_96 As [Double]
        Dim MULTICAST As [Double]
        Dim count_d32, count_d34 As Single
        Dim strv3, strv4 As String
        Dim MULTICAST_FLAG_S1220, MULTICAST_FLAG_R1220, MULTICAST_REMOTE_FLAG_R1220, MULTICAST_REMOTE_FLAG_failover_R1220 As Integer
        Dim S1220_Carray As [Double], S1220_Carray_failover As [Double]

        ' When there is an IN2 detail error or no connection, the method returns at once and the
        ' labels keep their last texts.
        If (IN2_NO_DET_Error) Or (GUI_Connect_OK = 0) Then
            Exit Sub
        End If
        'checking the flesh rate
        Dim frame_box_rateA, frame_box_rateB, frame_box_rateA_failover, frame_box_rateB_failover, frame_box_rateC, frame_box_rateD, frame_box_rateE, frame_box_rateF, frame_box_rateG As [Double]
        Dim bitrateC, bitrateD As [Double]
        Dim bitrateA, IITV_IN1_bitrate, bitrateB As [Double]
        Dim bitrateC_failover, bitrateD_failover, bitrateA_failover, bitrateB_failover As [Double]
        Dim MT2_IN_NORMAL, MT2_IN_FAILOVER, RATE_FLAG_R1220, RATE_FLAG_R1220_failover, RATE_FLAG_R2000, RATE_FLAG_R2000_failover As Integer

        ' The first rate is built from bytes 35 (weight 1), 36 (weight 256) and 37, where byte 37
        ' also carries a flag in its top bit.
        IITV_IN1_bitrate = Val(BufStatus_CS5(1, 35))

        frame_box_rateA = Val(BufStatus_CS5(1, 36)) * &H100

        ' Bit 7 of byte 37 is a flag. It is removed before scaling and kept in RATE_FLAG_R1220.
        ' For example, 0x85 (133) gives a flag of 1 and (133 - 128) * 65535 / 1000 = 327.675.
        If (BufStatus_CS5(1, 37) And &H80) = &H80 Then
            frame_box_rateC = (Val(BufStatus_CS5(1, 37) - 128) * &HFFFF) / 1000
            RATE_FLAG_R1220 = 1
        Else
            frame_box_rateC = (Val(BufStatus_CS5(1, 37)) * &HFFFF) / 1000
            RATE_FLAG_R1220 = 0
        End If

        ' Multiplying by 3.7037037037037036E-08 and then by 1000000 divides the sum by 27. For
        ' example, byte 35 = 140, byte 36 = 10 and byte 37 = 0 give 140 + 2560 = 2700, and 2700 /
        ' 27 = 100.
        bitrateA = (IITV_IN1_bitrate + frame_box_rateA + frame_box_rateC) * 3.7037037037037036E-08 * 1000000

        ' A zero sum is handled on its own so that the division below never divides by zero.
        ' Otherwise the numerator is 1632 when IN2_PKT204H is set and 1504 when it is not, so 1504
        ' / 100 = 15.04 shows as "15.040Mbps".
        If (bitrateA = 0) Then
            bitrate21_Mbps = 0
        ElseIf ((IN2_PKT204H)) Then
            bitrate21_Mbps = 1632 / bitrateA
        Else
            bitrate21_Mbps = 1504 / bitrateA
        End If
        strv1 = Format(bitrate21_Mbps, "0.000")
        ' This compares a string with a number, so the formatted text "0.000" is read as zero and
        ' a zero rate shows as "----Mbps".
        If strv1 = 0 Then
            IN2_Detail_Para(3).Text = "----Mbps"
        Else
            IN2_Detail_Para(3).Text = strv1 + "Mbps"
        End If

        ' The second rate uses the same scheme on bytes 38, 39 and 40, with byte 40's top bit kept
        ' in RATE_FLAG_R1220_failover.
        frame_box_rateB = Val(BufStatus_CS5(1, 38))
        frame_box_rateB_failover = Val(BufStatus_CS5(1, 39)) * &H100

        If (BufStatus_CS5(1, 40) And &H80) = &H80 Then
            frame_box_rateD = (Val(BufStatus_CS5(1, 40) - 128) * &HFFFF) / 1000
            RATE_FLAG_R1220_failover = 1
        Else
            frame_box_rateD = (Val(BufStatus_CS5(1, 40)) * &HFFFF) / 1000
            RATE_FLAG_R1220_failover = 0
        End If

        bitrateB = (frame_box_rateB + frame_box_rateB_failover + frame_box_rateD) * 3.7037037037037036E-08 * 1000000

        If (bitrateB = 0) Then
            bitrate21_Mbps = 0
        ElseIf ((IN2_PKT204H)) Then
            bitrate21_Mbps = 1632 / bitrateB
        Else
            bitrate21_Mbps = 1504 / bitrateB
        End If
        strv2 = Format(bitrate21_Mbps, "0.000")
        If strv2 = 0 Then
            IN2_Detail_Para(4).Text = "----Mbps"
        Else
            IN2_Detail_Para(4).Text = strv2 + "Mbps"
        End If

        ' The delay is bytes 41, 42 and 43 combined, divided by 27 as above, then divided by 1000
        ' and rounded to a whole number. For example, a sum of 27000 gives 1000, then 1, shown as
        ' "1ms".
        frame_box_rateE = Val(BufStatus_CS5(1, 41))
        frame_box_rateF = Val(BufStatus_CS5(1, 42)) * &H100
        frame_box_rateG = Val(BufStatus_CS5(1, 43)) * &HFFFF

        bitrateC = (frame_box_rateE + frame_box_rateF + frame_box_rateG) * 3.7037037037037036E-08 * 1000000

        Dim DelayTime_1000000 As String

        DelayTime_1000000 = ToHalfAdjust(bitrateC / 1000, 0)
        IN2_Detail_Para(5).Text = DelayTime_1000000 + "ms"

        ' The same delay calculation is applied to bytes 93 to 95, and the result is shown in slot
        ' 6.
        bitrateC_failover = Val(BufStatus_CS5(1, 93))
        bitrateD_failover = Val(BufStatus_CS5(1, 94)) * &H100
        bitrateA_failover = Val(BufStatus_CS5(1, 95)) * &HFFFF
        bitrateB_failover = (bitrateC_failover + bitrateD_failover + bitrateA_failover) * 3.7037037037037036E-08 * 1000000
        Dim DelayTime_1000000_failover As String
        DelayTime_1000000_failover = ToHalfAdjust(bitrateB_failover / 1000, 0)
        IN2_Detail_Para(6).Text = DelayTime_1000000_failover + "ms"

        ' The same calculation is applied to bytes 45 to 47, and the result is shown in slot 7.
        frame_box_rateE = Val(BufStatus_CS5(1, 45))
        frame_box_rateF = Val(BufStatus_CS5(1, 46)) * &H100
        frame_box_rateG = Val(BufStatus_CS5(1, 47)) * &HFFFF

        bitrateC = (frame_box_rateE + frame_box_rateF + frame_box_rateG) * 3.7037037037037036E-08 * 1000000

        DelayTime_1000000 = ToHalfAdjust(bitrateC / 1000, 0)
        IN2_Detail_Para(7).Text = DelayTime_1000000 + "ms"

        Dim bitrateC_8, bitrateD_8, bitrateE_8 As [Double]
        Dim DelayTime_1000000_8 As String
        ' Byte groups 118–120, 122–124 and 126–128 go through the same delay calculation into
        ' their own local strings.
        bitrateC_8 = Val(BufStatus_CS5(1, 118))
        bitrateD_8 = Val(BufStatus_CS5(1, 119)) * &H100
        bitrateE_8 = Val(BufStatus_CS5(1, 120)) * &HFFFF

        bitrateC = (bitrateC_8 + bitrateD_8 + bitrateE_8) * 3.7037037037037036E-08 * 1000000

        DelayTime_1000000_8 = ToHalfAdjust(bitrateC / 1000, 0)

        Dim bitrateC_9, bitrateD_9, bitrateE_9 As [Double]
        Dim DelayTime_1000000_9 As String
        bitrateC_9 = Val(BufStatus_CS5(1, 122))
        bitrateD_9 = Val(BufStatus_CS5(1, 123)) * &H100
        bitrateE_9 = Val(BufStatus_CS5(1, 124)) * &HFFFF

        bitrateC = (bitrateC_9 + bitrateD_9 + bitrateE_9) * 3.7037037037037036E-08 * 1000000

        DelayTime_1000000_9 = ToHalfAdjust(bitrateC / 1000, 0)

        Dim bitrateC_10, bitrateD_10, bitrateE_10 As [Double]
        Dim DelayTime_1000000_10 As String
        bitrateC_10 = Val(BufStatus_CS5(1, 126))
        bitrateD_10 = Val(BufStatus_CS5(1, 127)) * &H100
        bitrateE_10 = Val(BufStatus_CS5(1, 128)) * &HFFFF

        bitrateC = (bitrateC_10 + bitrateD_10 + bitrateE_10) * 3.7037037037037036E-08 * 1000000

        DelayTime_1000000_10 = ToHalfAdjust(bitrateC / 1000, 0)

        Dim count As Single
        ' This value has 13 bits: byte 53 is the low byte and the low five bits of byte 54 are the
        ' high part, so the range is 0 to 8191. For example, byte 53 = 16 and byte 54 = 0x23 give
        ' 16 + 3 * 256 = 784, shown as "784ms".
        count = Byte.MaxValue And Val(BufStatus_CS5(1, 53))
        count = count + ((Val(BufStatus_CS5(1, 54)) And 31) * &H100)

        Dim count_St As String
        count_St = count
        IN2_Detail_Para(8).Text = count_St + "ms"

        value_87_91_4 = Val(BufStatus_CS5(1, 85))
        value_87_91_7 = Val(BufStatus_CS5(1, 86)) * &H100
        value_87_91_6 = Val(BufStatus_CS5(1, 87)) * &HFFFF
        ' Only bit 0 of byte 88 is used, with weight 16777216, which extends the sum of bytes 85
        ' to 87 by one more bit.
        value_87_91_5 = (Val(BufStatus_CS5(1, 88) And &H1)) * 16777216
        value_87_91 = (value_87_91_4 + value_87_91_7 + value_87_91_6 + value_87_91_5) * 3.7037037037037036E-08 * 1000000
        Dim DelayTime_87_91_1000000 As String
        DelayTime_87_91_1000000 = ToHalfAdjust(value_87_91 / 1000, 0)

        '---CS5 BufStatus(1,61)----
        Dim count_d36, count_d37, count_d38, count_d39, count_d40 As Integer
        'R1220 IN2 STATUS bit0
        count_d36 = Val(BufStatus_CS5(1, 61)) And &H1
        'R1220 IN1 STATUS bit1
        count_d37 = Val(BufStatus_CS5(1, 61)) And &H2
        'R1220 IN2  bit2
        count_d38 = Val(BufStatus_CS5(1, 61)) And &H4
        'R2000 S/L SYNC bit3
        count_d39 = Val(BufStatus_CS5(1, 61)) And &H8
        'R2000 JOIN DELAY bit4
        count_d40 = Val(BufStatus_CS5(1, 61)) And &H10

        ' Each bit test gives a non-zero value (1, 4, 8 or 16) when the bit is set, and VB treats
        ' any non-zero value as True.
        If (count_d36) Then
            IN2_Detail_Para(9).Text = "On"
        Else
            IN2_Detail_Para(9).Text = "Off"
        End If
        If (count_d38) Then
            IN2_Detail_Para(10).Text = "On"
        Else
            IN2_Detail_Para(10).Text = "Off"
        End If
        If (count_d39) Then
            IN2_Detail_Para(11).Text = "On"
        Else
            IN2_Detail_Para(11).Text = "Off"
        End If
        If (count_d40) Then
            IN2_Detail_Para(12).Text = "On"
        Else
            IN2_Detail_Para(12).Text = "Off"
        End If

    End Sub

    ''' <summary>
    ''' Rounds half away from zero to iDigits decimals. 2.5 becomes 3, -2.5 becomes -3, and 1.25
    ''' with one digit gives Floor(12.5 + 0.5) / 10 = 1.3. Zero takes the Ceiling branch and stays
    ''' 0.
    ''' </summary>
    Public Shared Function ToHalfAdjust(ByVal dValue As [Double], ByVal iDigits As Integer) As [Double]
        Dim dCoef As [Double] = System.Math.Pow(10, iDigits)

        Return If(dValue > 0.0, System.Math.Floor((dValue * dCoef) + 0.5) / dCoef, System.Math.Ceiling((dValue * dCoef) - 0.5) / dCoef)
    End Function

    Private Sub Btn_Err_Reset_Click(sender As System.Object, e As System.EventArgs)
        Dim strDataSend As String

        ' Sets a flag in the setup buffer before the reset command is sent. This command ends with
        ' "$", while the other reset buttons end theirs with CRLF.
        BufSetup_CS5(0, 178) = 1
        strDataSend = "ERROR_RESET" + "$"
        SendStringDataMain(strDataSend, WindowName)
    End Sub

    Private Sub IN1_Btn_Usr_ITV_View_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub IN2_Btn_Usr_ITV_View_Click(sender As System.Object, e As System.EventArgs)
    End Sub

#Region "PowerStatus"
    ''' <summary>
    ''' Bit 0 of Data_Byte(1905) chooses the log mode caption: Time Mode when the bit is set, Event
    ''' Mode when it is clear.
    ''' </summary>
    Public Sub PowerStatus()
        If GUI_Connect_OK Then
            If ((Data_Byte(1905) And &H1) = &H1) Then
                SDI_Main.Lbl_LogMode.Text = "- Time Mode -"
            Else
                SDI_Main.Lbl_LogMode.Text = "- Event Mode -"
            End If
        Else
            SDI_Main.Lbl_LogMode.Text = "-------"
        End If
    End Sub
#End Region

#Region "Mode Status"
    Public Sub ModeStatus()

        ' These are refreshed before the connection check, so they follow the device bytes even
        ' when there is no connection. FPGA_FLAG is bit 7 of BufStatus_CS6(11), reduced to 0 or 1
        ' by dividing by &H80.
        Sgl_ModeStatus = Data_Byte(1040)
        FPGA_FLAG = (Val(BufStatus_CS6(11)) And &H80) / &H80

        If (GUI_Connect_OK) Then
            ' A value of 1 in Data_Byte(1040) means Manual. Any other value means Auto, and
            ' Data_Byte(1041) chooses the suffix. A sub-mode value other than 0, 1 or 2 leaves the
            ' caption as it was.
            If (Sgl_ModeStatus = 1) Then
                Btn_Mode.BackColor = Color.Yellow
                Btn_Mode.Text = "Manual"
            Else
                Btn_Mode.BackColor = Color.Lime
                Select Case Data_Byte(1041)
                    Case 0
                        Btn_Mode.Text = "Auto"
                    Case 1
                        Btn_Mode.Text = "Auto-A"
                    Case 2
                        Btn_Mode.Text = "Auto-B"
                End Select
                AutoModeStatus = 0
            End If
        Else
            Btn_Mode.BackColor = Color.LightGray
            Btn_Mode.Text = "-----"
        End If

    End Sub

    ''' <summary>
    ''' Asks the device for the other mode: 0x00 while the caption reads Manual, 0x01 otherwise. The
    ''' caption is not changed here.
    ''' </summary>
    Private Sub Btn_Mode_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Mode.Click
        Dim datasend As String

        If (SDI_Main.Btn_Mode.Text) = "Manual" Then
            datasend = "SETUP,16,0x00" + vbCrLf
            SendStringDataMain(datasend, WindowName)
        Else
            datasend = "SETUP,16,0x01" + vbCrLf
            SendStringDataMain(datasend, WindowName)
        End If

    End Sub

    ''' <summary>
    ''' Switches the lock state from the current caption. PanelLock is 1 when the caption shows
    ''' Lock. The value is saved to the INI file so it survives a restart, and PanelLockStatus
    ''' applies it to the controls.
    ''' </summary>
    Private Sub Btn_PanelLock_Click(sender As System.Object, e As System.EventArgs) Handles Btn_PanelLock.Click
        Dim StrSectionName As String

        If (Btn_PanelLock.Text = "Lock") Then
            Btn_PanelLock.Text = "Unlock"
            Btn_PanelLock.BackColor = Color.Gold
            PanelLock = 0
        Else
            Btn_PanelLock.Text = "Lock"
            Btn_PanelLock.BackColor = Color.Lime
            PanelLock = 1
        End If

        StrSectionName = ModuleName & "_" & FrameName
        WriteIniString(StrSectionName, "PanelLock", PanelLock, IniFile)

    End Sub
#End Region

#Region "IN1 BP Status"
    Private Sub Btn_IN1_Click(sender As System.Object, e As System.EventArgs) Handles Btn_IN1.Click
        ' While AfterBypassMode is True, clicks on IN1 are ignored and no command is sent.
        If (AfterBypassMode = True) Then
            Exit Sub
        End If

        SendStringDataMain("SETUP,98,0" + vbCrLf, WindowName)

    End Sub

    Private Sub Btn_IN2_Click(sender As System.Object, e As System.EventArgs) Handles Btn_IN2.Click
    End Sub

#End Region

#Region "Select Status "
    Public Sub SelectStatus()

        If (GUI_Connect_OK = 0) Then
            Exit Sub
        End If

        ' Bit 0 of Data_Byte(115) chooses IN1 (0) or IN2 (1). Data_Byte(1124) = 0 means bypass is
        ' on, which starts that input's blink timer. Any other value turns bypass off and sets
        ' steady colours, with the selected input in lime.
        Select Case (Data_Byte(115) And &H1)
            Case 0
                If (Data_Byte(1124) = 0) Then
                    IN1_MasterBP_ON = 1
                    IN1_BpON = 1
                    IN1_BP_BlinkTimer.Enabled = True
                    IN2_BP_BlinkTimer.Enabled = False

                Else
                    IN1_MasterBP_ON = 0
                    IN1_BpON = 0
                    Btn_IN1.BackColor = Color.Lime

                    Btn_IN2.BackColor = Color.LightGray
                End If

            Case 1
                If (Data_Byte(1124) = 0) Then
                    IN2_MasterBP_ON = 1
                    IN2_BpON = 1
                    IN1_BP_BlinkTimer.Enabled = False
                    IN2_BP_BlinkTimer.Enabled = True

                Else
                    IN2_MasterBP_ON = 0
                    IN2_BpON = 0
                    IN1_BP_BlinkTimer.Enabled = False
                    IN2_BP_BlinkTimer.Enabled = False
                    Btn_IN1.BackColor = Color.LightGray
                    Btn_IN2.BackColor = Color.Lime

                End If
        End Select

    End Sub
#End Region

#Region "Alarm Status"
    ''' <summary>
    ''' Reads the LED byte from index 776 and 16 alarm entries from indices 777 to 792 of
    ''' BufStatus_CS5_Other.
    ''' </summary>
    Public Sub AlarmStatus()
        Dim AlarmBuff As Integer

        Dim ALM As Integer
        Dim GQ As Integer
        Dim AlarmUmb As Integer

        ALM = 0
        AlarmUmb = 0
        GQ = 0
        AlarmLED_Buff = Val(BufStatus_CS5_Other(776))

        ' An entry of 1 sets ALM and an entry of 3 clears it, so the last such entry in index
        ' order decides. Entries 3, 1 give Alarm; entries 1, 0, 3 give no alarm. Any entry of 2 or
        ' more sets AlarmUmb, and any entry of 6 sets GQ.
        For AlarmBuff = 0 To 15
            AlarmStatusBuff(AlarmBuff) = Val(BufStatus_CS5_Other(AlarmBuff + 777))
            If (AlarmStatusBuff(AlarmBuff) = 1) Then
                ALM = 1
            Else
                If (AlarmStatusBuff(AlarmBuff) = 3) Then
                    ALM = 0
                End If
            End If
            If (AlarmStatusBuff(AlarmBuff) >= 2) Then
                AlarmUmb = 1
            End If
            If (AlarmStatusBuff(AlarmBuff) = 6) Then
                GQ = 1
            End If
        Next AlarmBuff

        ' Only ALM decides the label here. ErrorCountStatus also writes this label's text, so
        ' whichever routine runs later sets the caption shown.
        If (GUI_Connect_OK) Then
            SDI_Main.Lbl_AlarmLED.Enabled = True
            If (ALM) Then
                SDI_Main.Lbl_AlarmLED.BackColor = Color.Red
                SDI_Main.Lbl_AlarmLED.Text = "Alarm"
                SDI_Main.Lbl_AlarmLED.Font = New Font("ARIAL", 8.0!, FontStyle.Bold)
            Else
                SDI_Main.Lbl_AlarmLED.BackColor = Color.LightGray
                SDI_Main.Lbl_AlarmLED.Text = "---------"
                SDI_Main.Lbl_AlarmLED.Font = New Font("ARIAL", 8.0!, FontStyle.Bold)
            End If
        Else
            SDI_Main.Lbl_AlarmLED.BackColor = Color.LightGray
            SDI_Main.Lbl_AlarmLED.Text = "---------"
            SDI_Main.Lbl_AlarmLED.Font = New Font("ARIAL", 8.0!, FontStyle.Regular)
            SDI_Main.Lbl_AlarmLED.Enabled = False
        End If

    End Sub

    Private Sub AlarmBlinkTimer_Tick(sender As System.Object, e As System.EventArgs) Handles AlarmBlinkTimer.Tick

        ' The interval is set to 1000 ms on every tick. Because of this, the first tick can use
        ' the designer interval and every later tick uses one second.
        SDI_Main.AlarmBlinkTimer.Interval = 1000
        AlarmBlinkCnt = AlarmBlinkCnt + 1

        ' The label alternates between the colour and grey on odd and even counts. The orange
        ' AlarmBlinkUmb blink takes priority over the red one. When neither flag is 1, the colour
        ' is left unchanged.
        If (AlarmBlinkUmb = 1) Then
            If ((AlarmBlinkCnt And &H1)) Then
                SDI_Main.Lbl_AlarmLED.BackColor = Color.DarkOrange
            Else
                SDI_Main.Lbl_AlarmLED.BackColor = Color.LightGray
            End If
        Else
            If (AlarmBlinkRed = 1) Then
                If ((AlarmBlinkCnt And &H1)) Then
                    SDI_Main.Lbl_AlarmLED.BackColor = Color.Red
                Else
                    SDI_Main.Lbl_AlarmLED.BackColor = Color.LightGray
                End If
            End If
        End If
    End Sub

    Public Sub DifferStatus()
        Dim value_85_87_1, value_85_87_2, value_85_87_3, value_85_87_4 As [Double]

        value_85_87_1 = Val(BufStatus_CS5(0, 85))
        value_85_87_2 = Val(BufStatus_CS5(0, 86)) * &H100
        value_85_87_3 = Val(BufStatus_CS5(0, 87)) * &H10000
        ' Only bit 0 of byte 88 is used here, scaled by &H100000 * &H10.
        value_85_87_4 = (Val(BufStatus_CS5(0, 88) And &H1)) * &H100000 * &H10

        Dim count_d32 As Single = (Val(BufStatus_CS5(1, 88)) And &H40)

        ' DOUJI is 1 when bit 4 of BufStatus_CS5(1, 79) is set, and 0 otherwise.
        If (BufStatus_CS5(1, 79) And &H10) Then
            DOUJI = 1
        Else
            DOUJI = 0
        End If
    End Sub

#End Region

#Region "Panel Lock Status"
    ''' <summary>
    ''' Applies PanelLock to the controls. When locked, every listed control is disabled. When
    ''' unlocked, they are enabled, with the exceptions below. When there is no connection, only the
    ''' button colour changes and the enabled states stay as they were.
    ''' </summary>
    Public Sub PanelLockStatus()
        If (GUI_Connect_OK) Then
            If (PanelLock) Then
                Btn_PanelLock.Text = "Lock"
                Btn_PanelLock.BackColor = Color.Lime

                Btn_Mode.Enabled = False
                Btn_IN1.Enabled = False
                Btn_IN2.Enabled = False
                IN1_Nud_MemoryPosition.Enabled = False
                IN2_Nud_MemoryPosition.Enabled = False
                Pnl_SettingMenu.Enabled = False
                Pnl_LogMenu.Enabled = False
                PnlLogMenu2.Enabled = False
                Btn_LogSet.Enabled = False
                Btn_DIR.Enabled = False
                Chk_AutoScroll.Enabled = False
                Btn_OutErrClr.Enabled = False
            Else
                Btn_PanelLock.Text = "Unlock"
                Btn_PanelLock.BackColor = Color.Gold
                Btn_Mode.Enabled = True
                Btn_IN1.Enabled = True
                Btn_IN2.Enabled = True

                ' The memory-position spinners are changed only when bit 0 of Data_Byte(1064) is
                ' set. Data_Byte(1068) then chooses IN1 (0) or IN2. If the bit is clear, both keep
                ' their previous states.
                If (Data_Byte(1064) And &H1) Then
                    If (Data_Byte(1068) = 0) Then
                        IN1_Nud_MemoryPosition.Enabled = True
                        IN2_Nud_MemoryPosition.Enabled = False
                    Else
                        IN1_Nud_MemoryPosition.Enabled = False
                        IN2_Nud_MemoryPosition.Enabled = True
                    End If
                End If
                Pnl_SettingMenu.Enabled = True
                Pnl_LogMenu.Enabled = True
                PnlLogMenu2.Enabled = True
                Btn_LogSet.Enabled = True
                ' The directory button is enabled only when logging is neither running nor paused.
                ' Otherwise it keeps the disabled state set by the log buttons.
                If ((Logging_On = 0) And (Log_Pause = False)) Then
                    Btn_DIR.Enabled = True
                End If
                Chk_AutoScroll.Enabled = True
                Btn_OutErrClr.Enabled = True
            End If
        Else
            Btn_PanelLock.BackColor = Color.LightGray
        End If
    End Sub
#End Region

#Region "AutoSave Status"
    Public Sub AutoSaveStatus()
        If (GUI_Connect_OK) Then
            If AutoSave Then
                SDI_Main.Lbl_LED_AutoSave.BackColor = Color.Lime
                SDI_Main.Lbl_LED_AutoSave.Text = "AutoSave"
            Else
                SDI_Main.Lbl_LED_AutoSave.BackColor = Color.DarkOrange
                SDI_Main.Lbl_LED_AutoSave.Text = "Non-Auto"
            End If
            ' The save folder text is refreshed whether or not there is a connection.
            SDI_Main.Txt_Log_SaveFolder.Text = CSV_Dir
        Else
            SDI_Main.Lbl_LED_AutoSave.BackColor = Color.LightGray
            SDI_Main.Lbl_LED_AutoSave.Text = "--------"
            SDI_Main.Txt_Log_SaveFolder.Text = CSV_Dir
        End If

    End Sub
#End Region

#Region "Select Mode Status"
    Public Sub SelectModeStatus()
        ' SeamlessMode follows bit 4 of BufStatus_CS6(2).
        If (BufStatus_CS6(2) And &H10) Then
            SeamlessMode = 1
        Else
            SeamlessMode = 0
        End If

    End Sub
#End Region

#Region "Error Count"
    Public Sub ErrorCountStatus()
        Dim ErrorCount As Integer
        ' Builds a 16-bit count with Data_Byte(119) as the high byte and Data_Byte(118) as the low
        ' byte. For example, 0x01 and 0x2C give 256 + 44 = 300.
        ErrorCount = Data_Byte(119)                     'UPPER
        ErrorCount = (ErrorCount << 8) + (Data_Byte(118))  'LOWER
        If (GUI_Connect_OK) Then
            SDI_Main.Lbl_ErrCount.Text = ErrorCount.ToString
            ' A non-zero count also puts Alarm in red on the alarm label, and a count of zero
            ' resets that label. This overrides whatever AlarmStatus wrote if this routine runs
            ' after it.
            If ErrorCount = 0 Then
                SDI_Main.Lbl_ErrCount.ForeColor = Color.White
                SDI_Main.Lbl_AlarmLED.Text = "------"
                SDI_Main.Lbl_AlarmLED.ForeColor = Color.Black
            Else
                SDI_Main.Lbl_ErrCount.ForeColor = Color.Red
                SDI_Main.Lbl_AlarmLED.Text = "Alarm"
                SDI_Main.Lbl_AlarmLED.ForeColor = Color.Red
            End If
            SDI_Main.Lbl_ErrCount.Enabled = True
        Else
            SDI_Main.Lbl_ErrCount.Text = "------"
            SDI_Main.Lbl_ErrCount.Enabled = False
        End If


    End Sub

    Private Sub Btn_IN1ErrClr_Click(sender As System.Object, e As System.EventArgs)
        SendStringDataMain("ERROR_RESET_IN1" + vbCrLf, WindowName)

    End Sub

    Private Sub Btn_IN2ErrClr_Click(sender As System.Object, e As System.EventArgs)
        SendStringDataMain("ERROR_RESET_IN2" + vbCrLf, WindowName)

    End Sub

    Private Sub Btn_OutErrClr_Click(sender As System.Object, e As System.EventArgs) Handles Btn_OutErrClr.Click

        SendStringDataMain("ERROR_RESET" + vbCrLf, WindowName)

    End Sub
#End Region

#Region "Log Start Button"
    ''' <summary>
    ''' The caption holds the logger state: Start leads to Logging, Logging leads to Pause, and
    ''' Pause leads back to Logging.
    ''' </summary>
    Private Sub Btn_Log_Start_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Log_Start.Click
        If (SDI_Main.Btn_Log_Start.Text = "Start") Then
            Log_Open = False
            LogEventMax = MaxLogEvent
            ' ReDim without Preserve discards all earlier log rows and resets the counters, so a
            ' fresh start loses any unsaved data.
            ReDim LogData(LogEventMax, 256)
            Log_Number = 0
            Temp_Log_Number = 0
            LOG_START()

            ' The caption and the locked buttons change only if LOG_START turned Logging_On on.
            ' Otherwise the button stays at Start.
            If (Logging_On) Then
                SDI_Main.Btn_Log_Start.Text = "Logging"
                SDI_Main.Btn_Log_Start.BackColor = Color.Red
                SDI_Main.Btn_Log_Clear.Enabled = False
                SDI_Main.Btn_Log_SAVE.Enabled = False
                SDI_Main.Btn_DIR.Enabled = False
                Btn_LogSet.Enabled = False
                LogSetup.Txt_MaxLogEvent.Enabled = False
                Btn_Log_Open.Enabled = False
                SDI_Main.Btn_Log_Clear.Enabled = False
                Log_Pause = False

            End If
        ElseIf (SDI_Main.Btn_Log_Start.Text = "Pause") Then
            ' Resuming from Pause calls LOG_START without resetting LogData or the counters, so
            ' logging continues where it stopped.
            LOG_START()
            SDI_Main.Btn_Log_Start.Text = "Logging"
            SDI_Main.Btn_Log_Start.BackColor = Color.Red
            SDI_Main.Btn_Log_Start.ForeColor = Color.White
            SDI_Main.Btn_Log_Clear.Enabled = False
            Log_Pause = False
        ElseIf (SDI_Main.Btn_Log_Start.Text = "Logging") Then
            ' LOG_STOP is called while logging, and the button moves to Pause. Clear stays
            ' disabled, so saved rows cannot be wiped while paused.
            LOG_STOP()

            SDI_Main.Btn_Log_Start.Text = "Pause"
            SDI_Main.Btn_Log_Start.BackColor = Color.Yellow
            SDI_Main.Btn_Log_Start.ForeColor = Color.Black
            SDI_Main.Btn_Log_Clear.Enabled = False
            Log_Pause = True


        End If
    End Sub
#End Region

#Region "AutoScroll"
    Private Sub Chk_AutoScroll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_AutoScroll.CheckedChanged

        If (Chk_AutoScroll.Checked) Then
            AutoScrollFlag = 1
        Else
            AutoScrollFlag = 0
        End If
        ' Saved in the module's own section, where INI_Read reads it, as the panel lock is.
        WriteIniString(ModuleName & "_" & FrameName, "AutoScrollFlag", AutoScrollFlag, IniFile)
    End Sub
#End Region

#Region "Directory "
    Private Sub Btn_DIR_Click(ByVal sender As System.Object, e As System.EventArgs) Handles Btn_DIR.Click
        ' Choosing and saving the folder is handed entirely to SAVE_DIR.
        SAVE_DIR()
    End Sub
#End Region

End Class
