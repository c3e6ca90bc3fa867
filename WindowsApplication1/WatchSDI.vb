''' <summary>
''' Shows the live status of one two-input module in a borderless panel, fed from a named
''' shared-memory block that another process fills. A thread-pool timer runs MyClock every 50 ms.
''' MyClock copies the 2048-byte block into Data_Byte under a named mutex and sets GUI_Connect_OK
''' from a header check, a moving heartbeat and a type byte. Timer_PollingStatus then paints the
''' indicators, error lamps and selection buttons from that snapshot on the UI thread, or greys
''' everything through DisableItems. Button presses send SETUP commands through SendStringDataMain,
''' and BypassTimer1 times a held press on IN1.
''' </summary>
Public Class WatchSDI
    ''' <summary>
    ''' Snapshot of the shared block, written by MyClock on the timer thread and read by the paint
    ''' and blink handlers. Offsets up to 1917 are used, so the full block is copied each time.
    ''' </summary>
    Private Data_Byte(2047) As Byte
    Public IPAddress As String
    Public ModuleName As String
    Public FrameName As String
    ''' <summary>
    ''' Named mutex shared with the process that writes the mapping; MyClock holds it only around
    ''' the copy.
    ''' </summary>
    Private mutexForFileMap As System.Threading.Mutex
    ''' <summary>
    ''' Both the mapping handle and the view address stay 0 until WatchSDI_Load succeeds, and
    ''' MyClock treats mapData = 0 as nothing to read.
    ''' </summary>
    Private fileMap As IntPtr
    Private mapData As IntPtr
    ''' <summary>
    ''' Set by Timer_PollingStatus_Tick: 1 while this input is selected and byte 1124 is zero (the
    ''' blinking state), 0 when it is selected and byte 1124 is nonzero.
    ''' </summary>
    Public IN1_MasterBP_ON As Int32
    Public IN2_MasterBP_ON As Int32
    Public IN1_DlyAdjCnt As Int32
    Public IN2_DlyAdjCnt As Int32
    Public IN1_BpON As Int32
    Public IN2_BpON As Int32
    ''' <summary>
    ''' The link flag is set True only by MyClock, when the heartbeat moves and byte 1917 is 1. It
    ''' is cleared by a stale heartbeat, by repeated all-zero headers or by a wrong module type.
    ''' </summary>
    Private GUI_Connect_OK As Boolean
    Private timerDelegate As New System.Threading.TimerCallback(AddressOf MyClock)
    ''' <summary>
    ''' Created with the form, with due time 0 and period 50 ms, so MyClock starts before Load runs
    ''' and just returns until the view is mapped.
    ''' </summary>
    Private timer As New Threading.Timer(timerDelegate, Nothing, 0, 50)
    ''' <summary>
    ''' Counts consecutive valid reads whose heartbeat bytes 784-786 did not change.
    ''' </summary>
    Private SameTimeCounter As Int32 = 0
    Private PreviousHour As Int32
    Private PreviousMinute As Int32
    Private PreviousSecond As Int32
    ''' <summary>
    ''' Latches after the third wrong-type reading, so the error message is shown once; later wrong
    ''' readings only keep the link flag False.
    ''' </summary>
    Private InvalidModuleType As Boolean = False
    Private InvalidModuleTypeCount As Int32 = 0
    Private Sub WatchSDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Err_No As Int32
        Dim i As Int32
        FormBorderStyle = FormBorderStyle.None
        ' Both indicators start as lime (mode 1) before any data has arrived.
        MakeIndicator(Lbl_Indicator_IN1, 1)
        MakeIndicator(Lbl_Indicator_IN2, 1)
        GroupBox_Name.Text = ModuleName + "(" + FrameName + ")"
        ' The mutex and mapping names are both built from the "Module(Frame)" text plus a suffix,
        ' so the writing process must use the same text. False means this form does not own the
        ' mutex on creation.
        mutexForFileMap = New System.Threading.Mutex(False, GroupBox_Name.Text & "Mtx")
        Dim FMName As String
        FMName = GroupBox_Name.Text & "FM"
        ' Makes up to four attempts 500 ms apart, so Load can hold the UI for about 2 seconds if
        ' the mapping never appears. A handle already opened is kept across attempts, and only the
        ' view is retried.
        For i = 0 To 3
            If fileMap = 0 Then
                fileMap = BasStart_Main.OpenFileMapping(4, False, FMName)
            End If
            mapData = BasStart_Main.MapViewOfFile(fileMap, 4, 0, 0, 0)
            If fileMap <> 0 And mapData <> 0 Then
                Exit For
            End If
            Threading.Thread.Sleep(500)
        Next
        Err_No = System.Runtime.InteropServices.Marshal.GetLastWin32Error()
    End Sub
    Private Sub MakeIndicator(ByVal item As Label, ByVal mode As Int32)
        Dim bm As Bitmap
        Dim g As Graphics

        '円
        Dim path As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath()
        ' Clips the label to a circle with a 12-pixel bounding box, so only the round lamp is
        ' visible.
        path.AddEllipse(New Rectangle(0, 0, 12, 12))
        Dim oldRegion As Region = item.Region
        item.Region = New Region(path)
        path.Dispose()
        ' The old region is disposed only after the label holds the new one.
        If oldRegion IsNot Nothing Then oldRegion.Dispose()

        ' Sized from Lbl_Indicator_IN1 whichever label is passed, so both labels are assumed to be
        ' that size.
        bm = New Bitmap(Lbl_Indicator_IN1.Width, Lbl_Indicator_IN1.Height)
        g = Graphics.FromImage(bm)

        ' Mode 0 fills red, mode 1 fills lime and mode 2 fills gray; any other value leaves the
        ' fill empty under the black rings.
        Select Case mode
            Case 0
                g.FillRectangle(Brushes.Red, 0, 0, 12, 12)
            Case 1
                g.FillRectangle(Brushes.Lime, 0, 0, 12, 12)
            Case 2
                g.FillRectangle(Brushes.Gray, 0, 0, 12, 12)
        End Select

        '枠
        g.DrawEllipse(Pens.Black, 0, 0, 12, 12)
        g.DrawEllipse(Pens.Black, 1, 1, 10, 10)

        '背景色
        Dim bgColor As Color = Color.FromArgb(89, 89, 89)
        Dim bgBrash As New Pen(bgColor)
        ' Paints the leftmost pixel column in the panel background colour.
        g.DrawLine(bgBrash, 0, 0, 0, 12)
        bgBrash.Dispose()

        g.Dispose()

        ' The new bitmap is swapped in before the old one is disposed, so the label never holds a
        ' disposed image. This runs on every poll tick, so without the dispose each tick would
        ' leave a bitmap behind.
        Dim oldImage As Image = item.Image
        item.Image = bm
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub
    Private Sub Btn_IN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_IN1.Click

    End Sub
    Private Sub Btn_IN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_IN2.Click

    End Sub
    ''' <summary>
    ''' Called from the poll tick while the link is down. It disables and greys both buttons and all
    ''' sixteen lamps, and sets both indicators to mode 2.
    ''' </summary>
    Private Sub DisableItems()
        Btn_IN1.Enabled = False
        Btn_IN1.BackColor = Color.LightGray
        Btn_IN2.Enabled = False
        Btn_IN2.BackColor = Color.LightGray
        IN1_Led_NoSync.Enabled = False
        IN1_Led_NoSync.BackColor = SystemColors.Control
        IN1_Led_VideoCRCError.Enabled = False
        IN1_Led_VideoCRCError.BackColor = SystemColors.Control
        IN1_Led_FreezeError.Enabled = False
        IN1_Led_FreezeError.BackColor = SystemColors.Control
        IN1_Led_ColorDetectionError.Enabled = False
        IN1_Led_ColorDetectionError.BackColor = SystemColors.Control
        IN1_Led_BlackError.Enabled = False
        IN1_Led_BlackError.BackColor = SystemColors.Control
        IN1_Led_NoEmbeddedAudio.Enabled = False
        IN1_Led_NoEmbeddedAudio.BackColor = SystemColors.Control
        IN1_Lbl_AudioCSParityError.Enabled = False
        IN1_Lbl_AudioCSParityError.BackColor = SystemColors.Control
        IN1_Lbl_AudioMuteError.Enabled = False
        IN1_Lbl_AudioMuteError.BackColor = SystemColors.Control

        IN2_Led_NoSync.Enabled = False
        IN2_Led_NoSync.BackColor = SystemColors.Control
        IN2_Led_VideoCRCError.Enabled = False
        IN2_Led_VideoCRCError.BackColor = SystemColors.Control
        IN2_Led_FreezeError.Enabled = False
        IN2_Led_FreezeError.BackColor = SystemColors.Control
        IN2_Led_ColorDetectionError.Enabled = False
        IN2_Led_ColorDetectionError.BackColor = SystemColors.Control
        IN2_Led_BlackError.Enabled = False
        IN2_Led_BlackError.BackColor = SystemColors.Control
        IN2_Led_NoEmbeddedAudio.Enabled = False
        IN2_Led_NoEmbeddedAudio.BackColor = SystemColors.Control
        IN2_Lbl_AudioCSParityError.Enabled = False
        IN2_Lbl_AudioCSParityError.BackColor = SystemColors.Control
        IN2_Lbl_AudioMuteError.Enabled = False
        IN2_Lbl_AudioMuteError.BackColor = SystemColors.Control

        MakeIndicator(Lbl_Indicator_IN1, 2)
        MakeIndicator(Lbl_Indicator_IN2, 2)
    End Sub
    ''' <summary>
    ''' Returns True when the panel is unlocked, that is, when the PanelLock value for this module's
    ''' section is 0.
    ''' </summary>
    Private Function ReadLockModeFlag() As Boolean
        Dim IniFullPathName As String
        Dim IniFilePathName As String
        Dim KeyName As String
        Dim Pos As Int32
        Dim LockMode As Int32

        IniFullPathName = Application.UserAppDataPath
        ' Drops the last two path components, keeping the trailing separator. For example
        ' "C:\D\Co\Prod\1.0" gives "C:\D\Co\", and then the fixed subfolder and file name are
        ' appended.
        Pos = IniFullPathName.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
        Pos = IniFullPathName.LastIndexOf(System.IO.Path.DirectorySeparatorChar, Pos - 1)
        IniFilePathName = IniFullPathName.Substring(0, Pos + 1)
        IniFilePathName = IniFilePathName & "Changeover Switcher GUI\"
        IniFilePathName = IniFilePathName & "\80SDICS.ini"
        KeyName = ModuleName & "_" & FrameName
        ' The section name is "Module_Frame". Any nonzero PanelLock value means locked, and the
        ' function returns False.
        LockMode = SettingImportExport.GetIniInt(KeyName, "PanelLock", IniFilePathName)
        If LockMode <> 0 Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Redraws everything from the current Data_Byte snapshot. Buttons are enabled only while
    ''' connected and unlocked, and all lamps are enabled while connected.
    ''' </summary>
    Private Sub Timer_PollingStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_PollingStatus.Tick
        If GUI_Connect_OK = True Then
            If ReadLockModeFlag() Then
                Btn_IN1.Enabled = True
                Btn_IN2.Enabled = True
            Else
                Btn_IN1.Enabled = False
                Btn_IN2.Enabled = False
            End If
            IN1_Led_NoSync.Enabled = True
            IN1_Led_VideoCRCError.Enabled = True
            IN1_Led_FreezeError.Enabled = True
            IN1_Led_ColorDetectionError.Enabled = True
            IN1_Led_BlackError.Enabled = True
            IN1_Led_NoEmbeddedAudio.Enabled = True
            IN1_Lbl_AudioCSParityError.Enabled = True
            IN1_Lbl_AudioMuteError.Enabled = True
            IN2_Led_NoSync.Enabled = True
            IN2_Led_VideoCRCError.Enabled = True
            IN2_Led_FreezeError.Enabled = True
            IN2_Led_ColorDetectionError.Enabled = True
            IN2_Led_BlackError.Enabled = True
            IN2_Led_NoEmbeddedAudio.Enabled = True
            IN2_Lbl_AudioCSParityError.Enabled = True
            IN2_Lbl_AudioMuteError.Enabled = True

            Lbl_Indicator_IN1.Enabled = True
            ' And binds tighter than Or, so each term is a masked byte, and any nonzero result
            ' counts as True. The indicator turns red if any of bits 0-4 of byte 18, any of the
            ' low four bits of byte 46, or any bit of bytes 38-41 is set. Example: byte 18 = 0x20
            ' with the rest zero stays lime, because bit 5 is not tested.
            If Data_Byte(18) And 1 Or Data_Byte(18) And 2 Or Data_Byte(18) And 4 Or Data_Byte(18) And 8 _
               Or Data_Byte(18) And 16 Or Data_Byte(46) And 15 Or Data_Byte(38) Or Data_Byte(39) Or Data_Byte(40) Or Data_Byte(41) Then
                MakeIndicator(Lbl_Indicator_IN1, 0)
            Else 'active
                MakeIndicator(Lbl_Indicator_IN1, 1)
            End If

            Lbl_Indicator_IN2.Enabled = True
            ' Same test for IN2, with every offset moved up by 48: 18 becomes 66, 46 becomes 94,
            ' and 38-41 become 86-89.
            If Data_Byte(66) And 1 Or Data_Byte(66) And 2 Or Data_Byte(66) And 4 Or Data_Byte(66) And 8 _
               Or Data_Byte(66) And 16 Or Data_Byte(94) And 15 Or Data_Byte(86) Or Data_Byte(87) Or Data_Byte(88) Or Data_Byte(89) Then
                MakeIndicator(Lbl_Indicator_IN2, 0)
            Else 'active
                MakeIndicator(Lbl_Indicator_IN2, 1)
            End If

            ' Bit 0 of byte 115 picks the selected input, 0 for IN1 and 1 for IN2. If byte 1124 is
            ' 0, that button blinks through its timer and the other blink timer is stopped.
            ' Otherwise the selected button is solid lime and the other is grey.
            Select Case Data_Byte(115) And 1
                Case 0
                    If Data_Byte(1124) = 0 Then
                        IN1_MasterBP_ON = 1
                        IN1_BpON = 1
                        IN1_BP_BlinkTimer.Enabled = True
                        IN2_BP_BlinkTimer.Enabled = False
                    Else
                        IN1_MasterBP_ON = 0
                        IN1_BpON = 0
                        IN1_BP_BlinkTimer.Enabled = False
                        Btn_IN1.BackColor = Color.Lime
                        Btn_IN2.BackColor = System.Drawing.Color.LightGray
                    End If

                Case 1
                    If Data_Byte(1124) = 0 Then
                        IN2_MasterBP_ON = 1
                        IN2_BpON = 1
                        IN2_BP_BlinkTimer.Enabled = True
                        IN1_BP_BlinkTimer.Enabled = False
                    Else
                        IN2_MasterBP_ON = 0
                        IN2_BpON = 0
                        IN2_BP_BlinkTimer.Enabled = False

                        Btn_IN1.BackColor = Color.LightGray
                        Btn_IN2.BackColor = Color.Lime
                    End If
            End Select
            'error display 
            If (Data_Byte(1124) And 1) = 0 Then
                IN1_Led_NoSync.BackColor = Color.Gray
                IN1_Led_VideoCRCError.BackColor = Color.Gray
                IN1_Led_FreezeError.BackColor = Color.Gray
                IN1_Led_ColorDetectionError.BackColor = Color.Gray
                IN1_Led_BlackError.BackColor = Color.Gray
                IN1_Led_NoEmbeddedAudio.BackColor = Color.Gray
                IN1_Lbl_AudioCSParityError.BackColor = Color.Gray
                IN1_Lbl_AudioMuteError.BackColor = Color.Gray
                IN2_Led_NoSync.BackColor = Color.Gray
                IN2_Led_VideoCRCError.BackColor = Color.Gray
                IN2_Led_FreezeError.BackColor = Color.Gray
                IN2_Led_ColorDetectionError.BackColor = Color.Gray
                IN2_Led_BlackError.BackColor = Color.Gray
                IN2_Led_NoEmbeddedAudio.BackColor = Color.Gray
                IN2_Lbl_AudioCSParityError.BackColor = Color.Gray
                IN2_Lbl_AudioMuteError.BackColor = Color.Gray
                IN1_BP_BlinkTimer.Enabled = ((Data_Byte(115) And 1) = 0)
            Else
                ' In the else branch the IN1 blink timer is always stopped, and each lamp follows
                ' one rule. A set mask bit in bytes 1071-1085 makes it grey; otherwise a set
                ' status bit makes it red; otherwise it is pale green.
                IN1_BP_BlinkTimer.Enabled = False
                If Data_Byte(1071) And 1 Then
                    IN1_Led_NoSync.BackColor = Color.Gray
                ElseIf Data_Byte(18) And 1 Then
                    IN1_Led_NoSync.BackColor = Color.Red
                Else
                    IN1_Led_NoSync.BackColor = Color.PaleGreen
                End If

                ' The other IN1 lamps are evaluated only when NoSync is neither masked nor
                ' flagged. Otherwise the else branch greys all of them.
                If (Data_Byte(1071) And 1) = 0 And (Data_Byte(18) And 1) = 0 Then
                    If Data_Byte(1073) And 1 Then
                        IN1_Led_VideoCRCError.BackColor = Color.Gray
                    ElseIf Data_Byte(18) And 2 Then
                        IN1_Led_VideoCRCError.BackColor = Color.Red
                    Else
                        IN1_Led_VideoCRCError.BackColor = Color.PaleGreen
                    End If

                    If Data_Byte(1075) And 1 Then
                        IN1_Led_FreezeError.BackColor = Color.Gray
                    ElseIf Data_Byte(18) And 4 Then
                        IN1_Led_FreezeError.BackColor = Color.Red
                    Else
                        IN1_Led_FreezeError.BackColor = Color.PaleGreen
                    End If

                    If Data_Byte(1077) And 1 Then
                        IN1_Led_ColorDetectionError.BackColor = Color.Gray
                    ElseIf Data_Byte(18) And 8 Then
                        IN1_Led_ColorDetectionError.BackColor = Color.Red
                    Else
                        IN1_Led_ColorDetectionError.BackColor = Color.PaleGreen
                    End If

                    If Data_Byte(1079) And 1 Then
                        IN1_Led_BlackError.BackColor = Color.Gray
                    ElseIf Data_Byte(18) And 16 Then
                        IN1_Led_BlackError.BackColor = Color.Red
                    Else
                        IN1_Led_BlackError.BackColor = Color.PaleGreen
                    End If

                    ' The low nibble of byte 1081 masks the four flags in byte 46 bit for bit, and
                    ' all four masked makes the lamp grey. Each term is nonzero only when its mask
                    ' bit is clear and its flag bit is set. Example: 1081 = 0x02 with 46 = 0x02
                    ' gives green, while 46 = 0x04 gives red.
                    If (Data_Byte(1081) And 15) = 15 Then
                        IN1_Led_NoEmbeddedAudio.BackColor = Color.Gray
                    ElseIf (((Data_Byte(1081) And &H1) = 0) And (Data_Byte(46) And &H1)) Or _
                           (((Data_Byte(1081) And &H2) = 0) And (Data_Byte(46) And &H2)) Or _
                           (((Data_Byte(1081) And &H4) = 0) And (Data_Byte(46) And &H4)) Or _
                           (((Data_Byte(1081) And &H8) = 0) And ((Data_Byte(46) And &H8))) Then
                        IN1_Led_NoEmbeddedAudio.BackColor = Color.Red
                    Else
                        IN1_Led_NoEmbeddedAudio.BackColor = Color.PaleGreen
                    End If

                    ' Mask bit n of byte 1083 covers the low nibble of byte 38+n, so bit 0 covers
                    ' byte 38 and bit 3 covers byte 41. All four masked makes the lamp grey.
                    If (Data_Byte(1083) And 15) = 15 Then
                        IN1_Lbl_AudioCSParityError.BackColor = Color.Gray
                    ElseIf (((Data_Byte(1083) And &H1) = 0) And (Data_Byte(38) And 15)) Or _
                           (((Data_Byte(1083) And &H2) = 0) And (Data_Byte(39) And 15)) Or _
                           (((Data_Byte(1083) And &H4) = 0) And (Data_Byte(40) And 15)) Or _
                           (((Data_Byte(1083) And &H8) = 0) And ((Data_Byte(41) And 15))) Then
                        IN1_Lbl_AudioCSParityError.BackColor = Color.Red
                    Else
                        IN1_Lbl_AudioCSParityError.BackColor = Color.PaleGreen
                    End If

                    ' The eight mask bits of byte 1085 cover the high nibbles of bytes 38 and 39
                    ' in order. Bits 0-3 cover bits 4-7 of byte 38, and bits 4-7 cover bits 4-7 of
                    ' byte 39. All eight masked makes the lamp grey.
                    If (Data_Byte(1085) And 255) = 255 Then
                        IN1_Lbl_AudioMuteError.BackColor = Color.Gray
                    ElseIf (((Data_Byte(1085) And &H1) = 0) And (Data_Byte(38) And 16)) Or _
                           (((Data_Byte(1085) And &H2) = 0) And (Data_Byte(38) And 32)) Or _
                           (((Data_Byte(1085) And &H4) = 0) And (Data_Byte(38) And 64)) Or _
                           (((Data_Byte(1085) And &H8) = 0) And (Data_Byte(38) And 128)) Or _
                           (((Data_Byte(1085) And &H10) = 0) And (Data_Byte(39) And 16)) Or _
                           (((Data_Byte(1085) And &H20) = 0) And (Data_Byte(39) And 32)) Or _
                           (((Data_Byte(1085) And &H40) = 0) And (Data_Byte(39) And 64)) Or _
                           (((Data_Byte(1085) And &H80) = 0) And (Data_Byte(39) And 128)) Then
                        IN1_Lbl_AudioMuteError.BackColor = Color.Red
                    Else
                        IN1_Lbl_AudioMuteError.BackColor = Color.PaleGreen
                    End If
                Else
                    IN1_Led_VideoCRCError.BackColor = Color.Gray
                    IN1_Led_FreezeError.BackColor = Color.Gray
                    IN1_Led_ColorDetectionError.BackColor = Color.Gray
                    IN1_Led_BlackError.BackColor = Color.Gray
                    IN1_Led_NoEmbeddedAudio.BackColor = Color.Gray
                    IN1_Lbl_AudioCSParityError.BackColor = Color.Gray
                    IN1_Lbl_AudioMuteError.BackColor = Color.Gray
                End If

                ' IN2 reuses the same mask bytes (1071-1085) as IN1. Only the status bytes change,
                ' to 66, 94 and 86-89.
                If (Data_Byte(1071) And 1) Then
                    IN2_Led_NoSync.BackColor = Color.Gray
                ElseIf Data_Byte(66) And 1 Then
                    IN2_Led_NoSync.BackColor = Color.Red
                Else
                    IN2_Led_NoSync.BackColor = Color.PaleGreen
                End If

                If (Data_Byte(1071) And 1) = 0 And (Data_Byte(66) And 1) = 0 Then
                    If (Data_Byte(1073) And 1) Then
                        IN2_Led_VideoCRCError.BackColor = Color.Gray
                    ElseIf Data_Byte(66) And 2 Then
                        IN2_Led_VideoCRCError.BackColor = Color.Red
                    Else
                        IN2_Led_VideoCRCError.BackColor = Color.PaleGreen
                    End If

                    If Data_Byte(1075) And 1 Then
                        IN2_Led_FreezeError.BackColor = Color.Gray
                    ElseIf Data_Byte(66) And 4 Then
                        IN2_Led_FreezeError.BackColor = Color.Red
                    Else
                        IN2_Led_FreezeError.BackColor = Color.PaleGreen
                    End If

                    If Data_Byte(1077) And 1 Then
                        IN2_Led_ColorDetectionError.BackColor = Color.Gray
                    ElseIf Data_Byte(66) And 8 Then
                        IN2_Led_ColorDetectionError.BackColor = Color.Red
                    Else
                        IN2_Led_ColorDetectionError.BackColor = Color.PaleGreen
                    End If

                    If (Data_Byte(1079) And 1) Then
                        IN2_Led_BlackError.BackColor = Color.Gray
                    ElseIf Data_Byte(66) And 16 Then
                        IN2_Led_BlackError.BackColor = Color.Red
                    Else
                        IN2_Led_BlackError.BackColor = Color.PaleGreen
                    End If

                    If (Data_Byte(1081) And 15) = 15 Then
                        IN2_Led_NoEmbeddedAudio.BackColor = Color.Gray
                    ElseIf (((Data_Byte(1081) And &H1) = 0) And (Data_Byte(94) And &H1)) Or _
                           (((Data_Byte(1081) And &H2) = 0) And (Data_Byte(94) And &H2)) Or _
                           (((Data_Byte(1081) And &H4) = 0) And (Data_Byte(94) And &H4)) Or _
                           (((Data_Byte(1081) And &H8) = 0) And ((Data_Byte(94) And &H8))) Then
                        IN2_Led_NoEmbeddedAudio.BackColor = Color.Red
                    Else
                        IN2_Led_NoEmbeddedAudio.BackColor = Color.PaleGreen
                    End If

                    If (Data_Byte(1083) And 15) = 15 Then
                        IN2_Lbl_AudioCSParityError.BackColor = Color.Gray
                    ElseIf (((Data_Byte(1083) And &H1) = 0) And (Data_Byte(86) And 15)) Or _
                           (((Data_Byte(1083) And &H2) = 0) And (Data_Byte(87) And 15)) Or _
                           (((Data_Byte(1083) And &H4) = 0) And (Data_Byte(88) And 15)) Or _
                           (((Data_Byte(1083) And &H8) = 0) And ((Data_Byte(89) And 15))) Then
                        IN2_Lbl_AudioCSParityError.BackColor = Color.Red
                    Else
                        IN2_Lbl_AudioCSParityError.BackColor = Color.PaleGreen
                    End If

                    If (Data_Byte(1085) And 255) = 255 Then
                        IN2_Lbl_AudioMuteError.BackColor = Color.Gray
                    ElseIf (((Data_Byte(1085) And &H1) = 0) And (Data_Byte(86) And 16)) Or _
                           (((Data_Byte(1085) And &H2) = 0) And (Data_Byte(86) And 32)) Or _
                           (((Data_Byte(1085) And &H4) = 0) And (Data_Byte(86) And 64)) Or _
                           (((Data_Byte(1085) And &H8) = 0) And (Data_Byte(86) And 128)) Or _
                           (((Data_Byte(1085) And &H10) = 0) And (Data_Byte(87) And 16)) Or _
                           (((Data_Byte(1085) And &H20) = 0) And (Data_Byte(87) And 32)) Or _
                           (((Data_Byte(1085) And &H40) = 0) And (Data_Byte(87) And 64)) Or _
                           (((Data_Byte(1085) And &H80) = 0) And (Data_Byte(87) And 128)) Then
                        IN2_Lbl_AudioMuteError.BackColor = Color.Red
                    Else
                        IN2_Lbl_AudioMuteError.BackColor = Color.PaleGreen
                    End If
                Else
                    IN2_Lbl_AudioMuteError.BackColor = Color.PaleGreen
                    IN2_Led_VideoCRCError.BackColor = Color.Gray
                    IN2_Led_FreezeError.BackColor = Color.Gray
                    IN2_Led_ColorDetectionError.BackColor = Color.Gray
                    IN2_Led_BlackError.BackColor = Color.Gray
                    IN2_Led_NoEmbeddedAudio.BackColor = Color.Gray
                    IN2_Lbl_AudioCSParityError.BackColor = Color.Gray
                    IN2_Lbl_AudioMuteError.BackColor = Color.Gray
                End If
            End If
        Else
            DisableItems()
        End If
    End Sub

    Private Sub WatchSDI_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Change(-1, -1) stops further MyClock callbacks. The 1-second sleep gives a callback
        ' already running time to finish before the view is unmapped, and zeroing mapData makes
        ' any later callback return at its first check.
        timer.Change(-1, -1)
        Threading.Thread.Sleep(1000)
        BasStart_Main.UnmapViewOfFile(mapData)
        mapData = 0
        BasStart_Main.CloseHandle(fileMap)
        fileMap = 0
        mutexForFileMap.Close()
    End Sub

    Private Sub pbForDoubleClick_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbForDoubleClick.DoubleClick
        Dim myProcess As New Process()
        Try
            myProcess.StartInfo.FileName = "80SDICS.exe"
            ' Passes the IP and the quoted module and frame names, so names with spaces stay
            ' single arguments. Any failure to start, such as a missing program, is swallowed.
            myProcess.StartInfo.Arguments = IPAddress + " " + """" + ModuleName + """" + " " + """" + FrameName + """"

            myProcess.Start()
        Catch e1 As Exception
        End Try
    End Sub
    Private IN1_BpBlinkCnt As Int32
    ''' <summary>
    ''' The poll tick enables this timer while IN1 is selected and byte 1124 is 0. From the first
    ''' tick the interval is forced to 300 ms, and odd counts give pale green while even counts give
    ''' grey, so one on/off cycle takes 600 ms. It stops itself and greys IN1 once the link is lost.
    ''' </summary>
    Private Sub IN1_BP_BlinkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IN1_BP_BlinkTimer.Tick
        If GUI_Connect_OK = False Then
            IN1_BP_BlinkTimer.Enabled = False
            Btn_IN1.BackColor = System.Drawing.Color.LightGray
        Else
            IN1_BP_BlinkTimer.Interval = 300
            IN1_BpBlinkCnt = IN1_BpBlinkCnt + 1
            If IN1_BpBlinkCnt And 1 Then
                Btn_IN1.BackColor = Color.PaleGreen
                Btn_IN2.BackColor = Color.LightGray
            Else
                Btn_IN1.BackColor = Color.LightGray
                Btn_IN2.BackColor = Color.LightGray
            End If
        End If
    End Sub
    Private IN2_BpBlinkCnt As Int32
    ''' <summary>
    ''' Mirror of the IN1 blink for IN2. Both blink handlers set both buttons' colours, and the poll
    ''' tick stops one blink timer whenever it starts the other.
    ''' </summary>
    Private Sub IN2_BP_BlinkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IN2_BP_BlinkTimer.Tick
        If GUI_Connect_OK = False Then
            IN2_BP_BlinkTimer.Enabled = False
            Btn_IN2.BackColor = System.Drawing.Color.LightGray
        Else
            IN2_BP_BlinkTimer.Interval = 300
            IN2_BpBlinkCnt = IN2_BpBlinkCnt + 1
            If IN2_BpBlinkCnt And 1 Then
                Btn_IN1.BackColor = Color.LightGray
                Btn_IN2.BackColor = Color.PaleGreen
            Else
                Btn_IN1.BackColor = Color.LightGray
                Btn_IN2.BackColor = Color.LightGray
            End If
        End If
    End Sub
    ''' <summary>
    ''' A press sends SETUP,98,0 at once and starts the hold timer. IN1 blinking pauses until the
    ''' hold completes or the poll tick restarts it.
    ''' </summary>
    Private Sub Btn_IN1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_IN1.MouseDown
        SendStringDataMain("SETUP,98,0" & vbCrLf, GroupBox_Name.Text)
        BypassTimer1.Enabled = True
        IN1_BpCnt = 0
        IN1_BP_BlinkTimer.Enabled = False
    End Sub
    Private Sub Btn_IN1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_IN1.MouseUp
        ' Releasing before the hold completes stops BypassTimer1, so SETUP,100,0 is not sent.
        BypassTimer1.Enabled = False
    End Sub
    ''' <summary>
    ''' IN2 has no hold step: one command is sent on press. The IN1 blink is also stopped.
    ''' </summary>
    Private Sub Btn_IN2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_IN2.MouseDown
        IN1_BP_BlinkTimer.Enabled = False
        SendStringDataMain("SETUP,98,1" + vbCrLf, GroupBox_Name.Text)
    End Sub
    ''' <summary>
    ''' Counts hold ticks; reset on each IN1 press and after the hold completes.
    ''' </summary>
    Private IN1_BpCnt As Int32
    ''' <summary>
    ''' The first tick uses the designer interval and later ticks use 250 ms. On the fourth tick the
    ''' count reaches 4, which is more than 3, so the second command is sent, IN1 blinking resumes
    ''' and the timer stops. The hold therefore lasts the first interval plus about 750 ms.
    ''' </summary>
    Private Sub BypassTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BypassTimer1.Tick
        BypassTimer1.Interval = 250
        IN1_BpCnt = IN1_BpCnt + 1
        If IN1_BpCnt > 3 Then
            IN1_BP_BlinkTimer.Enabled = True
            SendStringDataMain("SETUP,100,0" + vbCrLf, GroupBox_Name.Text)
            BypassTimer1.Enabled = False
            IN1_BpCnt = 0
        End If
    End Sub
    ''' <summary>
    ''' Counts consecutive all-zero headers; reset by a valid header or a heartbeat change.
    ''' </summary>
    Private InvalidDataCount As Int32 = 0
    ''' <summary>
    ''' Runs on the thread pool every 50 ms and waits up to 500 ms for the mutex. An abandoned mutex
    ''' is still acquired by this thread, so it is released before returning. The other listed
    ''' exceptions return without reading.
    ''' </summary>
    Public Sub MyClock(ByVal o As Object)
        If mapData = 0 Then Exit Sub
        Try
            If Not mutexForFileMap.WaitOne(500, False) Then
                Return
            End If
        Catch e As System.ObjectDisposedException
            Return
        Catch e As System.ArgumentOutOfRangeException
            Return
        Catch e As System.Threading.AbandonedMutexException
            mutexForFileMap.ReleaseMutex()
            Return
        Catch e As System.InvalidOperationException
            Return
        End Try
        ' Checked again after the wait, because the view may have been unmapped while this
        ' callback was waiting.
        If mapData = 0 Then Exit Sub
        Dim CheckString(3) As Byte
        System.Runtime.InteropServices.Marshal.Copy(mapData, CheckString, 0, 4)
        ' The block is copied only when its first four bytes match a fixed marker. The mutex is
        ' released straight after the check or the copy in both branches.
        If CheckString(0) = &H44 And CheckString(1) = &H41 And CheckString(2) = &H54 And CheckString(3) = &H41 Then
            System.Runtime.InteropServices.Marshal.Copy(mapData, Data_Byte, 0, 2048)
            mutexForFileMap.ReleaseMutex()
            InvalidDataCount = 0
        Else
            mutexForFileMap.ReleaseMutex()
            ' An all-zero header counts toward disconnect: more than 10 in a row (11 reads, about
            ' 0.55 s) clears the link flag. A header that is nonzero but wrong is ignored without
            ' counting.
            If CheckString(0) = 0 And CheckString(1) = 0 And CheckString(2) = 0 And CheckString(3) = 0 Then
                InvalidDataCount = InvalidDataCount + 1
                If (InvalidDataCount > 10) Then
                    GUI_Connect_OK = False
                End If
                Exit Sub
            End If
            Exit Sub
        End If

        ' Bytes 784-786 act as a heartbeat. If they are unchanged for more than 80 consecutive
        ' valid reads (81 × 50 ms, about 4 s), the link is considered lost. The type check runs
        ' only when the heartbeat changes.
        If Data_Byte(786) = PreviousHour And Data_Byte(785) = PreviousMinute And Data_Byte(784) = PreviousSecond Then
            SameTimeCounter += 1
            If SameTimeCounter > 80 Then GUI_Connect_OK = False
        Else
            PreviousHour = Data_Byte(786)
            PreviousMinute = Data_Byte(785)
            PreviousSecond = Data_Byte(784)
            SameTimeCounter = 0
            InvalidDataCount = 0
            ' Byte 1917 must be 1. On the third consecutive changed-heartbeat read with another
            ' value, InvalidModuleType is latched and a two-language message is shown. While
            ' latched, each later wrong read only clears the link flag.
            If Data_Byte(1917) <> 1 Then
                If InvalidModuleType = True Then
                    GUI_Connect_OK = False
                    Return
                End If
                InvalidModuleTypeCount = InvalidModuleTypeCount + 1
                If InvalidModuleTypeCount > 2 Then
                    InvalidModuleType = True
                    Dim msg(1) As String
                    msg(0) = GroupBox_Name.Text + " の接続先のモジュールタイプが異なります。" + vbCrLf + "モジュールタイプの設定を確認してください。"
                    msg(1) = "The connected module is not the correct type."
                    MsgBoxMultiLanguage(msg, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    GUI_Connect_OK = False
                End If
            Else
                ' A correct type clears the latch and the count, so a later mismatch can show the
                ' message again.
                InvalidModuleTypeCount = 0
                InvalidModuleType = False
                GUI_Connect_OK = True
            End If
        End If
    End Sub

    Private Sub TimerFirstAfter1Sec_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerFirstAfter1Sec.Tick
        ' Disabled first so this handler runs only once, then focus moves to a lamp control.
        TimerFirstAfter1Sec.Enabled = False
        IN1_Led_NoSync.Focus()
    End Sub
End Class
