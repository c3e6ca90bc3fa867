Option Compare Text
Option Explicit On

''' <summary>
''' Moves device status into the settings screen and builds the SETUP text sent back from it.
''' </summary>
Module BasFuncSetting
    ''' <summary>
    ''' Fills the settings screen from the device status buffers BufStatus_CS6, BufStatus_CS5 and
    ''' BufStatus_CS5_Other, plus the tally colour from the INI file. It also sets the shared values
    ''' SeamlessMode, AutoRtnOnOff, IdentitySet, FPGA_FLAG, TallyColor, Old_ReturnTime and
    ''' Old_DlyOffset, which FuncSet_Set reads or rewrites. Each option decodes the same bits that
    ''' FuncSet_Set encodes into its SETUP lines, so a change to a bit here must be matched there.
    ''' </summary>
    Public Sub FuncSetting_Init()
        ' Indices 0 to 7 get single-bit masks from 0x01 to 0x80. Indices 8 to 16 stay 0.
        Dim arrayLong(16) As Long
        Dim nCounter_bit As Integer
        Dim nCounter_Sw As Integer
        Dim nTemp As Integer
        Dim nStoreSdh As Integer
        Dim strStoreSdhView As String

        Dim nDelayOffset As Integer
        Dim nTemp_Param As Integer
        Dim nTemp_Lower As Integer
        Dim nTemp_Upper As Integer
        Dim nDelayOffsetView As String

        Dim strVerFIRM As String
        Dim strVerFIRM_Edition As String

        Dim strVerSOFT As String
        Dim strVerSOFT_Edition As String


        Dim nTempSDH As Short
        Dim nSDH_Param As Short

        arrayLong(0) = &H1
        arrayLong(1) = &H2
        arrayLong(2) = &H4
        arrayLong(3) = &H8
        arrayLong(4) = &H10
        arrayLong(5) = &H20
        arrayLong(6) = &H40
        arrayLong(7) = &H80

        ''----------------Auto/Manual Move----
        FuncSet.Txt_SNMP_LC.Text = ""

        ' The low two bits give the mode: 1 Auto, 2 Auto-A, 3 Auto-B. Any other value leaves the
        ' mode buttons as they were.
        Sgl_ModeStatus = Val(BufStatus_CS6(12)) And &H3
        ' Bit 7 of byte 11 reduced to 0 or 1; Auto-A and Auto-B are shown only when it is 1.
        FPGA_FLAG = (Val(BufStatus_CS6(11)) And &H80) / &H80

        ' A mode value of 0 checks no button. A value of 2 or 3 with FPGA_FLAG at 0 also checks
        ' none, so the button checked earlier stays.
        If Sgl_ModeStatus = 1 Then
            FuncSet.Btn_Auto.Checked = True
        ElseIf Sgl_ModeStatus = 2 And FPGA_FLAG = 1 Then
            FuncSet.Btn_Auto_A.Checked = True
        ElseIf Sgl_ModeStatus = 3 And FPGA_FLAG = 1 Then
            FuncSet.Btn_Auto_B.Checked = True
        End If
        ''----------------Seamless Move----
        If (BufStatus_CS6(2) And &H10) = &H10 Then
            ' Bit 4 (0x10) of status byte 2 is the seamless flag. FuncSet_Set writes 0x10 back
            ' into BufSetup_CS6(2) for the same choice.
            FuncSet.Btn_Seamless.Checked = True
            SeamlessMode = 1
        Else
            FuncSet.Btn_NonSeamless.Checked = True
            SeamlessMode = 0
        End If
        ''----------------SWITCHING ON DELAY Adjust SET Move----
        If BufStatus_CS5_Other(1198) = 1 Then
            FuncSet.Btn_SwitchingOnDlyAdj_OK.Checked = True
        Else
            FuncSet.Btn_SwitchingOnDlyAdj_NG.Checked = True
        End If
        ''----------------OUTPUT(OUT1/OUT2) TS SELECT Move----
        If (BufStatus_CS5_Other(1027) And &H1) = &H1 Then
            FuncSet.Btn_OUT1_OutIN1.Checked = True
        ElseIf (BufStatus_CS5_Other(1027) And &H2) = &H2 Then
            FuncSet.Btn_OUT1_OutIN2.Checked = True
        Else
            FuncSet.Btn_OUT1_OutSelect.Checked = True
        End If

        ' Same decoding as OUT1, for byte 1028. FuncSet_Set writes the result to BufSetup_INT(20).
        If (BufStatus_CS5_Other(1028) And &H1) = &H1 Then
            FuncSet.Btn_OUT2_OutIN1.Checked = True
        ElseIf (BufStatus_CS5_Other(1028) And &H2) = &H2 Then
            FuncSet.Btn_OUT2_OutIN2.Checked = True
        Else
            FuncSet.Btn_OUT2_OutSelect.Checked = True
        End If
        ''----------------OutPut Packet Size Move----
        If (BufStatus_CS6(27) And (&H2)) <> 0 Then
            FuncSet.Btn_OutPktSize_IN.Checked = False
            FuncSet.Btn_OutPktSize_188.Checked = False
            FuncSet.Btn_OutPktSize_204.Checked = True
        ElseIf (BufStatus_CS6(27) And (&H1)) <> 0 Then
            FuncSet.Btn_OutPktSize_IN.Checked = False
            FuncSet.Btn_OutPktSize_188.Checked = True
            FuncSet.Btn_OutPktSize_204.Checked = False
        Else
            FuncSet.Btn_OutPktSize_IN.Checked = True
            FuncSet.Btn_OutPktSize_188.Checked = False
            FuncSet.Btn_OutPktSize_204.Checked = False
        End If
        ''----------------AUTO RETURN Move----
        If (BufStatus_CS5_Other(1029) And &H1) <> 0 Then
            ' Bit 0 of byte 1029 is on or off and bit 1 is the IN2 priority. This is the same 0 to
            ' 3 layout FuncSet_Set builds in BufSetup_INT(21).
            FuncSet.Btn_AutoRtn_ON.Checked = True
            AutoRtnOnOff = 1
        Else
            FuncSet.Btn_AutoRtn_OFF.Checked = True
            AutoRtnOnOff = 0
        End If

        If (BufStatus_CS5_Other(1029) And &H2) <> 0 Then
            FuncSet.Btn_AutoRtn_PrIN2.Checked = True
        Else
            FuncSet.Btn_AutoRtn_PrIN1.Checked = True
        End If

        ' Only the low four bits are kept, so the time is 0 to 15.
        FuncSet.Txt_ReturnTime.Text = (BufStatus_CS5_Other(1030) And &HF)
        ' Keeps the value shown at load time. FuncSet_Set overwrites it with the value it sends.
        Old_ReturnTime = FuncSet.Txt_ReturnTime.Text

        ''----------------Delay Offset Move----
        nStoreSdh = CInt(Val(BufStatus_CS5(0, 53))) + CInt(Val(BufStatus_CS5(0, 54) * &H100))
        ' The offset joins byte 53 as the low byte and byte 54 as the high byte, e.g. 0x10 and
        ' 0x01 give 16 + 1 * 256 = 272. Here Old_DlyOffset gets the text form, while FuncSet_Set
        ' later stores the number.
        strStoreSdhView = nStoreSdh
        FuncSet.Txt_DlyOffset.Text = strStoreSdhView
        Old_DlyOffset = strStoreSdhView

        ''----------------KEY LOCK Set----
        If (BufStatus_CS5_Other(1025) And &H1) <> 0 Then
            ' Bit 0 of byte 1025 is the key lock. FuncSet_Set sends it as BufSetup_INT(17).
            FuncSet.Btn_KeyLock_ON.Checked = True
        Else
            FuncSet.Btn_KeyLock_OFF.Checked = True
        End If
        ''----------------IDENTITY Move----
        If (BufStatus_CS6(2) And &H2) <> 0 Then
            ' Identity is bit 1 (0x2) of the same status byte 2 that holds the seamless bit.
            FuncSet.Btn_Ident_ON.Checked = True
            IdentitySet = 1
        Else
            FuncSet.Btn_Ident_OFF.Checked = True
            IdentitySet = 0
        End If

        ''----------------OVERWRITE Move----
        If (BufStatus_CS5_Other(1196) And &H1) <> 0 Then
            ' Bits 0, 1 and 2 of byte 1196 are the OUT, IN1 and IN2 overwrites. They match the 1,
            ' 2 and 4 that FuncSet_Set sums into BufSetup_INT(188).
            FuncSet.Chk_OUT_OverWriteON.Checked = True
        Else
            FuncSet.Chk_OUT_OverWriteOFF.Checked = True
        End If

        If (BufStatus_CS5_Other(1196) And &H2) <> 0 Then
            FuncSet.Chk_IN1_OverWriteON.Checked = True
        Else
            FuncSet.Chk_IN1_OverWriteOFF.Checked = True
        End If

        If (BufStatus_CS5_Other(1196) And &H4) <> 0 Then
            FuncSet.Chk_IN2_OverWriteON.Checked = True
        Else
            FuncSet.Chk_IN2_OverWriteOFF.Checked = True
        End If
        ''----------------TALLY COLOR Move----
        TallyColor = BasIniFunc.GetIniInt("80SDICS_IniFile", "TallyColor", IniFile)
        ' The colour comes from the INI file, not the device. 0 is red, 1 is green, and any other
        ' stored value shows umber.
        If TallyColor = 0 Then
            FuncSet.Btn_TallyRed.Checked = True
        ElseIf TallyColor = 1 Then
            FuncSet.Btn_TallyGreen.Checked = True
        Else
            FuncSet.Btn_TallyUmber.Checked = True
        End If
        ''----------------FIRMWARE VERSION Move----
        strVerFIRM_Edition = Format(BufStatus_CS5(0, 69), "00")
        strVerFIRM = BufStatus_CS5(0, 70)

        ' Firmware takes its major number from row 0 byte 70 and its edition from byte 69. Both
        ' show only when GUI_Connect_OK is nonzero; otherwise the label shows dashes.
        If GUI_Connect_OK = 0 Then
            FuncSet.Lbl_VerFIRM.Text = "----"
        Else
            FuncSet.Lbl_VerFIRM.Text = "Ver." + strVerFIRM + "." + strVerFIRM_Edition
        End If
        ''----------------SOFT VERSION Move----
        strVerSOFT_Edition = Format(BufStatus_CS5_Other(793), "00")
        strVerSOFT = BufStatus_CS5_Other(794)

        ' Software takes its major number from byte 794 and its edition from byte 793, with the
        ' same connection test as firmware.
        If GUI_Connect_OK = 0 Then
            FuncSet.Lbl_VerSOFT.Text = "----"
        Else
            FuncSet.Lbl_VerSOFT.Text = "Ver." + strVerSOFT + "." + strVerSOFT_Edition
        End If
        ''-----------------
        FuncSet.Lbl_VerGUI.Text = "Ver.1.04"
        ''-----------------

    End Sub

    ''' <summary>
    ''' Returns the SETUP lines to send, or an empty string when a restriction check sets TX_Error.
    ''' </summary>
    Public Function FuncSet_Set() As String
        ' Cleared first so that only a nonzero value left by the three restriction calls below
        ' blocks the SETUP text. A value left over from an earlier call cannot block it.
        TX_Error = 0

        Call FuncSetup_Input_restriction_A()
        Call FuncSetup_Input_restriction_B()
        Call FuncSetup_Input_restriction_C()

        Dim sText As String
        Dim sTextFront As String
        Dim sTextSNMP As String
        Dim sTextBack As String
        Dim A_Block_Temp As String

        If TX_Error = 0 Then
            ''SETUP,0x18001004
            BufSetup_CS6(2) = 0
            BufSetup_CS6(27) = 0

            BufSetup_INT(17) = 0
            BufSetup_INT(19) = 0
            BufSetup_INT(20) = 0
            BufSetup_INT(21) = 0
            BufSetup_INT(22) = 0
            BufSetup_INT(23) = 0          ''Add 20141118  
            BufSetup_INT(188) = 0   ''Add 20141216
            BufSetup_INT(190) = 0    ''Add 20141128
            '-----------------------------------------------
            If FuncSet.Btn_Auto.Checked = True Then
                ' If none of the three mode buttons is checked, AutoModeStatus keeps its previous
                ' value, and the mode command below uses that value.
                AutoModeStatus = 0
            ElseIf FuncSet.Btn_Auto_A.Checked = True Then
                AutoModeStatus = 1
            ElseIf FuncSet.Btn_Auto_B.Checked = True Then
                AutoModeStatus = 2
            End If

            If FuncSet.Btn_Seamless.Checked = True Then
                ' This assignment must come before the identity step, which adds 0x2. Placed
                ' later, it would wipe the identity bit, e.g. seamless plus identity must give
                ' 0x12, not 0x10.
                BufSetup_CS6(2) = &H10
                SeamlessMode = 1
            Else
                BufSetup_CS6(2) = BufSetup_CS6(2)
                SeamlessMode = 0
            End If
            
            ' Only OK sets 1. NG leaves the 0 written above.
            If FuncSet.Btn_SwitchingOnDlyAdj_OK.Checked = True Then
                BufSetup_INT(190) = 1
            End If
            If FuncSet.Btn_OUT1_OutIN1.Checked = True Then
                BufSetup_INT(19) = 1
            ElseIf FuncSet.Btn_OUT1_OutIN2.Checked = True Then
                BufSetup_INT(19) = 2
            Else
                BufSetup_INT(19) = 0
            End If

            If FuncSet.Btn_OUT2_OutIN1.Checked = True Then
                BufSetup_INT(20) = 1
            ElseIf FuncSet.Btn_OUT2_OutIN2.Checked = True Then
                BufSetup_INT(20) = 2
            Else
                BufSetup_INT(20) = 0
            End If

            ' 0, 1 and 2 here match the bits Init reads from status byte 27: none for IN, 0x1 for
            ' 188 and 0x2 for 204.
            If FuncSet.Btn_OutPktSize_188.Checked = True Then
                BufSetup_CS6(27) = 1
            ElseIf FuncSet.Btn_OutPktSize_204.Checked = True Then
                BufSetup_CS6(27) = 2
            Else 'IN
                BufSetup_CS6(27) = 0
            End If

            ' Starts at 0 from the reset. ON adds 1 here, and priority IN2 adds 2 in the next
            ' step.
            If FuncSet.Btn_AutoRtn_ON.Checked = True Then
                BufSetup_INT(21) = 1
            End If
            If FuncSet.Btn_AutoRtn_PrIN2.Checked = True Then
                ' Gives 0 to 3, e.g. ON with priority IN2 sends 3.
                BufSetup_INT(21) = 2 + BufSetup_INT(21)
            End If

            ' The return time box text is converted to the number sent. Init fills it with 0 to
            ' 15.
            BufSetup_INT(22) = FuncSet.Txt_ReturnTime.Text
            BufSetup_INT(23) = 0    ''Add 20141118
            Old_ReturnTime = FuncSet.Txt_ReturnTime.Text

            If FuncSet.Btn_KeyLock_ON.Checked = True Then
                BufSetup_INT(17) = 1
            End If

            If FuncSet.Btn_Ident_ON.Checked = True Then
                ' Adds to whatever the seamless step left, giving 0x0, 0x2, 0x10 or 0x12.
                BufSetup_CS6(2) = (BufSetup_CS6(2)) + &H2
                IdentitySet = 1
            Else
                BufSetup_CS6(2) = BufSetup_CS6(2)
                IdentitySet = 0
            End If
            ''''---------Overwrite Set Add 20141216------------
            If FuncSet.Chk_OUT_OverWriteON.Checked = True Then
                BufSetup_INT(188) = 1
            End If
            If FuncSet.Chk_IN1_OverWriteON.Checked = True Then
                ' Bits are summed, e.g. all three overwrites on gives 1 + 2 + 4 = 7.
                BufSetup_INT(188) = BufSetup_INT(188) + 2
            End If
            If FuncSet.Chk_IN2_OverWriteON.Checked = True Then
                BufSetup_INT(188) = BufSetup_INT(188) + 4
            End If
            '''-------------------------------------------------
            If FuncSet.Btn_TallyRed.Checked = True Then
                TallyColor = 0
            End If
            If FuncSet.Btn_TallyGreen.Checked = True Then
                TallyColor = 1
            End If
            If FuncSet.Btn_TallyUmber.Checked = True Then
                TallyColor = 2
            End If
            ' Tally colour is only saved locally and never appears in the SETUP text.
            WriteIniString("80SDICS_IniFile", "TallyColor", CStr(TallyColor), IniFile)
            ''-----------------------
            BufSetup_CS5(0, 53) = 0
            BufSetup_CS5(0, 54) = 0
            BufSetup_CS5(1, 53) = 0
            BufSetup_CS5(1, 54) = 0

            Dim nStoreSdh As Integer
            Dim nStoreSdh_High As Integer
            Dim nStoreSdh_Low As Integer
            ''Set Value
            nStoreSdh = Val(FuncSet.Txt_DlyOffset.Text)
            ' Splits the offset into bytes, e.g. 4660 gives low 0x34 and high 0x12.
            nStoreSdh_Low = nStoreSdh Mod &H100
            nStoreSdh_High = nStoreSdh \ &H100
            BufSetup_CS5(0, 53) = nStoreSdh_Low
            BufSetup_CS5(0, 54) = nStoreSdh_High
            ' The slave copy gets the same bytes as the master.
            BufSetup_CS5(1, 53) = nStoreSdh_Low    ''Slave
            BufSetup_CS5(1, 54) = nStoreSdh_High   ''Slave
            ' Stored as a number here, although Init stores the text form.
            Old_DlyOffset = nStoreSdh

            ' Hex adds no leading zeros, so 5 is sent as "0x5".
            sTextFront = "SETUP,0x14000035,0x" + Hex(BufSetup_CS5(0, 53)) + vbCrLf + _
                         "SETUP,0x14000036,0x" + Hex(BufSetup_CS5(0, 54)) + vbCrLf + _
                         "SETUP,0x14000135,0x" + Hex(BufSetup_CS5(1, 53)) + vbCrLf + _
                         "SETUP,0x14000136,0x" + Hex(BufSetup_CS5(1, 54)) + vbCrLf + _
                         "SETUP,0x18001004,0x" + Hex(BufSetup_CS6(2)) + vbCrLf + _
                         "SETUP,0x18001036,0x" + Hex(BufSetup_CS6(27)) + vbCrLf + _
                         "SETUP,17," + CStr(BufSetup_INT(17)) + vbCrLf + _
                         "SETUP,19," + CStr(BufSetup_INT(19)) + vbCrLf + _
                         "SETUP,20," + CStr(BufSetup_INT(20)) + vbCrLf + _
                         "SETUP,21," + CStr(BufSetup_INT(21)) + vbCrLf + _
                         "SETUP,22," + CStr(BufSetup_INT(22)) + vbCrLf + _
                         "SETUP,23," + CStr(BufSetup_INT(23)) + vbCrLf + _
                         "SETUP,188," + CStr(BufSetup_INT(188)) + vbCrLf + _
                         "SETUP,190," + CStr(BufSetup_INT(190)) + vbCrLf

            ' Built only after the register lines, so the SNMP line always comes last in the
            ' returned text.
            sTextSNMP = ""
            ' Init clears this box, so it holds only what was typed since the screen was loaded.
            A_Block_Temp = FuncSet.Txt_SNMP_LC.Text
            ' This line is always appended, even when the box is empty.
            sTextSNMP = "SNMP_OPTION_CODE " + A_Block_Temp + vbCrLf
            sText = sTextFront + sTextSNMP

        Else
            ' An empty return tells the caller that a restriction check failed.
            sText = ""
        End If
        ' The mode command is sent straight away instead of being returned, and it runs even when
        ' TX_Error is set. Nothing is sent while the main screen is in Manual.
        If SDI_Main.Btn_Mode.Text = "Manual" Then
        ElseIf AutoModeStatus = 0 Then
            ' AutoModeStatus 0, 1 and 2 map to 0x01, 0x02 and 0x03, the same values read from
            ' status byte 12.
            SendStringDataMain("SETUP,0x18001018,0x01" + vbCrLf, WindowName)
        ElseIf AutoModeStatus = 1 And FPGA_FLAG = 1 Then
            ' Auto-A and Auto-B are sent only when FPGA_FLAG from the last Init is 1, the same
            ' condition under which Init shows them.
            SendStringDataMain("SETUP,0x18001018,0x02" + vbCrLf, WindowName)
        ElseIf AutoModeStatus = 2 And FPGA_FLAG = 1 Then
            SendStringDataMain("SETUP,0x18001018,0x03" + vbCrLf, WindowName)
        End If

        ' Holds either the full SETUP and SNMP text or an empty string. The mode command above has
        ' already gone out separately in both cases.
        Return sText
    End Function

End Module
