' Moves four daily schedule slots between device buffers and the Schedule form. Schedule_Init
' reads an enable bitmask and two packed 16-bit words per slot from BufStatus_CS5_Other. It
' unpacks each word into hours and minutes with ToRoundDown and shows them in the form's check
' boxes and two-digit text boxes. Schedule_Set runs the reverse: it packs the boxes into
' BufSetup_INT bytes and returns them as SETUP command lines. Both methods rebind the shared
' text-box arrays and copy texts into the OldScheTxt arrays, so those fields reflect whichever
' method ran last.
Option Compare Text

Imports System.Math

Module FrmDisableSchedule
    ''' <summary>
    ''' Text boxes of the form, indexed by slot 0 to 3; ReDim to 4 gives five elements, and the last
    ''' one is never bound.
    ''' </summary>
    Public ScheTxtStaMin() As TextBox
    Public ScheTxtStaHor() As TextBox
    Public ScheTxtEndMin() As TextBox
    Public ScheTxtEndHor() As TextBox
    Public ScheChkBox() As CheckBox

    Sub Schedule_Init()

        Dim ByteFlag(16) As Int64
        ByteFlag(0) = &H1
        ByteFlag(1) = &H2
        ByteFlag(2) = &H4
        ByteFlag(3) = &H8
        ByteFlag(4) = &H10
        ByteFlag(5) = &H20
        ByteFlag(6) = &H40
        ByteFlag(7) = &H80


        Dim SchedulePercorno(4), ScheduleDevice(4), ScheduleGroup(4), ScheduleFan(4), ScheduleSigma(4), ScheduleApo(4) As Integer

        Dim idx As Integer

        Dim StaHorBuf(4) As String


        StaHorBuf(0) = 0
        StaHorBuf(1) = 0
        StaHorBuf(2) = 0
        StaHorBuf(3) = 0


        ' Bits 0 to 3 of status byte 1032 are the enable flags for slots 0 to 3; Schedule_Set
        ' writes the same mask to BufSetup_INT(24).
        If ((BufStatus_CS5_Other(1032) And &H1) <> 0) Then
            StaHorBuf(0) = 1
        Else
            StaHorBuf(0) = 0
        End If

        If ((BufStatus_CS5_Other(1032) And &H2) <> 0) Then
            StaHorBuf(1) = 1
        Else
            StaHorBuf(1) = 0
        End If

        If ((BufStatus_CS5_Other(1032) And &H4) <> 0) Then
            StaHorBuf(2) = 1
        Else
            StaHorBuf(2) = 0
        End If

        If ((BufStatus_CS5_Other(1032) And &H8) <> 0) Then
            StaHorBuf(3) = 1
        Else
            StaHorBuf(3) = 0
        End If


        If StaHorBuf(0) Then
            Schedule.Chk_SchUse0.Checked = True
        Else
            Schedule.Chk_SchUse0.Checked = False
        End If
        If StaHorBuf(1) Then
            Schedule.Chk_SchUse1.Checked = True
        Else
            Schedule.Chk_SchUse1.Checked = False
        End If
        If StaHorBuf(2) Then
            Schedule.Chk_SchUse2.Checked = True
        Else
            Schedule.Chk_SchUse2.Checked = False
        End If
        If StaHorBuf(3) Then
            Schedule.Chk_SchUse3.Checked = True
        Else
            Schedule.Chk_SchUse3.Checked = False
        End If


        ' Runs for each slot once all four check boxes hold the values read from the status byte.
        For idx = 0 To 3
            ChkBoxEnable_Control(idx)
        Next


        For idx = 0 To 3
            ' Each start word is little-endian, low byte at 1033 + 2*idx and high byte after it.
            ' Example for slot 0: bytes 222 and 2 give 222 + 2*256 = 734.
            SchedulePercorno(idx) = (BufStatus_CS5_Other(idx * 2 + 1033) + BufStatus_CS5_Other(idx * 2 + 1034) * 256)
        Next

        For idx = 0 To 3
            ' The low six bits hold the minutes: 734 And 63 = 30.
            ScheduleFan(idx) = SchedulePercorno(idx) And 63
        Next

        For idx = 0 To 3
            ' The remaining bits hold the hours: 734 / 64 = 11.47, rounded down to 11, so slot 0
            ' shows 11:30.
            ScheduleGroup(idx) = ToRoundDown(SchedulePercorno(idx) / 64, 0)
        Next

        For idx = 0 To 3
            ' End words use the same layout and packing, starting at byte 1049.
            ScheduleDevice(idx) = (BufStatus_CS5_Other(idx * 2 + 1049) + BufStatus_CS5_Other(idx * 2 + 1050) * 256)
        Next

        For idx = 0 To 3
            ScheduleSigma(idx) = ScheduleDevice(idx) And 63
        Next

        'ScheduleDevice
        For idx = 0 To 3
            ScheduleApo(idx) = ToRoundDown(ScheduleDevice(idx) / 64, 0)
        Next


        ' The arrays are rebuilt on every load and bound to the four sets of form boxes before any
        ' text is read or written.
        ReDim ScheTxtStaMin(4)
        ReDim ScheTxtStaHor(4)
        ReDim ScheTxtEndMin(4)
        ReDim ScheTxtEndHor(4)

        ScheTxtStaMin(0) = Schedule.Txt_StaMinutes0
        ScheTxtStaMin(1) = Schedule.Txt_StaMinutes1
        ScheTxtStaMin(2) = Schedule.Txt_StaMinutes2
        ScheTxtStaMin(3) = Schedule.Txt_StaMinutes3

        ScheTxtStaHor(0) = Schedule.Txt_StaHour0
        ScheTxtStaHor(1) = Schedule.Txt_StaHour1
        ScheTxtStaHor(2) = Schedule.Txt_StaHour2
        ScheTxtStaHor(3) = Schedule.Txt_StaHour3
        ScheTxtEndMin(0) = Schedule.Txt_EndMinutes0
        ScheTxtEndMin(1) = Schedule.Txt_EndMinutes1
        ScheTxtEndMin(2) = Schedule.Txt_EndMinutes2
        ScheTxtEndMin(3) = Schedule.Txt_EndMinutes3

        ScheTxtEndHor(0) = Schedule.Txt_EndHour0
        ScheTxtEndHor(1) = Schedule.Txt_EndHour1
        ScheTxtEndHor(2) = Schedule.Txt_EndHour2
        ScheTxtEndHor(3) = Schedule.Txt_EndHour3

        ' Texts are captured before the loops below overwrite them, so the OldScheTxt arrays hold
        ' what the boxes showed before this load.
        For idx = 0 To 3
            OldScheTxtStaMin(idx) = ScheTxtStaMin(idx).Text
        Next
        For idx = 0 To 3
            OldScheTxtStaHor(idx) = ScheTxtStaHor(idx).Text
        Next
        For idx = 0 To 3
            OldScheTxtEndMin(idx) = ScheTxtEndMin(idx).Text
        Next
        For idx = 0 To 3
            OldScheTxtEndHor(idx) = ScheTxtEndHor(idx).Text
        Next

        idx = 0

        For idx = 0 To 3
            ' The "00" format pads to two digits, so 5 shows as 05.
            ScheTxtStaMin(idx).Text = Format(ScheduleFan(idx), "00")
        Next

        For idx = 0 To 3
            ScheTxtStaHor(idx).Text = Format(ScheduleGroup(idx), "00")
        Next

        idx = 0
        For idx = 0 To 3
            ScheTxtEndMin(idx).Text = Format(ScheduleSigma(idx), "00")
        Next

        For idx = 0 To 3
            ScheTxtEndHor(idx).Text = Format(ScheduleApo(idx), "00")
        Next
    End Sub


    ''' <summary>
    ''' Truncates toward zero at iDigits decimals by scaling up, cutting with Floor for positives or
    ''' Ceiling otherwise, and scaling back: 11.47 with 0 digits gives 11, -2.5 gives -2, and 0
    ''' stays 0.
    ''' </summary>
    Function ToRoundDown(ByVal dValue As Double, ByVal iDigits As Integer) As Double
        Dim dCoeff As Double
        dCoeff = 10 ^ iDigits
        If dValue > 0 Then
            ToRoundDown = Floor(dValue * dCoeff) / dCoeff
        Else
            ToRoundDown = Ceiling(dValue * dCoeff) / dCoeff
        End If
    End Function
    ''' <summary>
    ''' Writes the form's schedule into BufSetup_INT and builds the command text that carries those
    ''' bytes.
    ''' </summary>
    Function Schedule_Set() As String
        Dim RdyBuf As String


        ' Applied to every slot before any text box is read below.
        Call Schedule_Input_restriction(0)
        Call Schedule_Input_restriction(1)
        Call Schedule_Input_restriction(2)
        Call Schedule_Input_restriction(3)

        ' Rebuilt from zero as a bitmask in which slot n adds 2^n, so all four checked gives 15.
        BufSetup_INT(24) = 0

        If Schedule.Chk_SchUse0.Checked Then BufSetup_INT(24) = 1
        If Schedule.Chk_SchUse1.Checked Then BufSetup_INT(24) = BufSetup_INT(24) + 2
        If Schedule.Chk_SchUse2.Checked Then BufSetup_INT(24) = BufSetup_INT(24) + 4
        If Schedule.Chk_SchUse3.Checked Then BufSetup_INT(24) = BufSetup_INT(24) + 8

        Dim StaHorBuf(4), StaMinBuf(4), EndHorBuf(4), EndMinBuf(4) As String, idx As Integer


        ' Rebound here as well, so this function does not rely on Schedule_Init having filled the
        ' arrays.
        ReDim ScheTxtStaMin(4)
        ReDim ScheTxtStaHor(4)
        ReDim ScheTxtEndMin(4)
        ReDim ScheTxtEndHor(4)

        ScheTxtStaMin(0) = Schedule.Txt_StaMinutes0
        ScheTxtStaMin(1) = Schedule.Txt_StaMinutes1
        ScheTxtStaMin(2) = Schedule.Txt_StaMinutes2
        ScheTxtStaMin(3) = Schedule.Txt_StaMinutes3

        ScheTxtStaHor(0) = Schedule.Txt_StaHour0
        ScheTxtStaHor(1) = Schedule.Txt_StaHour1
        ScheTxtStaHor(2) = Schedule.Txt_StaHour2
        ScheTxtStaHor(3) = Schedule.Txt_StaHour3
        ScheTxtEndMin(0) = Schedule.Txt_EndMinutes0
        ScheTxtEndMin(1) = Schedule.Txt_EndMinutes1
        ScheTxtEndMin(2) = Schedule.Txt_EndMinutes2
        ScheTxtEndMin(3) = Schedule.Txt_EndMinutes3

        ScheTxtEndHor(0) = Schedule.Txt_EndHour0
        ScheTxtEndHor(1) = Schedule.Txt_EndHour1
        ScheTxtEndHor(2) = Schedule.Txt_EndHour2
        ScheTxtEndHor(3) = Schedule.Txt_EndHour3

        Dim StaHourBuf(4), EndHourBuf(4) As String

        For idx = 0 To 3
            StaHourBuf(idx) = 0
            EndHourBuf(idx) = 0
        Next

        For idx = 0 To 3
            ' Packs like the status words, minutes plus hours times 64, so 11:30 gives 734. Val
            ' turns empty or non-numeric text into 0, and minutes of 64 or more carry into the
            ' hour bits.
            StaHourBuf(idx) = Val(ScheTxtStaMin(idx).Text) + Val(ScheTxtStaHor(idx).Text) * 64
        Next

        For idx = 0 To 3
            EndHourBuf(idx) = Val(ScheTxtEndMin(idx).Text) + Val(ScheTxtEndHor(idx).Text) * 64
        Next


        ' Each word is split into low and high bytes: 734 Mod 256 = 222 and 734 \ 256 = 2. Start
        ' words go to indexes 25 to 32 and end words to 41 to 48, each 1008 below the status byte
        ' Schedule_Init reads it from.
        BufSetup_INT(25) = StaHourBuf(0) Mod 256
        BufSetup_INT(26) = StaHourBuf(0) \ 256
        BufSetup_INT(41) = EndHourBuf(0) Mod 256
        BufSetup_INT(42) = EndHourBuf(0) \ 256

        BufSetup_INT(27) = StaHourBuf(1) Mod 256
        BufSetup_INT(28) = StaHourBuf(1) \ 256
        BufSetup_INT(43) = EndHourBuf(1) Mod 256
        BufSetup_INT(44) = EndHourBuf(1) \ 256

        BufSetup_INT(29) = StaHourBuf(2) Mod 256
        BufSetup_INT(30) = StaHourBuf(2) \ 256
        BufSetup_INT(45) = EndHourBuf(2) Mod 256
        BufSetup_INT(46) = EndHourBuf(2) \ 256

        BufSetup_INT(31) = StaHourBuf(3) Mod 256
        BufSetup_INT(32) = StaHourBuf(3) \ 256
        BufSetup_INT(47) = EndHourBuf(3) Mod 256
        BufSetup_INT(48) = EndHourBuf(3) \ 256

        For idx = 0 To 3
            ' Recorded from the texts that were just packed, so the OldScheTxt arrays match the
            ' bytes being sent.
            OldScheTxtStaMin(idx) = ScheTxtStaMin(idx).Text
        Next
        For idx = 0 To 3
            OldScheTxtStaHor(idx) = ScheTxtStaHor(idx).Text
        Next
        For idx = 0 To 3
            OldScheTxtEndMin(idx) = ScheTxtEndMin(idx).Text
        Next
        For idx = 0 To 3
            OldScheTxtEndHor(idx) = ScheTxtEndHor(idx).Text
        Next


        ' One "SETUP,index,value" line per byte, each ending in CRLF: the mask, then the eight
        ' start bytes, then the eight end bytes.
        RdyBuf = "SETUP,24," & BufSetup_INT(24) & vbCrLf & "SETUP,25," & BufSetup_INT(25) & vbCrLf & "SETUP,26," & BufSetup_INT(26) & vbCrLf & "SETUP,27," & BufSetup_INT(27) & vbCrLf & "SETUP,28," & BufSetup_INT(28) & vbCrLf & "SETUP,29," & BufSetup_INT(29) & vbCrLf & "SETUP,30," & BufSetup_INT(30) & vbCrLf & "SETUP,31," & BufSetup_INT(31) & vbCrLf & "SETUP,32," & BufSetup_INT(32) & vbCrLf & "SETUP,41," & BufSetup_INT(41) & vbCrLf & "SETUP,42," & BufSetup_INT(42) & vbCrLf & "SETUP,43," & BufSetup_INT(43) & vbCrLf & "SETUP,44," & BufSetup_INT(44) & vbCrLf & "SETUP,45," & BufSetup_INT(45) & vbCrLf & "SETUP,46," & BufSetup_INT(46) & vbCrLf & "SETUP,47," & BufSetup_INT(47) & vbCrLf & "SETUP,48," & BufSetup_INT(48) & vbCrLf

        ' TX_Error only decides what is returned; BufSetup_INT and the OldScheTxt arrays have
        ' already been updated either way.
        If TX_Error = 0 Then
            Schedule_Set = RdyBuf
        Else
            Schedule_Set = ""
        End If
    End Function


End Module
