' Refreshes input 1's status display from the shared Data_Byte array and, as a side effect,
' reconfigures the memory-position spinners of both inputs. When IN1_NO_DET_Error is set or
' GUI_Connect_OK is zero, every indicator is disabled and greyed and the info labels read "----".
' Otherwise, once INIT_DONE is nonzero, the info labels are filled from status bits and each
' indicator is coloured grey (inactive or masked), red (flagged) or pale green (clear). The
' memory-position section then switches both spinners between a frame range and a line range,
' guided by PanelLock and the Enabled_IN1/IN2 flags.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Sub Input1StatusDetail()

        ' This branch returns before the memory-position section, so spinner ranges, enabling and
        ' error labels keep whatever state the last connected refresh left.
        If (IN1_NO_DET_Error Or (GUI_Connect_OK = 0)) Then
            SDI_Main.IN1_Led_NoSync.Enabled = False
            SDI_Main.IN1_Led_NoSync.BackColor = SystemColors.Control

            SDI_Main.IN1_Led_VideoCRCError.Enabled = False
            SDI_Main.IN1_Led_VideoCRCError.BackColor = SystemColors.Control

            SDI_Main.IN1_Led_FreezeError.Enabled = False
            SDI_Main.IN1_Led_FreezeError.BackColor = SystemColors.Control

            SDI_Main.IN1_Led_ColorDetectionError.Enabled = False
            SDI_Main.IN1_Led_ColorDetectionError.BackColor = SystemColors.Control

            SDI_Main.IN1_Led_BlackError.Enabled = False
            SDI_Main.IN1_Led_BlackError.BackColor = SystemColors.Control

            SDI_Main.IN1_Led_NoEmbeddedAudio.Enabled = False
            SDI_Main.IN1_Led_NoEmbeddedAudio.BackColor = SystemColors.Control

            SDI_Main.IN1_Lbl_AudioCSParityError.Enabled = False
            SDI_Main.IN1_Lbl_AudioCSParityError.BackColor = SystemColors.Control

            SDI_Main.IN1_Lbl_AudioMuteError.Enabled = False
            SDI_Main.IN1_Lbl_AudioMuteError.BackColor = SystemColors.Control

            IN1_Lbl_II_VideoFromat.Text = "----"
            IN1_Lbl_II_AudioGrp1.Text = "----"
            IN1_Lbl_II_AudioGrp2.Text = "----"
            IN1_Lbl_II_AudioGrp3.Text = "----"
            IN1_Lbl_II_AudioGrp4.Text = "----"
            IN1_Lbl_II_VITC.Text = "----"
            IN1_Lbl_II_LTC.Text = "----"
        Else
            ' Until INIT_DONE is nonzero the method changes nothing at all, not even the enabling
            ' below, so the disabled look from a disconnected refresh stays.
            If INIT_DONE = 0 Then
                Exit Sub
            End If

            ' These Enabled lines set the form's own controls, while the colour lines use the
            ' SDI_Main prefix.
            IN1_Led_NoSync.Enabled = True
            IN1_Led_VideoCRCError.Enabled = True
            IN1_Led_FreezeError.Enabled = True
            IN1_Led_ColorDetectionError.Enabled = True
            IN1_Led_BlackError.Enabled = True
            IN1_Led_NoEmbeddedAudio.Enabled = True
            IN1_Lbl_AudioCSParityError.Enabled = True
            IN1_Lbl_AudioMuteError.Enabled = True

            ' Bit &H80 of byte &H12 gates every info label: when it is clear, all seven read
            ' "----" whatever the other bytes hold.
            If ((Data_Byte(&H12) And &H80) = 0) Then
                IN1_Lbl_II_VideoFromat.Text = "----"
                IN1_Lbl_II_AudioGrp1.Text = "----"
                IN1_Lbl_II_AudioGrp2.Text = "----"
                IN1_Lbl_II_AudioGrp3.Text = "----"
                IN1_Lbl_II_AudioGrp4.Text = "----"
                IN1_Lbl_II_VITC.Text = "----"
                IN1_Lbl_II_LTC.Text = "----"
            Else
                IN1_Lbl_II_VideoFromat.Text = GetVideoFormatString(Data_Byte(&H10))

                ' Bits &H10, &H20, &H40 and &H80 of byte &H2E map to audio groups 1 to 4; for
                ' example &H2E = &H50 shows groups 1 and 3 as Embedded and groups 2 and 4 as No
                ' Embedded.
                If ((Data_Byte(&H2E) And &H10) <> 0) Then
                    IN1_Lbl_II_AudioGrp1.Text = "Embedded"
                Else
                    IN1_Lbl_II_AudioGrp1.Text = "No Embedded"
                End If

                If ((Data_Byte(&H2E) And &H20) <> 0) Then
                    IN1_Lbl_II_AudioGrp2.Text = "Embedded"
                Else
                    IN1_Lbl_II_AudioGrp2.Text = "No Embedded"
                End If

                If ((Data_Byte(&H2E) And &H40) <> 0) Then
                    IN1_Lbl_II_AudioGrp3.Text = "Embedded"
                Else
                    IN1_Lbl_II_AudioGrp3.Text = "No Embedded"
                End If

                If ((Data_Byte(&H2E) And &H80) <> 0) Then
                    IN1_Lbl_II_AudioGrp4.Text = "Embedded"
                Else
                    IN1_Lbl_II_AudioGrp4.Text = "No Embedded"
                End If

                If ((Data_Byte(&H14) And &H8) <> 0) Then
                    IN1_Lbl_II_VITC.Text = "Embedded"
                Else
                    IN1_Lbl_II_VITC.Text = "No Embedded"
                End If

                If ((Data_Byte(&H20) And &H8) <> 0) Then
                    IN1_Lbl_II_LTC.Text = "Embedded"
                Else
                    IN1_Lbl_II_LTC.Text = "No Embedded"
                End If
            End If

            ' With bit 0 of byte &H464 clear, all eight indicators go grey and the blink timer
            ' runs; the detailed evaluation below happens only when that bit is set.
            If ((Data_Byte(&H464) And &H1) = 0) Then
                SDI_Main.IN1_Led_NoSync.BackColor = Color.Gray

                SDI_Main.IN1_Led_VideoCRCError.BackColor = Color.Gray

                SDI_Main.IN1_Led_FreezeError.BackColor = Color.Gray

                SDI_Main.IN1_Led_ColorDetectionError.BackColor = Color.Gray

                SDI_Main.IN1_Led_BlackError.BackColor = Color.Gray

                SDI_Main.IN1_Led_NoEmbeddedAudio.BackColor = Color.Gray

                SDI_Main.IN1_Lbl_AudioCSParityError.BackColor = Color.Gray

                SDI_Main.IN1_Lbl_AudioMuteError.BackColor = Color.Gray

                IN1_BP_BlinkTimer.Enabled = True

            Else
                IN1_BP_BlinkTimer.Enabled = False

                ' Each indicator follows the same pattern: a set bit 0 in its mask byte (odd
                ' offsets &H42F to &H437) forces grey; otherwise one status bit of byte &H12
                ' chooses red when set and pale green when clear.
                If ((Data_Byte(&H42F) And &H1) <> 0) Then
                    'No Sync
                    SDI_Main.IN1_Led_NoSync.BackColor = Color.Gray
                Else
                    If ((Data_Byte(&H12) And &H1) <> 0) Then
                        SDI_Main.IN1_Led_NoSync.BackColor = Color.Red
                    Else
                        SDI_Main.IN1_Led_NoSync.BackColor = Color.PaleGreen
                    End If

                End If

                ' The seven remaining indicators are evaluated only when No Sync is neither masked
                ' nor flagged; in either of those cases the Else branch below greys all of them.
                If ((Data_Byte(&H42F) And &H1) = 0) And ((Data_Byte(&H12) And &H1) = 0) Then
                    If ((Data_Byte(&H431) And &H1) <> 0) Then
                        'Video CRC part
                        SDI_Main.IN1_Led_VideoCRCError.BackColor = Color.Gray
                    Else
                        If ((Data_Byte(&H12) And &H2) <> 0) Then
                            SDI_Main.IN1_Led_VideoCRCError.BackColor = Color.Red
                        Else
                            SDI_Main.IN1_Led_VideoCRCError.BackColor = Color.PaleGreen
                        End If
                    End If

                    If ((Data_Byte(&H433) And &H1) <> 0) Then
                        'Freeze
                        SDI_Main.IN1_Led_FreezeError.BackColor = Color.Gray
                    Else
                        If ((Data_Byte(&H12) And &H4) <> 0) Then
                            SDI_Main.IN1_Led_FreezeError.BackColor = Color.Red
                        Else
                            SDI_Main.IN1_Led_FreezeError.BackColor = Color.PaleGreen
                        End If
                    End If

                    If ((Data_Byte(&H435) And &H1) <> 0) Then
                        'Color Detection
                        SDI_Main.IN1_Led_ColorDetectionError.BackColor = Color.Gray
                    Else
                        If ((Data_Byte(&H12) And &H8) <> 0) Then
                            SDI_Main.IN1_Led_ColorDetectionError.BackColor = Color.Red
                        Else
                            SDI_Main.IN1_Led_ColorDetectionError.BackColor = Color.PaleGreen
                        End If
                    End If

                    If ((Data_Byte(&H437) And &H1) <> 0) Then
                        'Black Error
                        SDI_Main.IN1_Led_BlackError.BackColor = Color.Gray
                    Else
                        If ((Data_Byte(&H12) And &H10) <> 0) Then
                            SDI_Main.IN1_Led_BlackError.BackColor = Color.Red
                        Else
                            SDI_Main.IN1_Led_BlackError.BackColor = Color.PaleGreen
                        End If
                    End If

                    ' Grey only when all four mask bits in the low nibble of &H439 are set; for
                    ' example &H439 = &H0F gives grey even if byte &H2E flags every group.
                    If ((Data_Byte(&H439) And &HF) = &HF) Then
                        'No Embedded Audio
                        SDI_Main.IN1_Led_NoEmbeddedAudio.BackColor = Color.Gray
                    Else
                        ' Red when any group whose mask bit in &H439 is clear has its matching
                        ' low-nibble bit in &H2E set; for example &H439 = &H0E with &H2E = &H01 is
                        ' red because group 1 is unmasked and flagged. The non-short-circuit
                        ' And/Or here operate on Booleans, so all terms are evaluated.
                        If ((((Data_Byte(&H439) And &H1) = 0) And ((Data_Byte(&H2E) And &H1) <> 0)) Or (((Data_Byte(&H439) And &H2) = 0) And ((Data_Byte(&H2E) And &H2) <> 0)) Or (((Data_Byte(&H439) And &H4) = 0) And ((Data_Byte(&H2E) And &H4) <> 0)) Or (((Data_Byte(&H439) And &H8) = 0) And ((Data_Byte(&H2E) And &H8) <> 0))) Then
                            SDI_Main.IN1_Led_NoEmbeddedAudio.BackColor = Color.Red
                        Else
                            SDI_Main.IN1_Led_NoEmbeddedAudio.BackColor = Color.PaleGreen
                        End If
                    End If

                    If ((Data_Byte(&H43B) And &HF) = &HF) Then
                        'Audio Checksum
                        SDI_Main.IN1_Lbl_AudioCSParityError.BackColor = Color.Gray
                    Else
                        ' Mask bits 0 to 3 of &H43B pair with the low nibbles of bytes &H26, &H27,
                        ' &H28 and &H29 in order; any unmasked byte with a nonzero low nibble
                        ' turns the indicator red.
                        If ((((Data_Byte(&H43B) And &H1) = 0) And ((Data_Byte(&H26) And &HF) <> 0)) Or (((Data_Byte(&H43B) And &H2) = 0) And ((Data_Byte(&H27) And &HF) <> 0)) Or (((Data_Byte(&H43B) And &H4) = 0) And ((Data_Byte(&H28) And &HF) <> 0)) Or (((Data_Byte(&H43B) And &H8) = 0) And ((Data_Byte(&H29) And &HF) <> 0))) Then
                            SDI_Main.IN1_Lbl_AudioCSParityError.BackColor = Color.Red
                        Else
                            SDI_Main.IN1_Lbl_AudioCSParityError.BackColor = Color.PaleGreen
                        End If
                    End If

                    If ((Data_Byte(&H43D) And &HFF) = &HFF) Then
                        'Odd audio channels in detect pair 1~8
                        SDI_Main.IN1_Lbl_AudioMuteError.BackColor = Color.Gray
                    Else
                        ' All eight bits of &H43D are masks: bits 0 to 3 pair with bits &H10 to
                        ' &H80 of byte &H26, and bits 4 to 7 with the same bits of byte &H27. For
                        ' example &H43D = &HFE with &H26 = &H10 is red.
                        If ((((Data_Byte(&H43D) And &H1) = 0) And ((Data_Byte(&H26) And &H10) <> 0)) Or (((Data_Byte(&H43D) And &H2) = 0) And ((Data_Byte(&H26) And &H20) <> 0)) Or (((Data_Byte(&H43D) And &H4) = 0) And ((Data_Byte(&H26) And &H40) <> 0)) Or (((Data_Byte(&H43D) And &H8) = 0) And ((Data_Byte(&H26) And &H80) <> 0)) Or (((Data_Byte(&H43D) And &H10) = 0) And ((Data_Byte(&H27) And &H10) <> 0)) Or (((Data_Byte(&H43D) And &H20) = 0) And ((Data_Byte(&H27) And &H20) <> 0)) Or (((Data_Byte(&H43D) And &H40) = 0) And ((Data_Byte(&H27) And &H40) <> 0)) Or (((Data_Byte(&H43D) And &H80) = 0) And ((Data_Byte(&H27) And &H80) <> 0))) Then
                            SDI_Main.IN1_Lbl_AudioMuteError.BackColor = Color.Red
                        Else
                            SDI_Main.IN1_Lbl_AudioMuteError.BackColor = Color.PaleGreen
                        End If
                    End If
                Else
                    'Video CRC part
                    SDI_Main.IN1_Led_VideoCRCError.BackColor = Color.Gray

                    SDI_Main.IN1_Led_FreezeError.BackColor = Color.Gray

                    SDI_Main.IN1_Led_ColorDetectionError.BackColor = Color.Gray

                    SDI_Main.IN1_Led_BlackError.BackColor = Color.Gray

                    SDI_Main.IN1_Led_NoEmbeddedAudio.BackColor = Color.Gray

                    SDI_Main.IN1_Lbl_AudioCSParityError.BackColor = Color.Gray

                    SDI_Main.IN1_Lbl_AudioMuteError.BackColor = Color.Gray
                End If
            End If

            ' Bit 0 of byte &H428 picks the mode: clear means frame positions (range 1 to 21, unit
            ' "frm"), set means line positions (range 20 to 1125, unit "line").
            If ((Data_Byte(&H428) And &H1) = 0) Then

                If (PanelLock = False) Then
                    'Panel didn't lock, using sample for memory position
                    If ((Data_Byte(&H426) >= 1) And (Data_Byte(&H426) <= 3)) Then
                        Select Case ((Data_Byte(&H73) And &H1) = 1)
                            Case False
                                IN1_Nud_MemoryPosition.Enabled = True
                                IN2_Nud_MemoryPosition.Enabled = False

                            Case True
                                IN1_Nud_MemoryPosition.Enabled = False
                                IN2_Nud_MemoryPosition.Enabled = True

                        End Select
                    ElseIf (Data_Byte(&H426) = 0) Then
                        IN1_Nud_MemoryPosition.Enabled = True
                        IN2_Nud_MemoryPosition.Enabled = True
                    End If
                End If

                '將reference的數值還原
                If (Not (IN1_Nud_MemoryPosition.Maximum = 21)) Then

                    ' The range is rewritten only when the maximum is not already 21, so repeated
                    ' calls in frame mode leave it alone. A NumericUpDown clamps its Value into a
                    ' new range, so a line count above 21 becomes 21 here.
                    IN1_Nud_MemoryPosition.Minimum = 1
                    IN1_Nud_MemoryPosition.Maximum = 21

                    IN2_Nud_MemoryPosition.Minimum = 1
                    IN2_Nud_MemoryPosition.Maximum = 21

                End If

                IN1_Lbl_MemPosition.Text = "frm"
                IN2_Lbl_MemPosition.Text = "frm"
                ' Both delay-time masks are hidden in frame mode; only line mode shows one of
                ' them.
                lbl_In1_DelayTimeMask.Visible = False
                lbl_In2_DelayTimeMask.Visible = False

                Dim mp1 As Integer
                ' When this flag is False the spinner is not refreshed from the device and keeps
                ' its current value.
                If (Enabled_IN1_Nud_MemoryPosition = True) Then
                    ' Decimal 47 is the same byte as &H2F tested below: its low five bits give a
                    ' position from 0 to 31, and bit &H80 is the error flag. For example &H9A
                    ' gives 26, which is above 21, so the spinner keeps its value and the error
                    ' label is shown.
                    mp1 = (Data_Byte(47) And &H1F)
                    If (mp1 < IN1_Nud_MemoryPosition.Minimum) Then
                        mp1 = (IN1_Nud_MemoryPosition.Value)
                    ElseIf (mp1 > IN1_Nud_MemoryPosition.Maximum) Then
                        mp1 = (IN1_Nud_MemoryPosition.Value)
                    End If


                    ' An out-of-range reading was replaced with the current Value above, so in
                    ' that case this comparison is false and the spinner is not written.
                    If (IN1_Nud_MemoryPosition.Value <> mp1) Then
                        IN1_Nud_MemoryPosition.Value = mp1
                    End If
                End If

                Dim mp2 As Integer
                If (Enabled_IN2_Nud_MemoryPosition = True) Then
                    ' Byte &H5F does the same for input 2: position in the low five bits and an
                    ' error flag in bit &H80.
                    mp2 = (Data_Byte(&H5F) And &H1F)
                    If (mp2 < IN2_Nud_MemoryPosition.Minimum) Then
                        mp2 = (IN2_Nud_MemoryPosition.Value)
                    ElseIf (mp2 > IN2_Nud_MemoryPosition.Maximum) Then
                        mp2 = (IN2_Nud_MemoryPosition.Value)
                    End If

                    If (IN2_Nud_MemoryPosition.Value <> mp2) Then
                        IN2_Nud_MemoryPosition.Value = mp2
                    End If
                End If

                If ((Data_Byte(&H2F) And &H80) <> 0) Then
                    MemoryPositionError1.Visible = True
                Else
                    MemoryPositionError1.Visible = False
                End If

                If ((Data_Byte(&H5F) And &H80) <> 0) Then
                    MemoryPositionError2.Visible = True
                Else
                    MemoryPositionError2.Visible = False
                End If

            Else
                'Panel did lock, using line for memory position

                MemoryPositionError1.Visible = False
                MemoryPositionError2.Visible = False

                ' Testing Minimum = 20 switches the range only once after a mode change. Setting
                ' Minimum first to 20 clamps any frame value from 1 to 21 up to 20.
                If (Not IN1_Nud_MemoryPosition.Minimum = 20) Then
                    IN1_Nud_MemoryPosition.Minimum = 20
                    IN1_Nud_MemoryPosition.Maximum = 1125

                    IN2_Nud_MemoryPosition.Minimum = 20
                    IN2_Nud_MemoryPosition.Maximum = 1125
                End If

                If (PanelLock = False) Then
                    ' Byte &H42C selects which single spinner is editable; the other input's
                    ' delay-time mask is shown over its spinner. With PanelLock set, both spinners
                    ' are disabled and the masks keep their previous visibility.
                    If (Data_Byte(&H42C) = 0) Then
                        IN1_Nud_MemoryPosition.Enabled = True
                        IN2_Nud_MemoryPosition.Enabled = False
                        lbl_In1_DelayTimeMask.Visible = False
                        lbl_In2_DelayTimeMask.Visible = True
                    Else
                        IN1_Nud_MemoryPosition.Enabled = False
                        IN2_Nud_MemoryPosition.Enabled = True
                        lbl_In1_DelayTimeMask.Visible = True
                        lbl_In2_DelayTimeMask.Visible = False
                    End If
                Else
                    IN1_Nud_MemoryPosition.Enabled = False
                    IN2_Nud_MemoryPosition.Enabled = False
                End If

                IN1_Lbl_MemPosition.Text = "line"
                IN2_Lbl_MemPosition.Text = "line"
                Dim mp1 As Integer
                If (Enabled_IN1_Nud_MemoryPosition = True) Then
                    ' The line position is a big-endian 16-bit value with the high byte at &H30
                    ' and the low byte at &H31; for example &H04 and &H65 give 1024 + 101 = 1125,
                    ' the upper limit.
                    mp1 = Data_Byte(&H30)
                    mp1 = (mp1 << 8) + Data_Byte(&H31)
                    If (mp1 < IN1_Nud_MemoryPosition.Minimum) Then
                        mp1 = (IN1_Nud_MemoryPosition.Value)
                    ElseIf (mp1 > IN1_Nud_MemoryPosition.Maximum) Then
                        mp1 = (IN1_Nud_MemoryPosition.Value)
                    End If


                    If (IN1_Nud_MemoryPosition.Value <> mp1) Then
                        IN1_Nud_MemoryPosition.Value = mp1
                    End If
                End If

                Dim mp2 As Integer
                If (Enabled_IN2_Nud_MemoryPosition = True) Then
                    ' Input 2's line position uses the same layout, with bytes &H60 and &H61.
                    mp2 = Data_Byte(&H60)
                    mp2 = (mp2 << 8) + Data_Byte(&H61)
                    If (mp2 < IN2_Nud_MemoryPosition.Minimum) Then
                        mp2 = (IN2_Nud_MemoryPosition.Value)
                    ElseIf (mp2 > IN2_Nud_MemoryPosition.Maximum) Then
                        mp2 = (IN2_Nud_MemoryPosition.Value)
                    End If

                    If (IN2_Nud_MemoryPosition.Value <> mp2) Then
                        IN2_Nud_MemoryPosition.Value = mp2
                    End If
                End If

            End If
        End If

    End Sub

End Class
