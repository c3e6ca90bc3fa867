Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the second input's panel from Data_Byte. Each status indicator is grey when its
    ''' mask bit is set, red when its status bit is set, and PaleGreen otherwise.
    ''' </summary>
    Sub Input2StatusDetail()
        Dim PARA_TEMP As Double

        ' = binds tighter than Or, so this reads IN2_NO_DET_Error Or (GUI_Connect_OK = 0). Either
        ' condition disables every indicator, paints it the Control colour and shows "----" in
        ' every info label.
        If (IN2_NO_DET_Error Or GUI_Connect_OK = 0) Then
            ' Indicators in this branch are reached through SDI_Main, while the info labels
            ' further down are set on this instance without that prefix; the enabled branch below
            ' keeps the same split.
            SDI_Main.IN2_Led_NoSync.Enabled = False
            SDI_Main.IN2_Led_NoSync.BackColor = Color.FromKnownColor(KnownColor.Control)
            SDI_Main.IN2_Led_VideoCRCError.Enabled = False
            SDI_Main.IN2_Led_VideoCRCError.BackColor = Color.FromKnownColor(KnownColor.Control)
            SDI_Main.IN2_Led_FreezeError.Enabled = False
            SDI_Main.IN2_Led_FreezeError.BackColor = Color.FromKnownColor(KnownColor.Control)
            SDI_Main.IN2_Led_ColorDetectionError.Enabled = False
            SDI_Main.IN2_Led_ColorDetectionError.BackColor = Color.FromKnownColor(KnownColor.Control)
            SDI_Main.IN2_Led_BlackError.Enabled = False
            SDI_Main.IN2_Led_BlackError.BackColor = Color.FromKnownColor(KnownColor.Control)
            SDI_Main.IN2_Led_NoEmbeddedAudio.Enabled = False
            SDI_Main.IN2_Led_NoEmbeddedAudio.BackColor = Color.FromKnownColor(KnownColor.Control)
            SDI_Main.IN2_Lbl_AudioCSParityError.Enabled = False
            SDI_Main.IN2_Lbl_AudioCSParityError.BackColor = Color.FromKnownColor(KnownColor.Control)
            SDI_Main.IN2_Lbl_AudioMuteError.Enabled = False
            SDI_Main.IN2_Lbl_AudioMuteError.BackColor = Color.FromKnownColor(KnownColor.Control)
            ' The info labels only get their text reset here; their Enabled state is left as it
            ' was.
            IN2_Lbl_II_VideoFromat.Text = "----"
            IN2_Lbl_II_AudioGrp1.Text = "----"
            IN2_Lbl_II_AudioGrp2.Text = "----"
            IN2_Lbl_II_AudioGrp3.Text = "----"
            IN2_Lbl_II_AudioGrp4.Text = "----"
            IN2_Lbl_II_VITC.Text = "----"
            IN2_Lbl_II_LTC.Text = "----"
        Else

            ' Until INIT_DONE is set, the panel keeps whatever state it last had, because this
            ' exits before anything is enabled or painted.
            If INIT_DONE = 0 Then Exit Sub
            ' These are re-enabled on every refresh once INIT_DONE is set, before any colour is
            ' chosen, so a panel disabled by a lost connection returns as soon as GUI_Connect_OK
            ' is nonzero and IN2_NO_DET_Error is zero or False.
            IN2_Led_NoSync.Enabled = True
            IN2_Led_VideoCRCError.Enabled = True
            IN2_Led_FreezeError.Enabled = True
            IN2_Led_ColorDetectionError.Enabled = True
            IN2_Led_BlackError.Enabled = True
            IN2_Led_NoEmbeddedAudio.Enabled = True
            IN2_Lbl_AudioCSParityError.Enabled = True
            IN2_Lbl_AudioMuteError.Enabled = True

            ' Bit 7 of byte 66 gates the info labels. Bits 0 to 4 of the same byte are the status
            ' bits read below.
            If (Data_Byte(66) And &H80) = 0 Then
                ' With bit 7 clear the labels are reset, but the status indicators below are still
                ' painted; for example byte 66 = &H01 clears the labels and, unless masked, still
                ' turns NoSync red.
                IN2_Lbl_II_VideoFromat.Text = "----"
                IN2_Lbl_II_AudioGrp1.Text = "----"
                IN2_Lbl_II_AudioGrp2.Text = "----"
                IN2_Lbl_II_AudioGrp3.Text = "----"
                IN2_Lbl_II_AudioGrp4.Text = "----"
                IN2_Lbl_II_VITC.Text = "----"
                IN2_Lbl_II_LTC.Text = "----"
            Else
                ' Byte 64 holds the video format code. The upper nibble of byte 94 gives the
                ' per-group embedded flags (bit 4 is group 1, bit 7 is group 4).
                IN2_Lbl_II_VideoFromat.Text = GetVideoFormatString(Data_Byte(64))
                'Audio Group 1
                If (Data_Byte(94) And &H10) Then
                    ' VB converts the masked Integer to Boolean, so any nonzero result counts as
                    ' set; with byte 94 = &H50, groups 1 and 3 show Embedded and groups 2 and 4
                    ' show No Embedded.
                    IN2_Lbl_II_AudioGrp1.Text = "Embedded"
                Else
                    IN2_Lbl_II_AudioGrp1.Text = "No Embedded"
                End If
                'Audio Group 2
                If (Data_Byte(94) And &H20) Then
                    IN2_Lbl_II_AudioGrp2.Text = "Embedded"
                Else
                    IN2_Lbl_II_AudioGrp2.Text = "No Embedded"
                End If
                'Audio Group 3
                If (Data_Byte(94) And &H40) Then
                    IN2_Lbl_II_AudioGrp3.Text = "Embedded"
                Else
                    IN2_Lbl_II_AudioGrp3.Text = "No Embedded"
                End If
                'Audio Group 4
                If (Data_Byte(94) And &H80) Then
                    IN2_Lbl_II_AudioGrp4.Text = "Embedded"
                Else
                    IN2_Lbl_II_AudioGrp4.Text = "No Embedded"
                End If
                'VITC
                If (Data_Byte(68) And &H8) Then
                    ' VITC and LTC each test bit 3, of byte 68 and of byte 80 respectively, rather
                    ' than a bit of byte 94.
                    IN2_Lbl_II_VITC.Text = "Embedded"
                Else
                    IN2_Lbl_II_VITC.Text = "No Embedded"
                End If
                'LTC
                If (Data_Byte(80) And &H8) Then
                    IN2_Lbl_II_LTC.Text = "Embedded"
                Else
                    IN2_Lbl_II_LTC.Text = "No Embedded"
                End If
            End If
            ' Status
            If (Data_Byte(1124) And &H1) = 0 Then
                ' Bit 0 of byte 1124 gates the whole status block: while it is clear all eight
                ' indicators are grey, whatever bytes 66, 94, 86 to 89 and the mask bytes hold.
                SDI_Main.IN2_Led_NoSync.BackColor = Color.Gray
                SDI_Main.IN2_Led_VideoCRCError.BackColor = Color.Gray
                SDI_Main.IN2_Led_FreezeError.BackColor = Color.Gray
                SDI_Main.IN2_Led_ColorDetectionError.BackColor = Color.Gray
                SDI_Main.IN2_Led_BlackError.BackColor = Color.Gray
                SDI_Main.IN2_Led_NoEmbeddedAudio.BackColor = Color.Gray
                SDI_Main.IN2_Lbl_AudioCSParityError.BackColor = Color.Gray
                SDI_Main.IN2_Lbl_AudioMuteError.BackColor = Color.Gray
            Else
                ' Loss Sync
                If (Data_Byte(1071) And &H1) Then
                    ' Each indicator's mask is checked before its status bit, so a masked
                    ' indicator stays grey even when flagged; with byte 1071 = &H01 and byte 66 =
                    ' &H01, NoSync is grey, not red.
                    SDI_Main.IN2_Led_NoSync.BackColor = Color.Gray
                ElseIf (Data_Byte(66) And &H1) Then
                    SDI_Main.IN2_Led_NoSync.BackColor = Color.Red
                Else
                    SDI_Main.IN2_Led_NoSync.BackColor = Color.PaleGreen
                End If
                ' The other indicators are only evaluated when sync is neither masked nor lost. In
                ' every other case the Else branch below leaves them grey.
                If ((Data_Byte(1071) And &H1) = 0) And ((Data_Byte(66) And &H1) = 0) Then
                    ' Video CRC Error
                    If (Data_Byte(1073) And &H1) Then
                        ' The four video indicators pair mask bit 0 of bytes 1073, 1075, 1077 and
                        ' 1079 with status bits 1, 2, 3 and 4 of byte 66, in that order.
                        SDI_Main.IN2_Led_VideoCRCError.BackColor = Color.Gray
                    ElseIf (Data_Byte(66) And &H2) Then
                        SDI_Main.IN2_Led_VideoCRCError.BackColor = Color.Red
                    Else
                        SDI_Main.IN2_Led_VideoCRCError.BackColor = Color.PaleGreen
                    End If
                    ' Freeze Error
                    If (Data_Byte(1075) And &H1) Then
                        SDI_Main.IN2_Led_FreezeError.BackColor = Color.Gray
                    ElseIf (Data_Byte(66) And &H4) Then
                        SDI_Main.IN2_Led_FreezeError.BackColor = Color.Red
                    Else
                        SDI_Main.IN2_Led_FreezeError.BackColor = Color.PaleGreen
                    End If
                    ' Color Detection error
                    If (Data_Byte(1077) And &H1) Then
                        SDI_Main.IN2_Led_ColorDetectionError.BackColor = Color.Gray
                    ElseIf (Data_Byte(66) And &H8) Then
                        SDI_Main.IN2_Led_ColorDetectionError.BackColor = Color.Red
                    Else
                        SDI_Main.IN2_Led_ColorDetectionError.BackColor = Color.PaleGreen
                    End If
                    ' Black Error
                    If (Data_Byte(1079) And &H1) Then
                        SDI_Main.IN2_Led_BlackError.BackColor = Color.Gray
                    ElseIf (Data_Byte(66) And &H10) Then
                        SDI_Main.IN2_Led_BlackError.BackColor = Color.Red
                    Else
                        SDI_Main.IN2_Led_BlackError.BackColor = Color.PaleGreen
                    End If
                    ' No Embedded Audio
                    If ((Data_Byte(1081) And &HF) = &HF) Then
                        ' The low nibble of byte 1081 masks audio groups 1 to 4, one bit each, and
                        ' the indicator is grey only when all four are masked. Otherwise it is red
                        ' if any unmasked group has its bit set in the low nibble of byte 94; for
                        ' example 1081 = &H03 and 94 = &H04 gives red through group 3. Each (mask
                        ' = 0) Boolean is True, which VB widens to -1 before the bitwise And, so
                        ' the status bit survives.
                        SDI_Main.IN2_Led_NoEmbeddedAudio.BackColor = Color.Gray
                    ElseIf (((Data_Byte(1081) And &H1) = 0) And (Data_Byte(94) And &H1)) Or _
                           (((Data_Byte(1081) And &H2) = 0) And (Data_Byte(94) And &H2)) Or _
                           (((Data_Byte(1081) And &H4) = 0) And (Data_Byte(94) And &H4)) Or _
                           (((Data_Byte(1081) And &H8) = 0) And (Data_Byte(94) And &H8)) Then
                        SDI_Main.IN2_Led_NoEmbeddedAudio.BackColor = Color.Red
                    Else
                        SDI_Main.IN2_Led_NoEmbeddedAudio.BackColor = Color.PaleGreen
                    End If
                    ' Audio CS Parity Error
                    If ((Data_Byte(1083) And &HF) = &HF) Then
                        ' Same scheme for CS parity: mask bits 0 to 3 of byte 1083 pair with the
                        ' low nibble of bytes 86, 87, 88 and 89, one byte per group, and any
                        ' nonzero nibble in an unmasked group turns the indicator red.
                        SDI_Main.IN2_Lbl_AudioCSParityError.BackColor = Color.Gray
                    ElseIf ((((Data_Byte(1083) And &H1) = 0) And (Data_Byte(86) And &HF)) Or _
                           (((Data_Byte(1083) And &H2) = 0) And (Data_Byte(87) And &HF)) Or _
                           (((Data_Byte(1083) And &H4) = 0) And (Data_Byte(88) And &HF)) Or _
                           (((Data_Byte(1083) And &H8) = 0) And (Data_Byte(89) And &HF))) Then
                        SDI_Main.IN2_Lbl_AudioCSParityError.BackColor = Color.Red
                    Else
                        SDI_Main.IN2_Lbl_AudioCSParityError.BackColor = Color.PaleGreen
                    End If
                    ' Audio Mute Error
                    If ((Data_Byte(1085) And &HFF) = &HFF) Then
                        ' Mute uses all eight bits of byte 1085: bits 0 to 3 pair with bits 4 to 7
                        ' of byte 86, and bits 4 to 7 pair with bits 4 to 7 of byte 87, so grey
                        ' needs byte 1085 = &HFF. For example 1085 = &H0F and 87 = &H20 gives red
                        ' through bit 5.
                        SDI_Main.IN2_Lbl_AudioMuteError.BackColor = Color.Gray
                    ElseIf ((((Data_Byte(1085) And &H1) = 0) And (Data_Byte(86) And &H10)) Or _
                          (((Data_Byte(1085) And &H2) = 0) And (Data_Byte(86) And &H20)) Or _
                          (((Data_Byte(1085) And &H4) = 0) And (Data_Byte(86) And &H40)) Or _
                          (((Data_Byte(1085) And &H8) = 0) And (Data_Byte(86) And &H80)) Or _
                          (((Data_Byte(1085) And &H10) = 0) And (Data_Byte(87) And &H10)) Or _
                          (((Data_Byte(1085) And &H20) = 0) And (Data_Byte(87) And &H20)) Or _
                          (((Data_Byte(1085) And &H40) = 0) And (Data_Byte(87) And &H40)) Or _
                          (((Data_Byte(1085) And &H80) = 0) And (Data_Byte(87) And &H80))) Then
                        SDI_Main.IN2_Lbl_AudioMuteError.BackColor = Color.Red
                    Else
                        SDI_Main.IN2_Lbl_AudioMuteError.BackColor = Color.PaleGreen
                    End If
                Else
                    SDI_Main.IN2_Lbl_AudioMuteError.BackColor = Color.PaleGreen
                    ' Reached when sync is masked or lost; every indicator other than NoSync ends
                    ' this branch grey, the mute indicator included.
                    SDI_Main.IN2_Led_VideoCRCError.BackColor = Color.Gray
                    SDI_Main.IN2_Led_FreezeError.BackColor = Color.Gray
                    SDI_Main.IN2_Led_ColorDetectionError.BackColor = Color.Gray
                    SDI_Main.IN2_Led_BlackError.BackColor = Color.Gray
                    SDI_Main.IN2_Led_NoEmbeddedAudio.BackColor = Color.Gray
                    SDI_Main.IN2_Lbl_AudioCSParityError.BackColor = Color.Gray
                    SDI_Main.IN2_Lbl_AudioMuteError.BackColor = Color.Gray
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the system format and audio mode. Connection loss only disables the two labels, so the
    ''' last text stays visible.
    ''' </summary>
    Sub OtherStatusDetail()
        Dim PARA_Temp As Integer
        Dim Para_TotalP1 As Integer
        Dim Para_TotalP2 As Integer
        If GUI_Connect_OK = 0 Then
            SDI_Main.Lbl_SystemFormat.Enabled = False
            SDI_Main.Lbl_AudioMode.Enabled = False
        Else
            ' Enabled is restored on each connected refresh before the text is rebuilt, so both
            ' labels recover as soon as GUI_Connect_OK is nonzero.
            SDI_Main.Lbl_SystemFormat.Enabled = True
            SDI_Main.Lbl_AudioMode.Enabled = True

            'System Format
            Select Case Data_Byte(116)
                ' Byte 116 codes 0 to 19 map one to one onto format names, and any other value,
                ' such as 20 or 255, shows "----". The text is set on this instance while Enabled
                ' above goes through SDI_Main.
                Case 0
                    Lbl_SystemFormat.Text = "Auto"
                Case 1
                    Lbl_SystemFormat.Text = "525/60"
                Case 2
                    Lbl_SystemFormat.Text = "625/50"
                Case 3
                    Lbl_SystemFormat.Text = "720/50p"
                Case 4
                    Lbl_SystemFormat.Text = "720/59.94p"
                Case 5
                    Lbl_SystemFormat.Text = "720/60p"
                Case 6
                    Lbl_SystemFormat.Text = "1080/50i"
                Case 7
                    Lbl_SystemFormat.Text = "1080/59.94i"
                Case 8
                    Lbl_SystemFormat.Text = "1080/60i"
                Case 9
                    Lbl_SystemFormat.Text = "1080/23.98psf"
                Case 10
                    Lbl_SystemFormat.Text = "1080/24psf"
                Case 11
                    Lbl_SystemFormat.Text = "1080/25psf"
                Case 12
                    Lbl_SystemFormat.Text = "1080/29.97psf"
                Case 13
                    Lbl_SystemFormat.Text = "1080/30psf"
                Case 14
                    Lbl_SystemFormat.Text = "1080/50p_A"
                Case 15
                    Lbl_SystemFormat.Text = "1080/59.94p_A"
                Case 16
                    Lbl_SystemFormat.Text = "1080/60p_A"
                Case 17
                    Lbl_SystemFormat.Text = "1080/50p_B"
                Case 18
                    Lbl_SystemFormat.Text = "1080/59.94p_B"
                Case 19
                    Lbl_SystemFormat.Text = "1080/60p_B"
                Case Else
                    Lbl_SystemFormat.Text = "----"
            End Select
            'Audio Mode
            Select Case (Data_Byte(117) And &H3)
                ' Only the low two bits of byte 117 count, so 0 and 3 both show "----"; for
                ' example &H05 masks to 1 and shows PCM.
                Case 1
                    Lbl_AudioMode.Text = "PCM"
                Case 2
                    Lbl_AudioMode.Text = "Non-PCM"
                Case Else
                    Lbl_AudioMode.Text = "----"
            End Select

            ' Audio Begin Sample Counter
            PARA_Temp = Data_Byte(1087) - 10

            ' Audio Begin Sample Counter, Remain Sample
            Para_TotalP1 = Data_Byte(1088) + ((Data_Byte(1089) And &HF) * 256)
            Para_TotalP2 = Data_Byte(1090) + ((Data_Byte(1091) And &HF) * 256)

            ' Audio Min Sample Counter, Remain Sample
            Para_TotalP1 = Data_Byte(1092) + ((Data_Byte(1093) And &HF) * 256)
            Para_TotalP2 = Data_Byte(1094) + ((Data_Byte(1095) And &HF) * 256)

            ' Audio Max Sample Counter, Remain Sample
            Para_TotalP1 = Data_Byte(1096) + ((Data_Byte(1097) And &HF) * 256)
            Para_TotalP2 = Data_Byte(1098) + ((Data_Byte(1099) And &HF) * 256)
        End If
    End Sub

    ''' <summary>
    ''' An error flag is 1 only when the bit is set in both register &amp;H4 and register &amp;H0 of
    ''' row 0. Bit &amp;H10 is CC, &amp;H20 is MARK and &amp;H40 is DEL.
    ''' </summary>
    Sub IN1_ErrorDetail()
        ' Register &H4 is checked first, and if its bit is clear the flag is 0 whatever register
        ' &H0 holds. For example &H4 = &H30 and &H0 = &H10 give CC 1, MARK 0 and DEL 0.
        If ((BufStatus_CS5(0, &H4) And &H10) = &H10) Then
            If ((BufStatus_CS5(0, &H0) And &H10) = &H10) Then
                IN1_CC_Error = 1
            Else
                IN1_CC_Error = 0
            End If
        Else
            IN1_CC_Error = 0
        End If
        If ((BufStatus_CS5(0, &H4) And &H20) = &H20) Then
            If ((BufStatus_CS5(0, &H0) And &H20) = &H20) Then
                IN1_MARK_Error = 1
            Else
                IN1_MARK_Error = 0
            End If
        Else
            IN1_MARK_Error = 0
        End If
        If ((BufStatus_CS5(0, &H4) And &H40) = &H40) Then
            If ((BufStatus_CS5(0, &H0) And &H40) = &H40) Then
                IN1_DEL_Error = 1
            Else
                IN1_DEL_Error = 0
            End If
        Else
            IN1_DEL_Error = 0
        End If
    End Sub

    ''' <summary>
    ''' Same rule as IN1_ErrorDetail, reading row 1 of BufStatus_CS5 instead of row 0.
    ''' </summary>
    Sub IN2_ErrorDetail()
        ' Each flag is rewritten to 0 or 1 on every call, so no earlier value carries over; a row
        ' 1 register &H4 of 0 clears all three flags.
        If ((BufStatus_CS5(1, &H4) And &H10) = &H10) Then
            If ((BufStatus_CS5(1, &H0) And &H10) = &H10) Then
                IN2_CC_Error = 1
            Else
                IN2_CC_Error = 0
            End If
        Else
            IN2_CC_Error = 0
        End If
        If ((BufStatus_CS5(1, &H4) And &H20) = &H20) Then
            If ((BufStatus_CS5(1, &H0) And &H20) = &H20) Then
                IN2_MARK_Error = 1
            Else
                IN2_MARK_Error = 0
            End If
        Else
            IN2_MARK_Error = 0
        End If
        If ((BufStatus_CS5(1, &H4) And &H40) = &H40) Then
            If ((BufStatus_CS5(1, &H0) And &H40) = &H40) Then
                IN2_DEL_Error = 1
            Else
                IN2_DEL_Error = 0
            End If
        Else
            IN2_DEL_Error = 0
        End If
    End Sub

    ''' <summary>
    ''' Decodes the first input's detail fields from row 0 of BufStatus_CS5 into IN1_Detail_Para
    ''' slots 2 to 12: packet size, two Mbps rates, four ms delays and four on/off flags, and also
    ''' builds further values from BufStatus_CS6. The packet-size step has to run before the rate
    ''' steps, because it sets IN1_PKT204H, which picks the bit count used by both rates.
    ''' </summary>
    Sub InputDetail_IN1()
        Dim tmpResult1 As Double
        Dim tmpResult2 As Double
        Dim tmpResult3 As Double
        Dim tmpResult4 As Integer
        Dim tmpResult9 As Double
        Dim tmpResult10 As Double
        Dim tmpResult11 As Double
        Dim tmpResult12 As Double
        Dim tmpResult5 As Double
        Dim tmpResult6 As Double
        Dim tmpResult7 As Double
        Dim tmpResult8 As Double
        Dim tmpResult32 As Double
        Dim tmpResult21 As Double
        Dim tmpResult22 As Double
        Dim tmpResult31 As Double
        Dim tmpString1 As String
        Dim tmpString2 As String
        Dim tmpString7 As String
        Dim tmpString8 As String
        Dim tmpString9 As String
        Dim tmpString3 As String
        Dim tmpString4 As String
        Dim tmpString5 As String
        Dim tmpString6 As String
        Dim tmpString10 As String
        Dim tmpString11 As String
        Dim Para_Temp_1S1 As Integer
        Dim Para_Temp_1S2 As Integer
        Dim Para_Temp_1S3 As Integer
        Dim Para_Temp_1S4 As Integer
        Dim Para_Temp_1S5 As Integer
        Dim tmpString12 As String
        Dim Para_Temp_1S6 As Single
        Dim Para_Temp_1S7 As Single
        Dim Para_Temp_1S8 As Single
        Dim Para_Temp_1S9 As Single
        Dim Para_Temp_1S10 As Single
        Dim Para_Temp_1S11 As Single
        Dim Para_Temp_1S12 As Single
        Dim Para_Temp_1S13 As Single
        Dim tmpString14 As String
        Dim tmpString15 As String

        ' New Label(13) allocates 14 slots, indices 0 to 13, on each call, which spans the slots 2
        ' to 12 written below.
        SDI_Main.IN1_Detail_Name = New Label(13) {}
        SDI_Main.IN1_Detail_Para = New Label(13) {}

        ' When the first input has no detection or the connection is down, the Then branch is
        ' empty and no detail field is written on this call.
        If (IN1_NO_DET_Error Or GUI_Connect_OK = 0) Then
        Else
            ' Bit 0 of register &H4F selects 204-byte packets. IN1_PKT204H set here decides below
            ' whether 1632 or 1504 is divided.
            If (BufStatus_CS5(0, &H4F) And &H1) = 1 Then
                ' Only bit 0 of register &H4F is tested, so &H4F = &H03 still counts as 204-byte.
                IN1_Detail_Para(2).Text = "204byte"
                IN1_PKT204H = 1
            Else
                IN1_Detail_Para(2).Text = "188byte"
                IN1_PKT204H = 0
            End If

            ' Registers &H23 to &H25 form a count: the low byte, the middle byte times 256, and
            ' the top byte scaled as below. For example &H78, &H69 and &H00 give 120 + 26880 =
            ' 27000, a scaled value of 1000, and in 204-byte mode field 3 shows "1.632Mbps".
            tmpResult7 = Val(BufStatus_CS5(0, &H23))
            tmpResult8 = Val(BufStatus_CS5(0, &H24)) * 256
            ' Bit 7 of the top byte is stripped before scaling and recorded in tmpResult4. The
            ' remaining 7 bits are scaled by 65535 / 1000.
            If ((BufStatus_CS5(0, &H25) And &H80) = &H80) Then
                ' For example a top byte of &H81 adds 1 * 65535 / 1000 = 65.535 to the count, the
                ' same as &H01 would.
                tmpResult6 = Val(BufStatus_CS5(0, &H25) - &H80) * 65535 / 1000
                tmpResult4 = 1
            Else
                tmpResult6 = Val(BufStatus_CS5(0, &H25)) * 65535 / 1000
                tmpResult4 = 0
            End If
            ' Multiplying by 3.7037037037037036E-08 and then by 1000000 is the same as dividing by
            ' 27. For example, a count of 27000 gives 1000.
            tmpResult32 = CDbl(tmpResult7 + tmpResult8 + tmpResult6) * 3.7037037037037036E-08 * 1000000
            ' 1632 and 1504 are 204 * 8 and 188 * 8. With a scaled period of 1000, 1504 / 1000
            ' shows "1.504Mbps".
            If (tmpResult32 = 0) Then
                ' A zero count sets the rate to 0 instead of dividing by zero, and the check below
                ' then shows "----Mbps".
                tmpResult31 = 0
            ElseIf (IN1_PKT204H) Then
                tmpResult31 = CDbl(1632 / tmpResult32)
            Else
                tmpResult31 = CDbl(1504 / tmpResult32)
            End If
            ' Format rounds to three decimals, so a rate of 1.50449 shows "1.504".
            tmpString14 = Format(tmpResult31, "0.000")
            ' Compares the rounded text, not the raw Double, so any rate below 0.0005 shows
            ' "----Mbps".
            If (CDbl(tmpString14) = 0) Then
                IN1_Detail_Para(3).Text = "----" & "Mbps"
            Else
                IN1_Detail_Para(3).Text = tmpString14 & "Mbps"
            End If

            ' Registers &H26 to &H28 feed field 4 by the same steps as field 3, with the same zero
            ' guard and the same IN1_PKT204H choice between 1632 and 1504.
            tmpResult10 = Val(BufStatus_CS5(0, &H26))
            tmpResult11 = Val(BufStatus_CS5(0, &H27)) * 256
            ' Same layout as registers &H23 to &H25, with bit 7 stripped and recorded in
            ' tmpResult4. It feeds field 4.
            If ((BufStatus_CS5(0, &H28) And &H80) = &H80) Then
                tmpResult9 = Val(BufStatus_CS5(0, &H28) - &H80) * 65535 / 1000
                tmpResult4 = 1
            Else
                tmpResult9 = Val(BufStatus_CS5(0, &H28)) * 65535 / 1000
                tmpResult4 = 0
            End If
            ' For example a count of 13500 scales to 500, and in 188-byte mode 1504 / 500 shows
            ' "3.008Mbps".
            tmpResult12 = CDbl(tmpResult10 + tmpResult11 + tmpResult9) * 3.7037037037037036E-08 * 1000000
            If (tmpResult12 = 0) Then
                tmpResult2 = 0
            ElseIf (IN1_PKT204H) Then
                tmpResult2 = CDbl(1632 / tmpResult12)
            Else
                tmpResult2 = CDbl(1504 / tmpResult12)
            End If
            tmpString15 = Format(tmpResult2, "0.000")
            If (CDbl(tmpString15) = 0) Then
                IN1_Detail_Para(4).Text = "----" & "Mbps"
            Else
                IN1_Detail_Para(4).Text = tmpString15 & "Mbps"
            End If

            ' Unlike the rate counts, the third byte here is multiplied by 65535 as a whole, with
            ' no bit stripped and no division by 1000. Registers &H29 to &H2B give field 5.
            tmpResult21 = Val(BufStatus_CS5(0, &H29))
            tmpResult22 = Val(BufStatus_CS5(0, &H2A)) * 256
            tmpResult3 = Val(BufStatus_CS5(0, &H2B)) * 65535
            ' Delay fields divide the count by 27 and then by 1000, rounded to 0 places by
            ' ToHalfAdjust. For example, 2700000 gives 100000, which shows "100ms".
            tmpResult1 = CDbl(tmpResult21 + tmpResult22 + tmpResult3) * 3.7037037037037036E-08 * 1000000
            tmpString1 = ToHalfAdjust(tmpResult1 / 1000, 0)
            IN1_Detail_Para(5).Text = tmpString1 & "ms"

            ' Registers &H5D to &H5F feed field 6 with the same layout and scaling as field 5; for
            ' example &H00, &H00, &H01 gives 65535, which is about 2427.2 after dividing by 27 and
            ' shows "2ms" after dividing by 1000.
            tmpResult6 = Val(BufStatus_CS5(0, &H5D))
            tmpResult8 = Val(BufStatus_CS5(0, &H5E)) * 256
            tmpResult7 = Val(BufStatus_CS5(0, &H5F)) * 65535
            tmpResult32 = CDbl(tmpResult6 + tmpResult8 + tmpResult7) * 3.7037037037037036E-08 * 1000000
            tmpString2 = ToHalfAdjust(tmpResult32 / 1000, 0)
            IN1_Detail_Para(6).Text = tmpString2 & "ms"

            ' Registers &H2D to &H2F feed field 7 in the same way as fields 5 and 6.
            tmpResult1 = Val(BufStatus_CS5(0, &H2D))
            tmpResult3 = Val(BufStatus_CS5(0, &H2E)) * 256
            tmpResult2 = Val(BufStatus_CS5(0, &H2F)) * 65535
            tmpResult5 = CDbl(tmpResult1 + tmpResult3 + tmpResult2) * 3.7037037037037036E-08 * 1000000
            tmpString7 = ToHalfAdjust(tmpResult5 / 1000, 0)
            IN1_Detail_Para(7).Text = tmpString7 & "ms"

            ' Registers &H76 to &H78, &H7A to &H7C and &H7E to &H80 use the same three-byte layout
            ' and scaling as the delays above.
            tmpResult22 = Val(BufStatus_CS5(0, &H76))
            tmpResult21 = Val(BufStatus_CS5(0, &H77)) * 256
            tmpResult5 = Val(BufStatus_CS5(0, &H78)) * 65535
            tmpResult12 = CDbl(tmpResult22 + tmpResult21 + tmpResult5) * 3.7037037037037036E-08 * 1000000
            tmpString8 = ToHalfAdjust(tmpResult12 / 1000, 0)

            tmpResult10 = Val(BufStatus_CS5(0, &H7A))
            tmpResult11 = Val(BufStatus_CS5(0, &H7B)) * 256
            tmpResult9 = Val(BufStatus_CS5(0, &H7C)) * 65535
            tmpResult3 = CDbl(tmpResult10 + tmpResult11 + tmpResult9) * 3.7037037037037036E-08 * 1000000
            tmpString9 = ToHalfAdjust(tmpResult3 / 1000, 0)

            tmpResult32 = Val(BufStatus_CS5(0, &H7E))
            tmpResult31 = Val(BufStatus_CS5(0, &H7F)) * 256
            tmpResult2 = Val(BufStatus_CS5(0, &H80)) * 65535
            tmpResult1 = CDbl(tmpResult32 + tmpResult31 + tmpResult2) * 3.7037037037037036E-08 * 1000000
            tmpString10 = ToHalfAdjust(tmpResult1 / 1000, 0)

            ' A 13-bit value: the low byte plus 5 bits of register &H36 times 256, range 0 to
            ' 8191. It is shown as ms with no scaling, so &H10 and &H01 give "272ms".
            Para_Temp_1S7 = Val(BufStatus_CS5(0, &H35)) And &HFF
            Para_Temp_1S8 = (Val(BufStatus_CS5(0, &H36)) And &H1F) * 256
            Para_Temp_1S12 = Para_Temp_1S7 + Para_Temp_1S8
            ' Assigning the Single to a String gives its plain text, so a whole value such as 272
            ' becomes "272" with no decimals.
            tmpString12 = Para_Temp_1S12

            IN1_Detail_Para(8).Text = tmpString12 & "ms"

            tmpResult22 = Val(BufStatus_CS5(0, &H55))
            tmpResult12 = Val(BufStatus_CS5(0, &H56)) * 256
            tmpResult5 = Val(BufStatus_CS5(0, &H57)) * 65535
            ' Bit 0 of register &H58 adds 16777216 to the count. Bit 6 of the same register is read
            ' separately below.
            tmpResult21 = Val(BufStatus_CS5(0, &H58) And &H1) * 16777216
            tmpResult10 = CDbl(tmpResult22 + tmpResult12 + tmpResult5 + tmpResult21) * 3.7037037037037036E-08 * 1000000
            tmpString5 = ToHalfAdjust(tmpResult10 / 1000, 0)

            Para_Temp_1S11 = Val(BufStatus_CS5(0, &H58)) And &H40

            ' Bits 0, 2, 3 and 4 of register &H3D drive fields 9, 10, 11 and 12 in that order.
            Para_Temp_1S1 = (Val(BufStatus_CS5(0, &H3D)) And &H1)
            Para_Temp_1S2 = (Val(BufStatus_CS5(0, &H3D)) And &H2)
            Para_Temp_1S3 = (Val(BufStatus_CS5(0, &H3D)) And &H4)
            Para_Temp_1S4 = (Val(BufStatus_CS5(0, &H3D)) And &H8)
            Para_Temp_1S5 = (Val(BufStatus_CS5(0, &H3D)) And &H10)
            ' Each test reads the masked Integer as a Boolean, so any set bit counts as On. For
            ' example &H3D = &H19 sets bits 0, 3 and 4, so fields 9, 11 and 12 show "On" and field
            ' 10 shows "Off".
            If (Para_Temp_1S1) Then
                IN1_Detail_Para(9).Text = "On"
            Else
                IN1_Detail_Para(9).Text = "Off"
            End If
            If (Para_Temp_1S3) Then
                IN1_Detail_Para(10).Text = "On"
            Else
                IN1_Detail_Para(10).Text = "Off"
            End If
            If (Para_Temp_1S4) Then
                IN1_Detail_Para(11).Text = "On"
            Else
                IN1_Detail_Para(11).Text = "Off"
            End If
            If (Para_Temp_1S5) Then
                IN1_Detail_Para(12).Text = "On"
            Else
                IN1_Detail_Para(12).Text = "Off"
            End If

            ' BufStatus_CS6 pairs use the same 13-bit layout as registers &H35 and &H36: the low
            ' byte plus 5 bits times 256.
            Para_Temp_1S7 = Val(BufStatus_CS6(16)) And &HFF
            Para_Temp_1S8 = (Val(BufStatus_CS6(17)) And &H1F) * 256
            Para_Temp_1S9 = (Para_Temp_1S7 + Para_Temp_1S8)

            ' Indices 13 and 14 form a second 13-bit value in the same way; for example &HFF and
            ' &H1F give the maximum, 255 + 7936 = 8191.
            Para_Temp_1S13 = Val(BufStatus_CS6(13)) And &HFF
            Para_Temp_1S6 = (Val(BufStatus_CS6(14)) And &H1F) * 256
            Para_Temp_1S10 = (Para_Temp_1S13 + Para_Temp_1S6)
        End If

    End Sub
End Class
