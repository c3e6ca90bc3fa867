Option Explicit On

''' <summary>
''' Moves the SNMP settings between the setup buffer BufSetup_INT and the SNMP form. Slots 95 to 110
''' hold the trap addresses, 111 onward the community name, 175 to 180 the user bits and 183 the
''' trap flags.
''' </summary>
Module BasSnmpFunc

    '####===================================
    '#### SNMP 開始処理
    '####===================================
    Sub SNMP_Init()
        ' SNMP_Init copies the buffer into the form. It also records Old_SNMP_IP1 to Old_SNMP_IP4
        ' and Community, which SNMP_Set uses to put back bad input, so it must run before SNMP_Set
        ' has anything to restore. bit has 17 entries, but only indexes 0 to 7 are filled and
        ' read, and each holds 2 to the power of its index, the mask for one bit.
        Dim bit(16) As Long
        Dim cnt As Integer

        ' The masks cover bits 0 to 7 only, so for a slot value above 255 only the low eight bits
        ' show on the form.
        bit(0) = 1
        bit(1) = 2
        bit(2) = 4
        bit(3) = 8
        bit(4) = 16
        bit(5) = 32
        bit(6) = 64
        bit(7) = 128


        '## SNMPﾕｰｻﾞｰ設定
        SNMP_LoadFlag = 0
        ' Each box follows one bit: the slot is masked and compared with that mask value. For a
        ' stored 133, And 4 gives 4 so Bit2 is checked, and And 2 gives 0 so Bit1 is cleared.
        If (BufSetup_INT(175) And bit(0)) = 1 Then
            SNMP.Chk_SNMP1_Bit0.Checked = True
        Else
            SNMP.Chk_SNMP1_Bit0.Checked = False
        End If
        If (BufSetup_INT(175) And bit(1)) = 2 Then
            SNMP.Chk_SNMP1_Bit1.Checked = True
        Else
            SNMP.Chk_SNMP1_Bit1.Checked = False
        End If
        If (BufSetup_INT(175) And bit(2)) = 4 Then
            SNMP.Chk_SNMP1_Bit2.Checked = True
        Else
            SNMP.Chk_SNMP1_Bit2.Checked = False
        End If
        If (BufSetup_INT(175) And bit(3)) = 8 Then
            SNMP.Chk_SNMP1_Bit3.Checked = True
        Else
            SNMP.Chk_SNMP1_Bit3.Checked = False
        End If
        If (BufSetup_INT(175) And bit(4)) = 16 Then
            SNMP.Chk_SNMP1_Bit4.Checked = True
        Else
            SNMP.Chk_SNMP1_Bit4.Checked = False
        End If
        If (BufSetup_INT(175) And bit(5)) = 32 Then
            SNMP.Chk_SNMP1_Bit5.Checked = True
        Else
            SNMP.Chk_SNMP1_Bit5.Checked = False
        End If
        If (BufSetup_INT(175) And bit(6)) = 64 Then
            SNMP.Chk_SNMP1_Bit6.Checked = True
        Else
            SNMP.Chk_SNMP1_Bit6.Checked = False
        End If
        If (BufSetup_INT(175) And bit(7)) = 128 Then
            SNMP.Chk_SNMP1_Bit7.Checked = True
        Else
            SNMP.Chk_SNMP1_Bit7.Checked = False
        End If
        '
        If (BufSetup_INT(176) And bit(0)) = 1 Then
            ' Slots 175 to 180 feed user rows 1 to 6 in order, and bit n of a slot always drives
            ' the box named Bitn, so a stored 6 in slot 176 checks Bit1 and Bit2 of the second
            ' row.
            SNMP.Chk_SNMP2_Bit0.Checked = True
        Else
            SNMP.Chk_SNMP2_Bit0.Checked = False
        End If
        If (BufSetup_INT(176) And bit(1)) = 2 Then
            SNMP.Chk_SNMP2_Bit1.Checked = True
        Else
            SNMP.Chk_SNMP2_Bit1.Checked = False
        End If
        If (BufSetup_INT(176) And bit(2)) = 4 Then
            SNMP.Chk_SNMP2_Bit2.Checked = True
        Else
            SNMP.Chk_SNMP2_Bit2.Checked = False
        End If
        If (BufSetup_INT(176) And bit(3)) = 8 Then
            SNMP.Chk_SNMP2_Bit3.Checked = True
        Else
            SNMP.Chk_SNMP2_Bit3.Checked = False
        End If
        If (BufSetup_INT(176) And bit(4)) = 16 Then
            SNMP.Chk_SNMP2_Bit4.Checked = True
        Else
            SNMP.Chk_SNMP2_Bit4.Checked = False
        End If
        If (BufSetup_INT(176) And bit(5)) = 32 Then
            SNMP.Chk_SNMP2_Bit5.Checked = True
        Else
            SNMP.Chk_SNMP2_Bit5.Checked = False
        End If
        If (BufSetup_INT(176) And bit(6)) = 64 Then
            SNMP.Chk_SNMP2_Bit6.Checked = True
        Else
            SNMP.Chk_SNMP2_Bit6.Checked = False
        End If
        If (BufSetup_INT(176) And bit(7)) = 128 Then
            SNMP.Chk_SNMP2_Bit7.Checked = True
        Else
            SNMP.Chk_SNMP2_Bit7.Checked = False
        End If
        '
        If (BufSetup_INT(177) And bit(0)) = 1 Then
            SNMP.Chk_SNMP3_Bit0.Checked = True
        Else
            SNMP.Chk_SNMP3_Bit0.Checked = False
        End If
        If (BufSetup_INT(177) And bit(1)) = 2 Then
            SNMP.Chk_SNMP3_Bit1.Checked = True
        Else
            SNMP.Chk_SNMP3_Bit1.Checked = False
        End If
        If (BufSetup_INT(177) And bit(2)) = 4 Then
            SNMP.Chk_SNMP3_Bit2.Checked = True
        Else
            SNMP.Chk_SNMP3_Bit2.Checked = False
        End If
        If (BufSetup_INT(177) And bit(3)) = 8 Then
            SNMP.Chk_SNMP3_Bit3.Checked = True
        Else
            SNMP.Chk_SNMP3_Bit3.Checked = False
        End If
        If (BufSetup_INT(177) And bit(4)) = 16 Then
            SNMP.Chk_SNMP3_Bit4.Checked = True
        Else
            SNMP.Chk_SNMP3_Bit4.Checked = False
        End If
        If (BufSetup_INT(177) And bit(5)) = 32 Then
            SNMP.Chk_SNMP3_Bit5.Checked = True
        Else
            SNMP.Chk_SNMP3_Bit5.Checked = False
        End If
        If (BufSetup_INT(177) And bit(6)) = 64 Then
            SNMP.Chk_SNMP3_Bit6.Checked = True
        Else
            SNMP.Chk_SNMP3_Bit6.Checked = False
        End If
        If (BufSetup_INT(177) And bit(7)) = 128 Then
            SNMP.Chk_SNMP3_Bit7.Checked = True
        Else
            SNMP.Chk_SNMP3_Bit7.Checked = False
        End If
        '
        If (BufSetup_INT(178) And bit(0)) = 1 Then
            SNMP.Chk_SNMP4_Bit0.Checked = True
        Else
            SNMP.Chk_SNMP4_Bit0.Checked = False
        End If
        If (BufSetup_INT(178) And bit(1)) = 2 Then
            SNMP.Chk_SNMP4_Bit1.Checked = True
        Else
            SNMP.Chk_SNMP4_Bit1.Checked = False
        End If
        If (BufSetup_INT(178) And bit(2)) = 4 Then
            SNMP.Chk_SNMP4_Bit2.Checked = True
        Else
            SNMP.Chk_SNMP4_Bit2.Checked = False
        End If
        If (BufSetup_INT(178) And bit(3)) = 8 Then
            SNMP.Chk_SNMP4_Bit3.Checked = True
        Else
            SNMP.Chk_SNMP4_Bit3.Checked = False
        End If
        If (BufSetup_INT(178) And bit(4)) = 16 Then
            SNMP.Chk_SNMP4_Bit4.Checked = True
        Else
            SNMP.Chk_SNMP4_Bit4.Checked = False
        End If
        If (BufSetup_INT(178) And bit(5)) = 32 Then
            SNMP.Chk_SNMP4_Bit5.Checked = True
        Else
            SNMP.Chk_SNMP4_Bit5.Checked = False
        End If
        If (BufSetup_INT(178) And bit(6)) = 64 Then
            SNMP.Chk_SNMP4_Bit6.Checked = True
        Else
            SNMP.Chk_SNMP4_Bit6.Checked = False
        End If
        If (BufSetup_INT(178) And bit(7)) = 128 Then
            SNMP.Chk_SNMP4_Bit7.Checked = True
        Else
            SNMP.Chk_SNMP4_Bit7.Checked = False
        End If
        '
        If (BufSetup_INT(179) And bit(0)) = 1 Then
            SNMP.Chk_SNMP5_Bit0.Checked = True
        Else
            SNMP.Chk_SNMP5_Bit0.Checked = False
        End If
        If (BufSetup_INT(179) And bit(1)) = 2 Then
            SNMP.Chk_SNMP5_Bit1.Checked = True
        Else
            SNMP.Chk_SNMP5_Bit1.Checked = False
        End If
        If (BufSetup_INT(179) And bit(2)) = 4 Then
            SNMP.Chk_SNMP5_Bit2.Checked = True
        Else
            SNMP.Chk_SNMP5_Bit2.Checked = False
        End If
        If (BufSetup_INT(179) And bit(3)) = 8 Then
            SNMP.Chk_SNMP5_Bit3.Checked = True
        Else
            SNMP.Chk_SNMP5_Bit3.Checked = False
        End If
        If (BufSetup_INT(179) And bit(4)) = 16 Then
            SNMP.Chk_SNMP5_Bit4.Checked = True
        Else
            SNMP.Chk_SNMP5_Bit4.Checked = False
        End If
        If (BufSetup_INT(179) And bit(5)) = 32 Then
            SNMP.Chk_SNMP5_Bit5.Checked = True
        Else
            SNMP.Chk_SNMP5_Bit5.Checked = False
        End If
        If (BufSetup_INT(179) And bit(6)) = 64 Then
            SNMP.Chk_SNMP5_Bit6.Checked = True
        Else
            SNMP.Chk_SNMP5_Bit6.Checked = False
        End If
        If (BufSetup_INT(179) And bit(7)) = 128 Then
            SNMP.Chk_SNMP5_Bit7.Checked = True
        Else
            SNMP.Chk_SNMP5_Bit7.Checked = False
        End If
        '
        If (BufSetup_INT(180) And bit(0)) = 1 Then
            ' The sixth user row has only three boxes, so bits 3 to 7 of slot 180 are not shown.
            SNMP.Chk_SNMP6_Bit0.Checked = True
        Else
            SNMP.Chk_SNMP6_Bit0.Checked = False
        End If
        If (BufSetup_INT(180) And bit(1)) = 2 Then
            SNMP.Chk_SNMP6_Bit1.Checked = True
        Else
            SNMP.Chk_SNMP6_Bit1.Checked = False
        End If
        If (BufSetup_INT(180) And bit(2)) = 4 Then
            SNMP.Chk_SNMP6_Bit2.Checked = True
        Else
            SNMP.Chk_SNMP6_Bit2.Checked = False
        End If
        '
        '## トラップ設定
        If (BufSetup_INT(183) And bit(0)) = 1 Then
            ' Slot 183 uses bits 0 to 3 only, one per trap box, so Trap1 follows bit 0 and Trap4
            ' follows bit 3; a stored 5 checks Trap1 and Trap3.
            SNMP.Chk_Trap1.Checked = True
        Else
            SNMP.Chk_Trap1.Checked = False
        End If
        If (BufSetup_INT(183) And bit(1)) = 2 Then
            SNMP.Chk_Trap2.Checked = True
        Else
            SNMP.Chk_Trap2.Checked = False
        End If
        If (BufSetup_INT(183) And bit(2)) = 4 Then
            SNMP.Chk_Trap3.Checked = True
        Else
            SNMP.Chk_Trap3.Checked = False
        End If
        If (BufSetup_INT(183) And bit(3)) = 8 Then
            SNMP.Chk_Trap4.Checked = True
        Else
            SNMP.Chk_Trap4.Checked = False
        End If
        ' Each address is four consecutive slots joined with dots, the lowest slot leftmost, so
        ' slots 95 to 98 holding 10, 0, 0 and 1 give 10.0.0.1. The & operator turns the numbers
        ' into text, with no padding and no range check at this point.
        SNMP.Txt_Trap1.Text = BufSetup_INT(95) & "." & BufSetup_INT(96) & "." & BufSetup_INT(97) & "." & BufSetup_INT(98)
        SNMP.Txt_Trap2.Text = BufSetup_INT(99) & "." & BufSetup_INT(100) & "." & BufSetup_INT(101) & "." & BufSetup_INT(102)
        SNMP.Txt_Trap3.Text = BufSetup_INT(103) & "." & BufSetup_INT(104) & "." & BufSetup_INT(105) & "." & BufSetup_INT(106)
        SNMP.Txt_Trap4.Text = BufSetup_INT(107) & "." & BufSetup_INT(108) & "." & BufSetup_INT(109) & "." & BufSetup_INT(110)
        ' These copies are what SNMP_Set puts back into an address box that fails its check. They
        ' change only when this routine runs again.
        Old_SNMP_IP1 = SNMP.Txt_Trap1.Text
        Old_SNMP_IP2 = SNMP.Txt_Trap2.Text
        Old_SNMP_IP3 = SNMP.Txt_Trap3.Text
        Old_SNMP_IP4 = SNMP.Txt_Trap4.Text
        '
        '# ｺﾐｭﾆﾃｨ
        Dim ComName(32) As String
        ' ComName has 33 entries, but only 0 to 31 are filled, one for each slot from 111 to 142.
        ' A slot holding 0 becomes Chr(0), so a name shorter than 32 characters is followed by
        ' those characters in Community.
        For cnt = 0 To 31
            ' Slots 111 to 142 hold the community name as one character code per slot, in order.
            ComName(cnt) = Chr(BufSetup_INT(cnt + 111))
        Next

        cnt = 0
        ' Community is module-level state. Besides filling the form, it keeps the loaded name for
        ' SNMP_Set to put back when a new name is too long, so it is rebuilt from empty here
        ' rather than appended to.
        Community = ""
        ' Prepending from index 31 down to 0 leaves index 0 first, so slot 111 is the first
        ' character of the name.
        For cnt = 31 To 0 Step -1
            Community = ComName(cnt) & Community
        Next
        SNMP.Txt_SNMP_CommName.Text = Community
    End Sub


    '####===================================
    '####  SNMP通信 コマンド生成
    '####===================================
    Function SNMP_Set() As String
        ' TX_Error is reset here and set to 1 by any failed check below; it decides whether
        ' commands are built.
        TX_Error = 0
        ' SNMP_Set works in two stages. It first checks the community name and the four trap
        ' addresses, putting back the values saved by SNMP_Init for any that fail. Only when every
        ' check passes does it rewrite slots 95 to 180 and 183 from the form and turn them into
        ' SETUP lines. The name text is read once here, before any restore, so the length check
        ' sees what the user typed.
        Dim SNMP_ComName As String = SNMP.Txt_SNMP_CommName.Text
        Dim HEX_BIT1() As String
        Dim HEX_BIT2() As String
        Dim HEX_BIT3() As String
        Dim HEX_BIT4() As String
        Dim Cmd1 As String
        Dim Cmd2 As String
        Dim Cmd3 As String
        Dim Cmd As String
        Dim ComLen As Integer
        Dim ComArr As String

        '## ０ｰ① コミュニティーのチェック
        ComLen = Len(SNMP_ComName)
        ' Len counts characters, so exactly 32 is accepted and 33 is rejected. An empty name
        ' passes this check and is saved as an all-cleared name block.
        If ComLen > 32 Then
            MsgBox("【入力エラー】ｺﾐｭﾆﾃｨ名の最大文字数" + vbCr + vbCr + "入力文字数が" & ComLen & "文字あり、ｺﾐｭﾆﾃｨ名の最大文字数を超えています" + vbCr + "最大入力文字数は32文字です。", MsgBoxStyle.Exclamation, "SDI Changeover Switcher")
            ' An over-long name is replaced by the name read at the last SNMP_Init, and TX_Error
            ' stops the command from being built.
            SNMP.Txt_SNMP_CommName.Text = Community
            TX_Error = 1
        End If

        '## １ｰ①　トラップアドレスのチェック
        HEX_BIT1 = SNMP.Txt_Trap1.Text.Split(".")
        ' The four texts are split here for checking and split again in the write stage. That
        ' stage runs only when nothing failed, so no box has been restored in between and both
        ' splits see the same text.
        HEX_BIT2 = SNMP.Txt_Trap2.Text.Split(".")
        HEX_BIT3 = SNMP.Txt_Trap3.Text.Split(".")
        HEX_BIT4 = SNMP.Txt_Trap4.Text.Split(".")
        ' Each octet text is compared with 255 as a number. All four addresses are checked rather
        ' than stopping at the first bad one, so every bad box is reported and restored in a
        ' single call.
        If TrapIpInvalid(HEX_BIT1) Then
            ' Each failing box gets its own message naming its number, so two bad addresses show
            ' two messages one after the other.
            MsgBox("Invalid Trap IP(1). Input correct IP Address", MsgBoxStyle.Exclamation, "SDI Changeover Switcher")
            ' The box shows the address from the last SNMP_Init again, and the user's entry is
            ' lost.
            SNMP.Txt_Trap1.Text = Old_SNMP_IP1
            TX_Error = 1
        End If
        '
        If TrapIpInvalid(HEX_BIT2) Then
            MsgBox("Invalid Trap IP(2). Input correct IP Address", MsgBoxStyle.Exclamation, "SDI Changeover Switcher")
            SNMP.Txt_Trap2.Text = Old_SNMP_IP2
            TX_Error = 1
        End If
        '
        If TrapIpInvalid(HEX_BIT3) Then
            MsgBox("Invalid Trap IP(3). Input correct IP Address", MsgBoxStyle.Exclamation, "SDI Changeover Switcher")
            SNMP.Txt_Trap3.Text = Old_SNMP_IP3
            TX_Error = 1
        End If
        '
        If TrapIpInvalid(HEX_BIT4) Then
            MsgBox("Invalid Trap IP(4). Input correct IP Address", MsgBoxStyle.Exclamation, "SDI Changeover Switcher")
            SNMP.Txt_Trap4.Text = Old_SNMP_IP4
            TX_Error = 1
        End If

        ' On any failed check nothing is written to the buffer, TX_Error stays 1 and an empty
        ' string is returned.
        If TX_Error = 0 Then
            '## 設定値をバッファに書き込み
            Dim cnt As Integer
            '
            For cnt = 175 To 180
                ' Slots 175 to 180 must be cleared first, because each block below sets its first
                ' bit with "=" and the rest with "+". Without the clear, an unchecked first box
                ' would leave the old value to be added to. Checked Bit0, Bit2 and Bit7 give 1 + 4
                ' + 128 = 133.
                BufSetup_INT(cnt) = Nothing
            Next

            '## SNMPユーザーの設定
            If SNMP.Chk_SNMP1_Bit0.Checked = True Then BufSetup_INT(175) = 1
            ' Each mask is added at most once, so the sum equals the bitwise Or of the checked
            ' masks and lies in 0 to 255, the range SNMP_Init decodes.
            If SNMP.Chk_SNMP1_Bit1.Checked = True Then BufSetup_INT(175) = BufSetup_INT(175) + 2
            If SNMP.Chk_SNMP1_Bit2.Checked = True Then BufSetup_INT(175) = BufSetup_INT(175) + 4
            If SNMP.Chk_SNMP1_Bit3.Checked = True Then BufSetup_INT(175) = BufSetup_INT(175) + 8
            If SNMP.Chk_SNMP1_Bit4.Checked = True Then BufSetup_INT(175) = BufSetup_INT(175) + 16
            If SNMP.Chk_SNMP1_Bit5.Checked = True Then BufSetup_INT(175) = BufSetup_INT(175) + 32
            If SNMP.Chk_SNMP1_Bit6.Checked = True Then BufSetup_INT(175) = BufSetup_INT(175) + 64
            If SNMP.Chk_SNMP1_Bit7.Checked = True Then BufSetup_INT(175) = BufSetup_INT(175) + 128
            '
            If SNMP.Chk_SNMP2_Bit0.Checked = True Then BufSetup_INT(176) = 1
            If SNMP.Chk_SNMP2_Bit1.Checked = True Then BufSetup_INT(176) = BufSetup_INT(176) + 2
            If SNMP.Chk_SNMP2_Bit2.Checked = True Then BufSetup_INT(176) = BufSetup_INT(176) + 4
            If SNMP.Chk_SNMP2_Bit3.Checked = True Then BufSetup_INT(176) = BufSetup_INT(176) + 8
            If SNMP.Chk_SNMP2_Bit4.Checked = True Then BufSetup_INT(176) = BufSetup_INT(176) + 16
            If SNMP.Chk_SNMP2_Bit5.Checked = True Then BufSetup_INT(176) = BufSetup_INT(176) + 32
            If SNMP.Chk_SNMP2_Bit6.Checked = True Then BufSetup_INT(176) = BufSetup_INT(176) + 64
            If SNMP.Chk_SNMP2_Bit7.Checked = True Then BufSetup_INT(176) = BufSetup_INT(176) + 128
            '
            If SNMP.Chk_SNMP3_Bit0.Checked = True Then BufSetup_INT(177) = 1
            If SNMP.Chk_SNMP3_Bit1.Checked = True Then BufSetup_INT(177) = BufSetup_INT(177) + 2
            If SNMP.Chk_SNMP3_Bit2.Checked = True Then BufSetup_INT(177) = BufSetup_INT(177) + 4
            If SNMP.Chk_SNMP3_Bit3.Checked = True Then BufSetup_INT(177) = BufSetup_INT(177) + 8
            If SNMP.Chk_SNMP3_Bit4.Checked = True Then BufSetup_INT(177) = BufSetup_INT(177) + 16
            If SNMP.Chk_SNMP3_Bit5.Checked = True Then BufSetup_INT(177) = BufSetup_INT(177) + 32
            If SNMP.Chk_SNMP3_Bit6.Checked = True Then BufSetup_INT(177) = BufSetup_INT(177) + 64
            If SNMP.Chk_SNMP3_Bit7.Checked = True Then BufSetup_INT(177) = BufSetup_INT(177) + 128
            '
            If SNMP.Chk_SNMP4_Bit0.Checked = True Then BufSetup_INT(178) = 1
            If SNMP.Chk_SNMP4_Bit1.Checked = True Then BufSetup_INT(178) = BufSetup_INT(178) + 2
            If SNMP.Chk_SNMP4_Bit2.Checked = True Then BufSetup_INT(178) = BufSetup_INT(178) + 4
            If SNMP.Chk_SNMP4_Bit3.Checked = True Then BufSetup_INT(178) = BufSetup_INT(178) + 8
            If SNMP.Chk_SNMP4_Bit4.Checked = True Then BufSetup_INT(178) = BufSetup_INT(178) + 16
            If SNMP.Chk_SNMP4_Bit5.Checked = True Then BufSetup_INT(178) = BufSetup_INT(178) + 32
            If SNMP.Chk_SNMP4_Bit6.Checked = True Then BufSetup_INT(178) = BufSetup_INT(178) + 64
            If SNMP.Chk_SNMP4_Bit7.Checked = True Then BufSetup_INT(178) = BufSetup_INT(178) + 128
            '
            If SNMP.Chk_SNMP5_Bit0.Checked = True Then BufSetup_INT(179) = 1
            If SNMP.Chk_SNMP5_Bit1.Checked = True Then BufSetup_INT(179) = BufSetup_INT(179) + 2
            If SNMP.Chk_SNMP5_Bit2.Checked = True Then BufSetup_INT(179) = BufSetup_INT(179) + 4
            If SNMP.Chk_SNMP5_Bit3.Checked = True Then BufSetup_INT(179) = BufSetup_INT(179) + 8
            If SNMP.Chk_SNMP5_Bit4.Checked = True Then BufSetup_INT(179) = BufSetup_INT(179) + 16
            If SNMP.Chk_SNMP5_Bit5.Checked = True Then BufSetup_INT(179) = BufSetup_INT(179) + 32
            If SNMP.Chk_SNMP5_Bit6.Checked = True Then BufSetup_INT(179) = BufSetup_INT(179) + 64
            If SNMP.Chk_SNMP5_Bit7.Checked = True Then BufSetup_INT(179) = BufSetup_INT(179) + 128
            '
            If SNMP.Chk_SNMP6_Bit0.Checked = True Then BufSetup_INT(180) = 1
            ' Row 6 can reach at most 1 + 2 + 4 = 7. Slot 180 was cleared first, so any of bits 3
            ' to 7 it held before are written back as 0.
            If SNMP.Chk_SNMP6_Bit1.Checked = True Then BufSetup_INT(180) = BufSetup_INT(180) + 2
            If SNMP.Chk_SNMP6_Bit2.Checked = True Then BufSetup_INT(180) = BufSetup_INT(180) + 4
            '
            '## トラップの設定
            '
            BufSetup_INT(183) = 0
            ' Slot 183 is rebuilt from zero, so its value is 0 to 15 and any higher bits the
            ' buffer held are dropped on save. Checked Trap2 and Trap4 give 2 + 8 = 10.
            If SNMP.Chk_Trap1.Checked = True Then BufSetup_INT(183) = 1
            If SNMP.Chk_Trap2.Checked = True Then BufSetup_INT(183) = BufSetup_INT(183) + 2
            If SNMP.Chk_Trap3.Checked = True Then BufSetup_INT(183) = BufSetup_INT(183) + 4
            If SNMP.Chk_Trap4.Checked = True Then BufSetup_INT(183) = BufSetup_INT(183) + 8

            '# トラップIP
            For cnt = 95 To 110
                ' The four addresses fill slots 95 to 110 with four octets each, in the same order
                ' SNMP_Init joins them.
                BufSetup_INT(cnt) = Nothing
            Next

            ' The checks already ensured that each text has at least four numeric parts from 0 to
            ' 255, so indexes 0 to 3 exist. Any parts after the fourth, as in 1.2.3.4.5, pass the
            ' check and are not stored.
            Dim SID1() As String = SNMP.Txt_Trap1.Text.Split(".")
            Dim SID2() As String = SNMP.Txt_Trap2.Text.Split(".")
            Dim SID3() As String = SNMP.Txt_Trap3.Text.Split(".")
            Dim SID4() As String = SNMP.Txt_Trap4.Text.Split(".")
            '
            BufSetup_INT(95) = SID1(0)
            BufSetup_INT(96) = SID1(1)
            BufSetup_INT(97) = SID1(2)
            BufSetup_INT(98) = SID1(3)
            ' Address n starts at slot 95 + 4 * (n - 1), so the second address fills 99 to 102 and
            ' the fourth fills 107 to 110.
            BufSetup_INT(99) = SID2(0)
            BufSetup_INT(100) = SID2(1)
            BufSetup_INT(101) = SID2(2)
            BufSetup_INT(102) = SID2(3)
            BufSetup_INT(103) = SID3(0)
            BufSetup_INT(104) = SID3(1)
            BufSetup_INT(105) = SID3(2)
            BufSetup_INT(106) = SID3(3)
            BufSetup_INT(107) = SID4(0)
            BufSetup_INT(108) = SID4(1)
            BufSetup_INT(109) = SID4(2)
            BufSetup_INT(110) = SID4(3)

            '# ｺﾐｭﾆﾃｨ名
            cnt = 0
            ' All 64 slots 111 to 174 are cleared and sent, though SNMP_Init reads back only 111
            ' to 142. Character n of the name goes to slot 110 + n, so "abc" fills 111 to 113 and
            ' every later slot goes out as 0.
            For cnt = 111 To 174
                BufSetup_INT(cnt) = Nothing
            Next

            ' The name has at most 32 characters here, because a longer one set TX_Error. The
            ' written slots therefore never pass 142 and stay inside the range SNMP_Init reads
            ' back.
            ComArr = SNMP.Txt_SNMP_CommName.Text
            Dim Len1 As Integer = Len(ComArr)
            Dim da(Len1) As String
            cnt = 1
            ' Mid counts from 1, so the loop starts at 1 and slot cnt + 110 receives character
            ' cnt. An empty name gives Len1 of 0, the loop body never runs, and every name slot
            ' stays cleared.
            For cnt = 1 To Len1
                ' Asc gives the character code stored in each slot, the inverse of the Chr used by
                ' SNMP_Init.
                BufSetup_INT(cnt + 110) = Asc(Mid(ComArr, cnt, 1))
            Next

            '## 設定値をコマンドに変換
            '
            Cmd1 = ""
            cnt = 0
            ' The values come from the buffer just written, not from the form, and the slots go
            ' out in ascending order within each block.
            For cnt = 95 To 110
                ' Each slot becomes one line "SETUP,<slot>,<value>" ending in CR LF, for example
                ' "SETUP,95,10". The command sends slots 95 to 110, 111 to 174, 175 to 180 and
                ' then 183, 87 lines in all; slots 181 and 182 are never sent.
                Cmd1 = Cmd1 & "SETUP," & cnt & "," & BufSetup_INT(cnt) & vbCrLf
            Next
            '
            Cmd2 = ""
            cnt = 0
            ' This block always emits all 64 name slots, so the length of the command does not
            ' depend on the length of the name.
            For cnt = 111 To 174
                Cmd2 = Cmd2 & "SETUP," & cnt & "," & BufSetup_INT(cnt) & vbCrLf
            Next
            '
            Cmd3 = ""
            cnt = 0
            For cnt = 175 To 180
                Cmd3 = Cmd3 & "SETUP," & cnt & "," & BufSetup_INT(cnt) & vbCrLf
            Next
            ' Slot 183 goes out on its own line after the user bits, in the same order the buffer
            ' was filled.
            Dim Cmd4 As String = "SETUP," & 183 & "," & BufSetup_INT(183) & vbCrLf
            ' The blocks are joined with no separator because each line already ends in CR LF, so
            ' the whole command also ends in CR LF.
            Cmd = Cmd1 & Cmd2 & Cmd3 & Cmd4
            ' On this path TX_Error is 0 when the function returns, and on the other path it is 1.
            ' A caller can use either TX_Error or an empty result to tell that input was rejected.
            TX_Error = 0
        Else
            ' An empty result is never a partial command, because every buffer write happens in
            ' the branch above. A rejected call leaves all slots as they were.
            Cmd = ""
        End If
        Return Cmd
    End Function

    Private Function TrapIpInvalid(ByVal parts() As String) As Boolean
        ' Checking the length first keeps the loop from indexing past the end of a short array,
        ' such as the single part that an empty text box splits into.
        If parts.Length < 4 Then Return True
        Dim i As Integer
        For i = 0 To 3
            If Not IsNumeric(parts(i)) Then Return True
            ' CDbl provides the range test, so a part such as -1 or 256 passes IsNumeric but is
            ' still rejected here.
            If CDbl(parts(i)) > 255 Or CDbl(parts(i)) < 0 Then Return True
        Next
        Return False
    End Function
End Module
