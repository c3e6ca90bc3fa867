' Bridges the GUI to a separate scan module through a named mutex and a shared memory view opened
' in FrmMain_Load, and reflects the module's state on the main window. MyClock takes the mutex,
' reads a four-byte header at the start of the view, and hands each block type to its own handler:
' status data, log rows, or a bulk log download. It keeps GUI_Connect_OK, LogRestartFlag and the
' stall and error counters between calls. Polling_Timer_Tick then redraws the panels from those
' shared flags and the Data_Byte snapshot. SDI_Main_Closing stops the timer and releases the
' mapping before the process ends.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Threading

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    '多重起動を防ぐ 2012/10/29
    '2013/04/09  40-ついるPCとDifferPCが同じタイミングでメインデフォルト画面からログを起動すると
    'ダウンロードエラーが発生する    2013/04/11  ログビュー起動を解除する

    Public Sub MyClock(ByVal o As Object)
        Dim Chk_LogData As String
        Dim IN_nlength As Integer

        '多重起動検査機能を追加 2012/10/29
        If mutexForFileMap Is Nothing Then                  '思い出されない
            GUI_Connect_OK = 0
            LogRestartFlag = 0
            Exit Sub
        End If
        If mapData = 0 Then                        'GUIとｽｷｬﾝモジュルを接続できない
            GUI_Connect_OK = 0
            LogRestartFlag = 0
            Exit Sub
        End If

        ' Once a module of the wrong type has been seen, no more blocks are read.
        If (InvalidModuleType) Then
            GUI_Connect_OK = 0
            Exit Sub
        End If

        If mutexForFileMap Is Nothing Then                  '思い出されない
            Exit Sub
        End If
        ' Waits at most 500 ms for the module to release the block; on timeout the tick is skipped
        ' and all flags are kept.
        If mutexForFileMap.WaitOne(500) = False Then
            Exit Sub
        End If

        '***** for WorkingWithoutClosingGUI - start *********************************************
        System.Runtime.InteropServices.Marshal.Copy(mapData, Data_Byte, 0, 4)
        ' Status block: after the 4-byte peek the full 2048 bytes are copied into Data_Byte, which
        ' the panel routines read on later ticks.
        If (Data_Byte(0) = &H44 And Data_Byte(1) = &H41 And Data_Byte(2) = &H54 And Data_Byte(3) = &H41) Then
            System.Runtime.InteropServices.Marshal.Copy(mapData, Data_Byte, 0, 2048)
            mutexForFileMap.ReleaseMutex()
            ' A wrong value in byte 1917 ends the whole application with End after the message box
            ' is closed.
            If (Data_Byte(1917) <> 1) Then
                InvalidModuleType = True
                MsgBoxMultiLanguage(
                    New String() {"接続先のモジュールタイプが異なります。", "The connected module is not the correct type."}, MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
                End
            End If

            InvalidDataCount = 0

            ' If bytes 784 to 786 match the previous tick, the module's clock has not moved. Each
            ' repeat adds one to SameTimeCounter, and the 81st repeat in a row marks the link as
            ' lost. Until then the tick returns early and leaves the indicator as it was.
            If (Data_Byte(786) = PreviousHour And Data_Byte(785) = PreviousMinute And Data_Byte(784) = PreviousSecond) Then      'time stucks
                SameTimeCounter = SameTimeCounter + 1
                If (SameTimeCounter > 80) Then
                    GUI_Connect_OK = 0
                    Me.BeginInvoke(New MethodInvoker(Sub() Lbl_Main_Connect.BackColor = Color.Red))
                    LogRestartFlag = 0
                    Exit Sub
                End If
                Exit Sub
            Else
                PreviousHour = Data_Byte(786)
                PreviousMinute = Data_Byte(785)
                PreviousSecond = Data_Byte(784)
                SameTimeCounter = 0
            End If

            ' INIT_DONE = 1 tells RX_Input_Buffer that this is a status block; the log branch
            ' passes 2.
            GUI_Connect_OK = 1
            INIT_DONE = 1
            RX_Input_Buffer(INIT_DONE)

            ' LogRestartFlag is cleared on every disconnect path, so a reconnect while logging is
            ' on sends the SETUP command once and then stops re-sending it.
            If (LogRestartFlag = 0 And Logging_On <> 0 And GUI_Connect_OK <> 0) Then
                LogRestartFlag = 1
                SendStringDataMain("SETUP,250,1" & vbCrLf, WindowName)
            End If

        ElseIf (Data_Byte(0) = &H4C And Data_Byte(1) = &H4F And Data_Byte(2) = &H47 And Data_Byte(3) = &H20) Then
            ' Log block: copied into Log_Byte instead of Data_Byte, so the last status snapshot
            ' stays as it was.
            System.Runtime.InteropServices.Marshal.Copy(mapData, Log_Byte, 0, 2048)
            Chk_LogData = " "

            'クライアントはCheck_LogDataに設定、サーバーはメモリに設定
            CopyMemory(mapData, Chk_LogData, 1)

            mutexForFileMap.ReleaseMutex()
            InvalidDataCount = 0
            GUI_Connect_OK = 1
            INIT_DONE = 2
            RX_Input_Buffer(INIT_DONE)

            'CSV_PathのCSVファイルを読み込んで内部配列に格納し、FromFirstRowの状態をcellsに反映する
            SyncLock Me
                Call GetLogData()
            End SyncLock

        ElseIf (Data_Byte(0) = &H4C And Data_Byte(1) = &H4C And Data_Byte(2) = &H4F And Data_Byte(3) = &H47) Then
            ' InDownloading keeps a second callback from starting a download while one is still
            ' decoding; that callback only releases the mutex.
            If (Not InDownloading) Then
                InDownloading = True

                System.Runtime.InteropServices.Marshal.Copy(mapData, LLOG_DATA, 0, 16)
                ' The row count is a 16-bit value from byte 15 (high) and byte 14 (low). Example:
                ' 0x04 and 0x65 give 1125 rows, so 16 + 1125*32 = 36016 bytes are copied.
                IN_nlength = LLOG_DATA(15)
                IN_nlength = (IN_nlength << 8) + LLOG_DATA(14)
                ' Caps the count to the rows that fit after the 16-byte header in LLOG_DATA, so
                ' the second Copy cannot overrun the array.
                If IN_nlength > (LLOG_DATA.Length - 16) \ 32 Then
                    IN_nlength = (LLOG_DATA.Length - 16) \ 32
                End If

                System.Runtime.InteropServices.Marshal.Copy(mapData, LLOG_DATA, 0, 16 + IN_nlength * 32)    '16 + 32*1125
                ' The mutex is released before DecodeAndSaveLogData, so the module is not held up
                ' during decoding and saving.
                mutexForFileMap.ReleaseMutex()
                InvalidDataCount = 0

                GUI_Connect_OK = 1

                LLOGReceivedSize = 16 + IN_nlength * 32
                ' DownloadedSize counts only the row bytes, without the 16-byte header.
                DownloadedSize = LLOGReceivedSize - 16

                DecodeAndSaveLogData()

                InDownloading = False
            Else
                mutexForFileMap.ReleaseMutex()
            End If
        ElseIf (Data_Byte(0) = &H20 And Data_Byte(1) = &H4F And Data_Byte(2) = &H47) Then
            ' This header is taken as proof of a live link, but InvalidDataCount is not reset
            ' here.
            mutexForFileMap.ReleaseMutex()
            GUI_Connect_OK = 1
        Else
            mutexForFileMap.ReleaseMutex()
            ' Only unrecognised headers raise the count; the first three branches reset it. After
            ' 100 in a row the link is marked down.
            InvalidDataCount += 1
            If InvalidDataCount >= 100 Then
                GUI_Connect_OK = 0
                LogRestartFlag = 0
            End If
        End If
        ' GUI_Connect_OK is an integer flag, so any nonzero value gives green.
        Dim connectColor As Color
        If GUI_Connect_OK Then
            connectColor = Color.PaleGreen
        Else
            connectColor = Color.Red
        End If
        Me.BeginInvoke(New MethodInvoker(Sub() Lbl_Main_Connect.BackColor = connectColor))
    End Sub
    ''' <summary>
    ''' Runs on every tick of Polling_Timer. The detail routines run before GUI_Connect_Check, which
    ''' then sets the log controls from the same GUI_Connect_OK value.
    ''' </summary>
    Private Sub Polling_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Polling_Timer.Tick
        PID_ErrorFlag_Read()            'To clear Error information when no operation
        MainPanelDetail()               '2015/01/30
        Input1StatusDetail()            '2015/02/06
        Input2StatusDetail()            '2015/02/06
        OtherStatusDetail()             '2015/01/30
        GUI_Connect_Check()             'Mainパネルの表示コントロール

        PowerStatus()
        SelectStatus()
        ModeStatus()
        AlarmStatus()
        DifferStatus()
        AutoSaveStatus()
        SelectModeStatus()
        TimeViewControl()              'ログファイル保存確認とログデータ更新？
        PanelLockStatus()
        ErrorCountStatus()
        MRAKER_Check()
        SNMP_OPT_Indicater()
        SDI_Main.Lbl_Main_IP.Text = MY_IP
    End Sub

    Public Sub SNMP_OPT_Indicater()
        If (GUI_Connect_OK) Then
            ' Bit 0 of byte 795 in BufStatus_CS5_Other selects the licensed display. When there is
            ' no link, dashes are shown and the licence text box stays visible.
            If (BufStatus_CS5_Other(795) And &H1S) Then
                FuncSet.Lbl_SNMP_LC_OK.Text = "License OK"
                FuncSet.Led_SNMP_LC_OK.Visible = True
                FuncSet.Led_SNMP_LC_OK.BackColor = Color.Lime
                FuncSet.Txt_SNMP_LC.Visible = False
            Else
                FuncSet.Lbl_SNMP_LC_OK.Text = "No License"
                FuncSet.Led_SNMP_LC_OK.Visible = False
                FuncSet.Txt_SNMP_LC.Visible = True
            End If
        Else
            FuncSet.Lbl_SNMP_LC_OK.Text = "--------"
            FuncSet.Led_SNMP_LC_OK.Visible = False
            FuncSet.Txt_SNMP_LC.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Enables or disables SDI_Main controls by connection state. While connected with PanelLock
    ''' nonzero, the log buttons keep their previous state.
    ''' </summary>
    Public Sub GUI_Connect_Check()
        If (GUI_Connect_OK) Then                '2015/02/04
            SDI_Main.Grpb_Input1.Enabled = True
            SDI_Main.Grpb_Input2.Enabled = True
            SDI_Main.Grpb_Main.Enabled = True
            SDI_Main.Lbl_Date.Enabled = True
            SDI_Main.Lbl_Week.Enabled = True
            SDI_Main.Lbl_Time.Enabled = True
            If (PanelLock = 0) Then
                ' Active or paused logging allows only Stop. Otherwise Start and Open are allowed
                ' unless a log file is being opened (OpeningLog nonzero).
                If (Logging_On Or Log_Pause) Then
                    SDI_Main.Btn_Log_Stop.Enabled = True
                    SDI_Main.Btn_Log_Clear.Enabled = False
                    SDI_Main.Btn_Log_Open.Enabled = False
                Else
                    If (OpeningLog = 0) Then                '2015/02/06
                        SDI_Main.Btn_Log_Start.Enabled = True
                        SDI_Main.Btn_Log_Open.Enabled = True
                    Else
                        SDI_Main.Btn_Log_Start.Enabled = False
                        SDI_Main.Btn_Log_Open.Enabled = False
                    End If
                End If


                SDI_Main.Btn_LogSet.Enabled = True              '2015/02/06
                SDI_Main.Chk_AutoScroll.Enabled = True
                SDI_Main.PnlLogMenu2.Enabled = True
                SDI_Main.Lbl_LogMode.Enabled = True
            End If

        Else
            SDI_Main.Grpb_Input1.Enabled = False
            SDI_Main.Grpb_Input2.Enabled = False
            SDI_Main.Grpb_Main.Enabled = False
            SDI_Main.Lbl_Date.Enabled = False
            SDI_Main.Lbl_Week.Enabled = False
            SDI_Main.Lbl_Time.Enabled = False
            SDI_Main.Btn_IN1.BackColor = Color.LightGray        '2015/02/06
            SDI_Main.Btn_IN2.BackColor = Color.LightGray

            ' Without a link logging cannot start, but an active log can still be stopped, and
            ' folder or file access is blocked while logging or paused.
            SDI_Main.Btn_Log_Start.Enabled = False
            If (Logging_On Or Log_Pause) Then
                SDI_Main.Btn_DIR.Enabled = False
                SDI_Main.Btn_Log_Open.Enabled = False
                SDI_Main.Btn_Log_Stop.Enabled = True
            Else
                SDI_Main.Btn_DIR.Enabled = True
                SDI_Main.Btn_Log_Open.Enabled = True
                SDI_Main.Btn_Log_Stop.Enabled = False
            End If

            ' Row_index 0 means no rows are held, so Clear and Save stay off. With rows, they are
            ' enabled only when logging is neither running nor paused.
            If (Row_index = 0) Then
                SDI_Main.Btn_Log_Clear.Enabled = False
                SDI_Main.Btn_Log_SAVE.Enabled = False
            Else
                If (Log_Pause Or Logging_On) Then
                    SDI_Main.Btn_Log_Clear.Enabled = False
                    SDI_Main.Btn_Log_SAVE.Enabled = False
                Else
                    SDI_Main.Btn_Log_Clear.Enabled = True
                    SDI_Main.Btn_Log_SAVE.Enabled = True
                End If
            End If

            SDI_Main.Btn_LogSet.Enabled = False
            SDI_Main.Chk_AutoScroll.Enabled = False

            SDI_Main.PnlLogMenu2.Enabled = False
            SDI_Main.Lbl_LogMode.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Turns a label into a 12x12 round lamp. The region clips the label to an ellipse and a bitmap
    ''' fills it with the mode's colour: 1 lime, 2 yellow, 3 gray, any other value red.
    ''' </summary>
    Private Sub MakeIndicator(ByVal item As Label, ByVal mode As Integer)
        Dim myBitmap As Bitmap
        Dim myGraphics As Graphics
        '12x12の楕円リージョン作成
        '輪郭は自動削除されるか???　
        Dim gPath As New System.Drawing.Drawing2D.GraphicsPath
        gPath.AddEllipse(New Rectangle(0, 0, 12, 12))
        '楕円に切り抜く
        Dim oldRegion As Region = item.Region
        item.Region = New Region(gPath)
        ' Called on every poll tick, so the replaced region and image are disposed to keep GDI
        ' handles from building up.
        If oldRegion IsNot Nothing AndAlso oldRegion IsNot item.Region Then oldRegion.Dispose()
        gPath.Dispose()
        '新規Bitmap作成
        myBitmap = New Bitmap(Lbl_Indicator_SystemLock.Width, Lbl_Indicator_SystemLock.Height)
        myGraphics = Graphics.FromImage(myBitmap)
        If (mode = 1) Then
            '緑色の四角を描く
            myGraphics.FillRectangle(
                        Brushes.Lime,   '色を指定
                        0,              'X軸方向の位置
                        0,              'Y軸方向の位置
                        12,             'X軸方向の長さ
                        12              'Y軸方向の長さ
            )
        ElseIf (mode = 2) Then
            '黄色の四角を描く
            myGraphics.FillRectangle(
                        Brushes.Yellow,   '色を指定
                        0,              'X軸方向の位置
                        0,              'Y軸方向の位置
                        12,             'X軸方向の長さ
                        12             'Y軸方向の長さ
            )
        ElseIf (mode = 3) Then
            '灰色の四角を描く
            myGraphics.FillRectangle(
                        Brushes.Gray,   '色を指定
                        0,              'X軸方向の位置
                        0,              'Y軸方向の位置
                        12,             'X軸方向の長さ
                        12              'Y軸方向の長さ
            )
        Else
            '赤色の四角を描く
            myGraphics.FillRectangle(
                        Brushes.Red,     '色を指定
                        0,              'X軸方向の位置
                        0,              'Y軸方向の位置
                        12,             'X軸方向の長さ
                        12              'Y軸方向の長さ
            )

        End If
        ' Two black ellipses draw the rim, and a dark gray line down the left edge adds a shadow.
        myGraphics.DrawEllipse(Pens.Black, 0, 0, 12, 12)
        myGraphics.DrawEllipse(Pens.Black, 1, 1, 10, 10)
        Dim light As Color = Color.FromArgb(CType(89, Integer), CType(89, Integer), CType(89, Integer))
        Dim myPen As New Pen(light)
        myGraphics.DrawLine(myPen, 0, 0, 0, 12)
        myPen.Dispose()

        myGraphics.Dispose()
        Dim oldImage As Image = item.Image
        item.Image = myBitmap
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the input names, sets up the lamps, the log grid and the spin-box ranges, then opens
    ''' the mutex and shared view that MyClock reads.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StrInName1 = GetIni("SDI Changeover Switcher_IniFile", "StrInName1", "", IniFile)
        StrInName2 = GetIni("SDI Changeover Switcher_IniFile", "StrInName2", "", IniFile)

        Me.Text = "80SDICS" & " [" & MY_IP & "] " & "SDI Changeover Switcher GUI"
        LogView_Init()                      '2015/01/26
        MakeIndicator(Lbl_Indicator_SystemLock, 0)
        MakeIndicator(Lbl_Indicator_DelayMatch, 0)
        MakeIndicator(Lbl_Indicator_SeamlessSwitch, 0)
        MakeIndicator(Lbl_Indicator_IN1, 0)
        MakeIndicator(Lbl_Indicator_IN2, 0)

        CSV_COUNT = 0       '2015/01/26

        AutoSaveFileNameGet = 1

        '----20141028 
        IN1_Nud_MemoryPosition.Minimum = 1
        ' The 1..1125 range bounds the values Btn_Setup_Click copies in; a value outside it makes
        ' NumericUpDown throw.
        IN1_Nud_MemoryPosition.Maximum = 1125                   '2016/02/05

        IN2_Nud_MemoryPosition.Minimum = 1
        IN2_Nud_MemoryPosition.Maximum = 1125                   '2016/02/05
        '-----------------------

        'ﾒﾓﾘ共有
        Log_DataGridView_Init(DataGridView1)            '画面設定
        '加えた 2012/10/29
        Dim mapName As String      'マッピングの名称
        Dim mutexName As String    'ミューテックスの名称
        ' Both names come from ModuleName and FrameName, so they must match the names the scan
        ' module uses or nothing is shared.
        mutexName = ModuleName & "(" & FrameName & ")" & "Mtx"       '■GUIはみせないよう
        mapName = ModuleName & "(" & FrameName & ")" & "FM"

        ' Opens or creates the named mutex without taking it; MyClock takes it only around each
        ' read.
        mutexForFileMap = New Mutex(False, mutexName)
        ' If the mapping does not exist yet, OpenFileMapping returns zero, MapViewOfFile fails,
        ' and mapData stays 0, which MyClock treats as not connected. A size of 0 maps the whole
        ' object.
        fileMap = OpenFileMapping(2, False, mapName)
        mapData = MapViewOfFile(fileMap, 2, 0, 0, 0)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Refuses to close while logging is on, or paused with rows held, in either connection state.
    ''' </summary>
    Private Sub SDI_Main_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing      'To Exit
        Dim MyDelayProcess As IntPtr

        If (GUI_Connect_OK) Then
            If (Logging_On Or (Log_Pause And Row_index <> 0)) Then
                MsgBoxMultiLanguage(
                        New String() {"ログを終了させてください", "Log recording is active. Please stop recording before exiting."}, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                e.Cancel = True
                Exit Sub
            End If

            ' Settings are saved and the timer stopped with Change(-1, -1). The one-second sleep
            ' gives a running MyClock time to finish before the view and mutex are released.
            INI_Write()
            timer.Change(-1, -1)
            System.Threading.Thread.Sleep(1000)

            UnmapViewOfFile(mapData)                                                                            '共有メモリの破棄
            CloseHandle(fileMap)
            mutexForFileMap.Close()
            mutexForFileMap = Nothing

            ' The SDI process named by WindowName is killed only if no "View Modules" window
            ' exists.
            MyDelayProcess = FindWindow(vbNullString, "View Modules")
            If MyDelayProcess = 0 Then
                CheckAndKillProcess(WindowName)      'SDI アプリケーションを終了させる   2013/06/13
            End If
            End
        Else
            ' When not connected the view is not unmapped, and the form closes through the normal
            ' close path instead of End.
            If (Logging_On Or (Log_Pause And Row_index <> 0)) Then
                MsgBoxMultiLanguage(
                        New String() {"ログを終了させてください", "Log recording is active. Please stop recording before exiting."}, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                e.Cancel = True
                Exit Sub
            End If
            MyDelayProcess = FindWindow(vbNullString, "View Modules")
            If MyDelayProcess = 0 Then
                CheckAndKillProcess(WindowName)      'SDI アプリケーションを終了させる   2013/06/13
            End If
        End If

    End Sub

    Private Sub Btn_ErrSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_ErrSetup.Click
        Dim MyDialog As MsgBoxResult
        Dim ErrDialog As FrmErrorSetup

        ErrDialog = New FrmErrorSetup
        ErrDialog.Text = "Error Setting  [" & MY_IP & "]"
        MyDialog = ErrDialog.ShowDialog
        If (MyDialog = MsgBoxResult.Cancel) Then Exit Sub
    End Sub

    Private Sub Btn_SNMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SNMP.Click
        WindowWakeup(2)
    End Sub

    Private Sub Btn_LogSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LogSet.Click
        WindowWakeup(3)
    End Sub

    Private Sub Btn_IP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Ethernet.Click
        WindowWakeup(10)
    End Sub

    Private Sub Btn_GPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GPI.Click
        Dim GPIDialog As FrmGPI
        GPIDialog = New FrmGPI
        GPIO_Init()
        GPIDialog.Text = "GPI Setting  [" & MY_IP & "]"
        GPIDialog.ShowDialog()
    End Sub

    Private Sub Btn_Time_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Time.Click
        Dim TimeDialog As FrmTIME
        TimeDialog = New FrmTIME
        TimeDialog.Text = "Time Setting  [" & MY_IP & "]"
        TimeDialog.ShowDialog()
    End Sub

    Private Sub Btn_Expert_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WindowWakeup(7)
    End Sub

    Private Sub Btn_Setup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Setup.Click

        Dim MyDialog As MsgBoxResult
        Dim SettingDialog As FrmSetting
        Enabled_IN1_Nud_MemoryPosition = True       '20141017 for Out of focus
        Enabled_IN2_Nud_MemoryPosition = True       '20141017 for Out of focus

        SettingDialog = New FrmSetting
        SettingDialog.Text = "Setting  [" & MY_IP & "]"
        MyDialog = SettingDialog.ShowDialog
        If (MyDialog = MsgBoxResult.Cancel) Then Exit Sub

        ' Bit 0 of byte 1064 is the same delay-mode bit MainPanelDetail shows. When it is clear
        ' the frame values are copied, when set the line values.
        If ((Data_Byte(1064) And &H1S) = 0) Then               '2015/02/06
            IN1_Nud_MemoryPosition.Value = SettingDialog.DelayTime_Input1_Frame.Value
            IN2_Nud_MemoryPosition.Value = SettingDialog.DelayTime_Input2_Frame.Value
        Else
            IN1_Nud_MemoryPosition.Value = SettingDialog.DelayTime_Input1_Line.Value
            IN2_Nud_MemoryPosition.Value = SettingDialog.DelayTime_Input2_Line.Value
        End If

    End Sub

    ''' <summary>
    ''' Fills the main panel from the Data_Byte snapshot when connected, and greys it out otherwise.
    ''' Because it runs every tick, the lamps are redrawn on every tick.
    ''' </summary>
    Public Sub MainPanelDetail()                    '2015/01/30
        If (GUI_Connect_OK = 0) Then
            SDI_Main.Lbl_Indicator_SystemLock.Enabled = False
            SDI_Main.Lbl_Reference.Enabled = False
            SDI_Main.Lbl_DlyMode.Enabled = False
            SDI_Main.Lbl_DlyDetect.Enabled = False
            SDI_Main.Lbl_DelayDiffer.Enabled = False
            SDI_Main.Lbl_Indicator_IN1.Enabled = False
            SDI_Main.Lbl_Indicator_IN2.Enabled = False
            SDI_Main.Lbl_AlarmLED.Enabled = False
            SDI_Main.Lbl_AlarmLED.BackColor = SystemColors.Control
            SDI_Main.Lbl_ErrCount.Enabled = False

            'Log
            PnlLogMenu2.Enabled = False

            GroupBox6.Enabled = False                   'Function
            Label52.Enabled = False
            Label54.Enabled = False
            Label10.Enabled = False
            Label11.Enabled = False
            Label9.Enabled = False
            Btn_Version.Enabled = False
            Btn_Setup.Enabled = False
            Btn_ErrSetup.Enabled = False
            Btn_GPI.Enabled = False
            Btn_Time.Enabled = False
            Lbl_Indicator_DelayMatch.Enabled = False
            Lbl_Indicator_SeamlessSwitch.Enabled = False

        Else                            '2015/02/16
            'Log
            GrpLogMenu.Enabled = True

            GroupBox6.Enabled = True                        'Function
            Label52.Enabled = True
            Label54.Enabled = True
            Label10.Enabled = True
            Label11.Enabled = True
            Label9.Enabled = True
            Btn_Version.Enabled = True
            Btn_Setup.Enabled = True
            Btn_ErrSetup.Enabled = True
            Btn_GPI.Enabled = True
            Btn_Time.Enabled = True


            SDI_Main.Lbl_Indicator_SystemLock.Enabled = True
            If ((Data_Byte(113) And &H1S)) Then      'System Lock	8F
                MakeIndicator(Lbl_Indicator_SystemLock, 1)
            Else
                MakeIndicator(Lbl_Indicator_SystemLock, 0)
            End If

            SDI_Main.Lbl_Reference.Enabled = True
            ' Reference 0 shows EXT, 1 shows In, and any other value shows Free.
            If (Data_Byte(1054) = 0) Then                              'System Lock/Reference
                Lbl_Reference.Text = "EXT"
            ElseIf (Data_Byte(1054) = 1) Then
                Lbl_Reference.Text = "In"
            Else
                Lbl_Reference.Text = "Free"
            End If

            SDI_Main.Lbl_DlyMode.Enabled = True
            SDI_Main.Lbl_DlyDetect.Enabled = True
            ' Values above 3 leave the previous detect text in place.
            If (Data_Byte(1062) = 0) Then                                'dly_det
                Lbl_DlyDetect.Text = "Manual"
            ElseIf (Data_Byte(1062) = 1) Then
                Lbl_DlyDetect.Text = "LTC"
            ElseIf (Data_Byte(1062) = 2) Then
                Lbl_DlyDetect.Text = "VITC"
            ElseIf (Data_Byte(1062) = 3) Then
                Lbl_DlyDetect.Text = "Image"
            End If

            SDI_Main.Lbl_DelayDiffer.Enabled = True
            If ((Data_Byte(1064) And &H1S) = 0) Then                   'Delay Differ dly_mode
                'normal delay mode
                Dim dif As Integer = Math.Abs((Data_Byte(47) And &H1FS) - (Data_Byte(95) And &H1FS))
                Lbl_DelayDiffer.Text = dif.ToString & " frm"
                Lbl_DlyMode.Text = "Normal"
            Else
                'lowdelay mode
                Lbl_DelayDiffer.Text = "----"
                Lbl_DlyMode.Text = "Low Delay"
            End If

            SDI_Main.Lbl_Indicator_IN1.Enabled = True
            ' Input 1 is red if any of bits 0 to 4 of byte 18 is set, any of the low 4 bits of
            ' byte 46 is set, or any of bytes 38 to 41 is nonzero. Otherwise it is green. Example:
            ' byte 18 = 0x20 with all other bytes zero gives green, because bit 5 is not tested.
            If _
                ((Data_Byte(18) And &H1S) Or
                 (Data_Byte(18) And &H2S) Or
                 (Data_Byte(18) And &H4S) Or
                 (Data_Byte(18) And &H8S) Or
                 (Data_Byte(18) And &H10S) Or
                 (Data_Byte(46) And &HFS) Or
                 (Data_Byte(38)) Or                '20150706
                 (Data_Byte(39)) Or                '20150706
                 (Data_Byte(40)) Or                '20150706
                 (Data_Byte(41))) Then             '20150706
                MakeIndicator(Lbl_Indicator_IN1, 0)
            Else
                MakeIndicator(Lbl_Indicator_IN1, 1)
            End If

            SDI_Main.Lbl_Indicator_IN2.Enabled = True
            ' Input 2 applies the same test as input 1, using bytes 66, 94 and 86 to 89.
            If _
                ((Data_Byte(66) And &H1S) Or
                 (Data_Byte(66) And &H2S) Or
                 (Data_Byte(66) And &H4S) Or
                 (Data_Byte(66) And &H8S) Or
                 (Data_Byte(66) And &H10S) Or
                 (Data_Byte(94) And &HFS) Or
                 (Data_Byte(86)) Or                '20150706
                 (Data_Byte(87)) Or                '20150706
                 (Data_Byte(88)) Or                '20150706
                 (Data_Byte(89))) Then             '20150706
                MakeIndicator(Lbl_Indicator_IN2, 0)
            Else
                MakeIndicator(Lbl_Indicator_IN2, 1)
            End If


            SDI_Main.Lbl_Indicator_DelayMatch.Enabled = True            '2015/02/10
            ' Value 3 hands the lamp to Timer_Blink_DelayMatch. Otherwise blinking stops and 0
            ' shows gray, 1 green, 2 yellow, and any other value red.
            If (Data_Byte(1919) = &H3) Then             '2015/02/17
                Timer_Blink_DelayMatch.Enabled = True
            Else
                Timer_Blink_DelayMatch.Enabled = False
                If (Data_Byte(1919) = &H0) Then
                    MakeIndicator(Lbl_Indicator_DelayMatch, 3)
                ElseIf (Data_Byte(1919) = &H1) Then
                    MakeIndicator(Lbl_Indicator_DelayMatch, 1) 'Seq_match
                ElseIf (Data_Byte(1919) = &H2) Then
                    MakeIndicator(Lbl_Indicator_DelayMatch, 2) 'Sequencing
                ElseIf (Data_Byte(1919) = &H4) Then
                    MakeIndicator(Lbl_Indicator_DelayMatch, 0)
                Else
                    MakeIndicator(Lbl_Indicator_DelayMatch, 0)
                End If
            End If


            SDI_Main.Lbl_Indicator_SeamlessSwitch.Enabled = True
            ' 0 shows gray, 1 green, and any other value red.
            If (Data_Byte(1920) = 0) Then
                MakeIndicator(Lbl_Indicator_SeamlessSwitch, 3)
            ElseIf (Data_Byte(1920) = 1) Then
                MakeIndicator(Lbl_Indicator_SeamlessSwitch, 1)
            ElseIf (Data_Byte(1920) = 2) Then
                MakeIndicator(Lbl_Indicator_SeamlessSwitch, 0)
            Else
                MakeIndicator(Lbl_Indicator_SeamlessSwitch, 0)
            End If

        End If
    End Sub
End Class
