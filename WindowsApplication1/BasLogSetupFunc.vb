' Fills the log-setup dialog and the main window's log indicators from device data bytes, the INI
' file and shared globals, and later turns the dialog's choices back into those globals, device
' commands and saved settings. LogSetup_Init reads the settings, sets the controls and records the
' values loaded into the Old_ globals. LogSetup_Set reads the same controls and rebuilds the
' trigger bit mask. It then sends the time- or event-mode SETUP command, calls INI_Write and
' refreshes those Old_ values. Both methods share the globals LogEventTrgBuff, LogTimeMode,
' MaxLogEvent and AutoSave. Option Compare Text makes string comparisons ignore case.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Math
Module BasLogSetupFunc
    ''' <summary>
    ''' Loads the current logging settings into the LogSetup dialog and the SDI_Main indicators; it
    ''' sends nothing to the device and writes nothing to the INI file.
    ''' </summary>
    Public Sub LogSetup_Init()
        Dim i As Integer
        Dim b(16) As Long
        Dim iniFileName As String

        b(0) = 1
        b(1) = 2
        b(2) = 4
        b(3) = 8
        b(4) = &H10s
        b(5) = &H20s
        b(6) = &H40s
        b(7) = &H80s

        ' A nonzero Data_Byte(1905) selects time mode, which enables the step box and disables the
        ' three event-trigger boxes; zero selects event mode, which does the opposite.
        If Data_Byte(1905) Then
            LogSetup.Chk_TimeMode.Checked = True
            LogSetup.Chk_EventMode.Checked = False

            LogTimeMode = 1
            LogSetup.nudTimeStep.Enabled = True

            LogSetup.Chk_Trg_SELECT.Enabled = False
            LogSetup.Chk_Trg_OUT_Error.Enabled = False
            LogSetup.Chk_Trg_IN_Error.Enabled = False
        Else
            LogSetup.Chk_TimeMode.Checked = False
            LogSetup.Chk_EventMode.Checked = True

            LogTimeMode = 0
            LogSetup.nudTimeStep.Enabled = False

            LogSetup.Chk_Trg_SELECT.Enabled = True
            LogSetup.Chk_Trg_OUT_Error.Enabled = True
            LogSetup.Chk_Trg_IN_Error.Enabled = True
        End If

        ' Keeps the step in 1..255 before it reaches nudTimeStep, so 0 becomes 1 and 300 becomes
        ' 255.
        i = Data_Byte(1910)
        If i < 1 Then
            i = 1
        ElseIf i > 255 Then
            i = 255
        End If

        LogSetup.nudTimeStep.Value = i

        Old_LogTimeStep = LogTimeStep

        iniFileName = ModuleName & "_" & FrameName

        BasIniFunc.GetPrivateProfileInt(iniFileName, "MaxLogEvent", 10000, IniFile)
        LogSetup.Txt_MaxLogEvent.Text = MaxLogEvent
        Old_MaxLogEvent = MaxLogEvent

        'イベントトリガーが登録されていない場合、デフォルト値を登録
        LogEventTrgBuff = BasIniFunc.GetPrivateProfileInt(iniFileName, "LogEventTrgBuff", 7, IniFile)
        ' Each trigger box follows one bit of LogEventTrgBuff; the default mask 7 checks SELECT,
        ' OUT_Error and IN_Error and leaves the rest unchecked.
        If (LogEventTrgBuff And 1) Then     'SELECT端子
            LogSetup.Chk_Trg_SELECT.Checked = True
        Else
            LogSetup.Chk_Trg_SELECT.Checked = False
        End If

        If (LogEventTrgBuff And 2) Then     'OUTPUT Error
            LogSetup.Chk_Trg_OUT_Error.Checked = True
        Else
            LogSetup.Chk_Trg_OUT_Error.Checked = False
        End If

        'LOSSビットはGUI上からの操作のみとする
        If (LogEventTrgBuff And 4) Then     'LOSS Lock
            LogSetup.Chk_Trg_IN_Error.Checked = True
        Else
            LogSetup.Chk_Trg_IN_Error.Checked = False
        End If

        ' Bits 4 and 8 share one check box, so either bit checks it.
        If (LogEventTrgBuff And 12) Then    'LOCK
            ' This test decides the box's final state, so a mask of 8 first unchecks the box at
            ' the bit-4 test and then checks it here.
            LogSetup.Chk_Trg_IN_Error.Checked = True
        Else
            LogSetup.Chk_Trg_IN_Error.Checked = False
        End If
        '------------------------------------------------------------------
        If (LogEventTrgBuff And 16) Then    'Packet Loss
            LogSetup.Chk_Trg_PktLoss.Checked = True
        Else
            LogSetup.Chk_Trg_PktLoss.Checked = False
        End If

        If (LogEventTrgBuff And 32) Then    'Sync Loss
            LogSetup.Chk_Trg_SyErr.Checked = True
        Else
            LogSetup.Chk_Trg_SyErr.Checked = False
        End If

        If (LogEventTrgBuff And 64) Then    'CC Error
            LogSetup.Chk_Trg_CC_Err.Checked = True
        Else
            LogSetup.Chk_Trg_CC_Err.Checked = False
        End If

        If (LogEventTrgBuff And 128) Then   'TS Loss
            LogSetup.Chk_Trg_TS_Err.Checked = True
        Else
            LogSetup.Chk_Trg_TS_Err.Checked = False
        End If

        If (LogEventTrgBuff And 256) Then   'Null PID
            LogSetup.Chk_Trg_Null.Checked = True
        Else
            LogSetup.Chk_Trg_Null.Checked = False
        End If

        If (LogEventTrgBuff And 512) Then   'PID Error
            LogSetup.Chk_Trg_PID_Err.Checked = True
        Else
            LogSetup.Chk_Trg_PID_Err.Checked = False
        End If

        If (LogEventTrgBuff And 1024) Then  'No Detect
            LogSetup.Chk_Trg_NoDet.Checked = True
        Else
            LogSetup.Chk_Trg_NoDet.Checked = False
        End If

        ' Stores the mask just loaded as its baseline; LogSetup_Set refreshes this baseline after
        ' saving.
        Old_LogEventTrgBuff = LogEventTrgBuff

        LogSetup.Txt_MaxLogEvent.Text = MaxLogEvent

        'オートスクロール
        If AutoScrollFlag Then
            ' Mirrors the shared AutoScrollFlag onto the main window's check box.
            SDI_Main.Chk_AutoScroll.Checked = True
        Else
            SDI_Main.Chk_AutoScroll.Checked = False
        End If

        'Logging中だったら表示を変更(Logging中でないと「Non-Auto」にならないから)
        If Logging_On Then
            If AutoSave Then
                LogSetup.Chk_AutoSave_ON.Checked = True
                SDI_Main.Lbl_LED_AutoSave.BackColor = System.Drawing.Color.Lime
                SDI_Main.Lbl_LED_AutoSave.Text = "AutoSave"
                ' The maximum-event box can be edited only while AutoSave is on.
                LogSetup.Txt_MaxLogEvent.Enabled = True
            Else
                LogSetup.Chk_AutoSave_ON.Checked = False
                SDI_Main.Lbl_LED_AutoSave.BackColor = System.Drawing.Color.DarkOrange
                SDI_Main.Lbl_LED_AutoSave.Text = "Non-Auto"
                LogSetup.Txt_MaxLogEvent.Enabled = False
            End If
        End If

        ''保存フォルダーを表示。
        SDI_Main.Txt_Log_SaveFolder.Text = CSV_Dir
    End Sub

    ''' <summary>
    ''' Applies the dialog to the globals, sends the logging mode to WindowName, saves the settings
    ''' and updates the main window's mode and AutoSave display.
    ''' </summary>
    Public Sub LogSetup_Set()
        Dim a As String

        TX_Error = 0

        If TX_Error = 0 Then
            ' Rebuilds the mask from zero; each box adds its bit at most once, so the sum equals a
            ' bitwise OR.
            LogEventTrgBuff = 0

            If LogSetup.Chk_Trg_SELECT.Checked Then
                LogEventTrgBuff = 1
            End If

            If LogSetup.Chk_Trg_OUT_Error.Checked Then
                LogEventTrgBuff = LogEventTrgBuff + 2
            End If

            ' One box drives both bit 4 and bit 8, so checking only SELECT and IN_Error gives 1 +
            ' 4 + 8 = 13.
            If LogSetup.Chk_Trg_IN_Error.Checked Then
                LogEventTrgBuff = LogEventTrgBuff + 4
            End If

            If LogSetup.Chk_Trg_IN_Error.Checked Then
                LogEventTrgBuff = LogEventTrgBuff + 8
            End If

            If LogSetup.Chk_Trg_PktLoss.Checked Then
                LogEventTrgBuff = LogEventTrgBuff + 16
            End If

            If LogSetup.Chk_Trg_SyErr.Checked Then
                LogEventTrgBuff = LogEventTrgBuff + 32
            End If

            If LogSetup.Chk_Trg_CC_Err.Checked Then
                LogEventTrgBuff = LogEventTrgBuff + 64
            End If

            If LogSetup.Chk_Trg_TS_Err.Checked Then
                LogEventTrgBuff = LogEventTrgBuff + 128
            End If

            If LogSetup.Chk_Trg_Null.Checked Then
                LogEventTrgBuff = LogEventTrgBuff + 256
            End If

            If LogSetup.Chk_Trg_PID_Err.Checked Then
                LogEventTrgBuff = LogEventTrgBuff + 512
            End If

            If LogSetup.Chk_Trg_NoDet.Checked Then
                LogEventTrgBuff = LogEventTrgBuff + 1024
            End If

            ' Val reads only the leading number, so "250x" gives 250 and non-numeric text gives 0.
            MaxLogEvent = Val(LogSetup.Txt_MaxLogEvent.Text)
            If LogSetup.Chk_AutoSave_ON.Checked Then
                AutoSave = 1

                SDI_Main.Lbl_LED_AutoSave.BackColor = System.Drawing.Color.Lime
                SDI_Main.Lbl_LED_AutoSave.Text = "AutoSave"
            Else
                AutoSave = 0

                SDI_Main.Lbl_LED_AutoSave.BackColor = System.Drawing.Color.DarkOrange
                SDI_Main.Lbl_LED_AutoSave.Text = "Non-Auto"
            End If

            ' Option Strict Off lets the step's text convert implicitly to LogTimeStep's type.
            LogTimeStep = LogSetup.nudTimeStep.Value.ToString

            If LogSetup.Chk_TimeMode.Checked Then
                ' Time mode sends both lines in one call; with a step of 5 the string is
                ' "SETUP,249,1" and then "SETUP,254,5", each ending in CRLF.
                a = "SETUP,249,1" & vbCrLf
                a = a & "SETUP,254," & LogSetup.nudTimeStep.Value.ToString & vbCrLf
                SendStringDataMain(a, WindowName)

                LogTimeMode = 1
            Else
                ' Event mode sends only the 249 setting with 0 and no step line.
                SendStringDataMain("SETUP,249,0" & vbCrLf, WindowName)
                LogTimeMode = 0
            End If

            ' INI_Write runs only after every setting global above has been updated.
            INI_Write()

            If LogTimeMode Then
                SDI_Main.Lbl_LogMode.Text = "- Time Mode -"
            Else
                SDI_Main.Lbl_LogMode.Text = "- Event Mode -"
            End If

            ' The Old_ values now match what was just applied and saved.
            Old_LogTimeStep = LogTimeStep
            Old_MaxLogEvent = MaxLogEvent
            Old_LogEventTrgBuff = LogEventTrgBuff

            ' The save-folder box is enabled only when AutoSave is on.
            If AutoSave Then
                SDI_Main.Txt_Log_SaveFolder.Enabled = True
            Else
                SDI_Main.Txt_Log_SaveFolder.Enabled = False
            End If
        End If
    End Sub
End Module
