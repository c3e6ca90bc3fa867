' Stops, clears, saves and downloads logs, and drives the input bypass buttons and several status
' timers on this form and on SDI_Main. Stopping a log sends a command through SendStringDataMain
' and resets the buttons. It calls LOG_STOP and, when AutoSave is on, renames the divided CSV file
' before closing the temp file. An IN1 bypass press sends a follow-up command only if the button
' stays down long enough, then hands over to a blink timer. DecodeAndSaveLogData writes LLOG_DATA
' into the file named by CSVDownloadFileName, which the download dialog sets before it sends
' LOG_GET. Option Compare Text makes string comparisons in this file case-insensitive.
Option Compare Text

Imports System.IO
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does anything only while LogStopFlag is 0. Setting the flag to 1 near the end makes a
    ''' repeated click a no-op. The order is: confirm, send the stop command, reset buttons, call
    ''' LOG_STOP, optionally move the auto-save file, then close the temp file.
    ''' </summary>
    Private Sub Btn_Log_Stop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Log_Stop.Click                              '<LOG:画面>LOG STOP(STOP)ボタン
        ' Any runtime error jumps to ErrorTrap, which reports it and skips every step that remains.
        On Error GoTo ErrorTrap
        Dim result As Integer
        If LogStopFlag = 0 Then
            ' ログアップロード中キャンセル時は確認画面を表示しない
            If LogStopFlag = 0 AndAlso Row_index <> 0 Then
                result = MsgBoxMultiLanguage(New String() {"ログを中止します" & vbNewLine & "次回のログ開始時、このログはクリアされます。よろしいですか？",
                        "Logging will be stopped." & vbNewLine & "When logging starts next time, this log will be cleared. Do you want to continue?"},
                        MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
                If result = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            SendStringDataMain("SETUP,250,0 " + vbNewLine, WindowName)                  'LOG STOP(STOP)クリック時
            Logging_On = 0

            ' CheckFullDataFlag is False when there are fewer than LogEventMax * CSV_COUNT + 1
            ' rows. For example, LogEventMax 1000 and CSV_COUNT 2 need 2001 rows, so a Row_index
            ' of 1500 gives False.
            Dim CheckFullDataFlag As Boolean = True
            If (LogEventMax * CSV_COUNT) + 1 > Row_index Then CheckFullDataFlag = False '自動保存時に必要な配列要素が揃っているか確認する(ログが現在の仕様値より少ない場合に必要)

            SDI_Main.Btn_Log_Start.Text = "Start"
            SDI_Main.Btn_Log_Start.BackColor = Color.FromArgb(&H8C, &H8C, &H8C)
            SDI_Main.Btn_Log_Start.ForeColor = Color.White
            ' Clear and Save are enabled only when the log holds rows. Otherwise they keep
            ' whatever state they had.
            If Row_index > 0 Then
                SDI_Main.Btn_Log_Clear.Enabled = True
                SDI_Main.Btn_Log_SAVE.Enabled = True
            End If
            SDI_Main.Btn_DIR.Enabled = True
            Btn_Log_Open.Enabled = True
            Btn_Log_Stop.Enabled = False
            LogSetup.Txt_MaxLogEvent.Enabled = True
            LOG_STOP()
            ' LogStopFlag becomes 1 only after LOG_STOP returns. ErrorTrap relies on that to tell
            ' whether the stop got this far.
            LogStopFlag = 1
            Log_Pause = False

            If AutoSave Then 'ログ自動保存
                ' The auto-save name runs from the first row past LogEventMax * CSV_COUNT to
                ' Log_Number, both as five digits. For example, LogEventMax 1000, CSV_COUNT 2 and
                ' Log_Number 2345 give StartNo 02001 and EndNo 02345, so the file becomes
                ' AutoSaveFileName_02001_02345.csv.
                RowCount = Row_index - (LogEventMax * CSV_COUNT)
                StartNo = Format((LogEventMax * CSV_COUNT) + 1, "00000")
                EndNo = Format(Log_Number, "00000")
                If Row_index <> 0 Then
                    Dim newName As String  'コピー先ファイル名を作成
                    newName = AutoSaveFileName & "_" & StartNo & "_" & EndNo & ".csv"
                    Dim vAutoCloselist() As Integer
                    ' FileClose takes a list of file numbers. This one-element array closes only
                    ' CsvFileNum, so the divided CSV file is closed before it is moved.
                    ReDim vAutoCloselist(0)
                    vAutoCloselist(0) = CsvFileNum
                    FileClose(vAutoCloselist) '閉じる
                    ' File.Move throws if newName already exists. Under On Error, that jumps to
                    ' ErrorTrap, which closes the temp file.
                    File.Move(dividedCSVFileName, newName)
                    MsgBoxMultiLanguage(New String() {"ログは、" & newName & " に自動保存されています。",
                        "The logs are saved to " & newName & "."},
                        MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                End If
            End If

            ' Reached only on the normal path. The temp file is closed last, after any auto-save
            ' move.
            Btn_LogSet.Enabled = True
            Dim vTempCloselist() As Integer
            ReDim vTempCloselist(0)
            vTempCloselist(0) = TempFileNum
            FileClose(vTempCloselist) '一時ファイルを閉じる
        End If
        Exit Sub
ErrorTrap:
        ' The description is copied first because the On Error statements that follow reset Err.
        Dim errText As String = Err.Description
        ' GoTo -1 clears the active error so a new handler can take effect inside the trap. Resume
        ' Next lets the cleanup steps fail quietly. GoTo 0, before the message box, lets a failure
        ' there propagate.
        On Error GoTo -1
        On Error Resume Next
        ' An error raised before LogStopFlag was set skips this cleanup and only shows the
        ' message.
        If LogStopFlag = 1 Then
            Btn_LogSet.Enabled = True
            Dim vErrCloselist() As Integer
            ReDim vErrCloselist(0)
            vErrCloselist(0) = TempFileNum
            FileClose(vErrCloselist) '一時ファイルを閉じる
        End If
        On Error GoTo 0
        MsgBoxMultiLanguage(New String() {"ログの停止中にエラーが発生しました。" & vbNewLine & errText,
            "An error occurred while stopping the log." & vbNewLine & errText},
            MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' Asks only when rows exist. It then empties the grid through Dg_Log_Clear and sets
    ''' LogStopFlag to 1, so a later stop click does nothing while the flag stays 1.
    ''' </summary>
    Private Sub Btn_Log_Clear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Log_Clear.Click
        If Row_index <> 0 Then
            Dim result As DialogResult
            result = MsgBoxMultiLanguage(New String() {"ログをクリアします。よろしいですか？",
                    "The logs will be cleared. Are you sure?"},
                    MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
            If result = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        Dg_Log_Clear()
        LogStopFlag = 1
        Log_Open = False
        Btn_Log_SAVE.Enabled = False
        Btn_Log_Clear.Enabled = False
    End Sub

    Private Sub Btn_Log_SAVE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Log_SAVE.Click
        ' LOG_SAVE runs synchronously in the click handler, so the wait cursor stays until the
        ' save returns.
        Me.Cursor = Cursors.WaitCursor
        LOG_SAVE()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sends the background input command, halts every bypass and blink timer through BP_STOP, and
    ''' starts counting BypassTimer1 ticks from zero.
    ''' </summary>
    Private Sub Btn_IN1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Btn_IN1.MouseDown
        SendStringDataMain("SETUP,98,0" + vbNewLine, WindowName)                   'Background入力ON
        BP_STOP()
        BypassTimer1.Enabled = True
        BypassTimer2.Enabled = False
        IN1_BpCnt = 0
    End Sub

    ''' <summary>
    ''' Releasing before BypassTimer1's fourth tick stops the count, so the OFF command is never
    ''' sent. AfterBypassMode is cleared on every release.
    ''' </summary>
    Private Sub Btn_IN1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Btn_IN1.MouseUp
        AfterBypassMode = False
        BypassTimer1.Enabled = False
    End Sub

    ''' <summary>
    ''' The first tick comes after the timer's starting interval and every later one after 250 ms.
    ''' On the fourth tick (IN1_BpCnt 4 &gt; 3), the OFF command is sent once, counting stops and
    ''' IN1 starts blinking. The button therefore has to be held for the first interval plus 750 ms.
    ''' </summary>
    Private Sub BypassTimer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles BypassTimer1.Tick
        BypassTimer1.Interval = 250
        IN1_BpCnt += 1
        If IN1_BpCnt > 3 Then
            SendStringDataMain("SETUP,100,0" + vbNewLine, WindowName) 'Background入力OFF
            BypassTimer1.Enabled = False
            IN1_BpCnt = 0
            IN1_BP_BlinkTimer.Enabled = True
            AfterBypassMode = True
        End If
    End Sub

    ''' <summary>
    ''' Blinks IN1 while IN2 stays grey. Once GUI_Connect_OK is 0, the timer stops itself and leaves
    ''' IN1 grey.
    ''' </summary>
    Private Sub IN1_BP_BlinkTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles IN1_BP_BlinkTimer.Tick
        If GUI_Connect_OK = 0 Then
            IN1_BP_BlinkTimer.Enabled = False
            Btn_IN1.BackColor = Color.LightGray
            Exit Sub
        End If
        IN1_BP_BlinkTimer.Interval = 250
        IN1_BpBlinkCnt += 1
        ' Odd counts light the button: count 1 green, 2 grey, 3 green. With 250 ms ticks, one
        ' on-off cycle takes 500 ms.
        If IN1_BpBlinkCnt And 1 Then
            Btn_IN1.BackColor = Color.PaleGreen
            Btn_IN2.BackColor = Color.LightGray
        Else
            Btn_IN1.BackColor = Color.LightGray
            Btn_IN2.BackColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' Nothing is sent before the third tick (IN2_BpCnt 3 &gt; 2). From then on, the OFF command
    ''' carries 0 or 1 depending on IN2_BpON. With 0, only this timer stops. With 1, BP_STOP halts
    ''' all bypass and blink timers and zeroes the counters.
    ''' </summary>
    Private Sub BypassTimer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles BypassTimer2.Tick
        BypassTimer2.Interval = 250
        IN2_BpCnt += 1
        If IN2_BpCnt > 2 Then
            If IN2_BpON = 0 Then
                SendStringDataMain("SETUP,100,0" + vbNewLine, WindowName)    'Background入力OFF＆ON
                BypassTimer2.Enabled = False
            Else
                SendStringDataMain("SETUP,100,1" + vbNewLine, WindowName)    'Background入力OFF＆ON
                BP_STOP()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the IN1 blink, but it lights IN2 and ticks every 300 ms, so one cycle takes
    ''' 600 ms.
    ''' </summary>
    Private Sub IN2_BP_BlinkTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles IN2_BP_BlinkTimer.Tick
        If GUI_Connect_OK = 0 Then
            IN2_BP_BlinkTimer.Enabled = False
            Btn_IN2.BackColor = Color.LightGray
            Exit Sub
        End If
        IN2_BP_BlinkTimer.Interval = 300
        IN2_BpBlinkCnt += 1
        If IN2_BpBlinkCnt And 1 Then
            Btn_IN1.BackColor = Color.LightGray
            Btn_IN2.BackColor = Color.PaleGreen
        Else
            Btn_IN1.BackColor = Color.LightGray
            Btn_IN2.BackColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' Halts both bypass timers and both blink timers, and zeroes the tick counters and blink
    ''' flags. Button colours are left as they are when a blink timer stops.
    ''' </summary>
    Sub BP_STOP()
        BypassTimer1.Enabled = False
        BypassTimer2.Enabled = False
        IN1_BP_BlinkTimer.Enabled = False
        IN2_BP_BlinkTimer.Enabled = False
        IN1_BpCnt = 0
        IN2_BpCnt = 0
        IN1_BpBlinkON = 0
        IN2_BpBlinkON = 0
    End Sub

    ''' <summary>
    ''' Re-reads the value-4 bit of BufStatus_CS5(0, 79) on every tick. When it is set, the label
    ''' turns green and IN1_DLY_ADJ_OK is 1. When it is clear, the label alternates orange and grey
    ''' on odd and even counts and IN1_DLY_ADJ_OK is 0. A bit that clears later puts the label back
    ''' to blinking.
    ''' </summary>
    Private Sub IN1_DlyAdjTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles IN1_DlyAdjTimer.Tick
        IN1_DlyAdjTimer.Interval = 250
        IN1_DlyAdjCnt += 1

        If (BufStatus_CS5(0, 79) And 4) = 4 Then
            SDI_Main.IN1_Lbl_AudioCSParityError.BackColor = Color.PaleGreen
            IN1_DLY_ADJ_OK = 1
        Else
            If IN1_DlyAdjCnt And 1 Then
                SDI_Main.IN1_Lbl_AudioCSParityError.BackColor = Color.DarkOrange
            Else
                SDI_Main.IN1_Lbl_AudioCSParityError.BackColor = Color.LightGray
            End If
            IN1_DLY_ADJ_OK = 0
        End If
    End Sub

    ''' <summary>
    ''' Advances IN2_DlyAdjCnt by one per tick, 250 ms apart after the first tick.
    ''' </summary>
    Private Sub IN2_DlyAdjTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles IN2_DlyAdjTimer.Tick
        IN2_DlyAdjTimer.Interval = 250
        IN2_DlyAdjCnt += 1
    End Sub

    ''' <summary>
    ''' Starts MarkerCheckTimer, then rewrites both marker error flags from rows 0 and 1 of
    ''' BufStatus_CS5. An input is in error only when the value-8 bit of byte 61 is set and the
    ''' &amp;H80 bit of byte 79 is clear. For example, byte 61 = &amp;H08 with byte 79 = &amp;H00
    ''' gives 1, while byte 79 = &amp;H80 gives 0.
    ''' </summary>
    Public Sub MRAKER_Check()
        Dim IN1_VF_Mark As Integer
        Dim IN1_SRC_Mark As Integer
        Dim IN2_VF_Marke As Integer
        Dim IN2_SRC_Marke As Integer
        SDI_Main.MarkerCheckTimer.Enabled = True
        If (BufStatus_CS5(0, 79) And &H80) = &H80 Then
            IN1_SRC_Mark = 1
        Else
            IN1_SRC_Mark = 0
        End If
        If (BufStatus_CS5(1, 79) And &H80) = &H80 Then
            IN2_SRC_Marke = 1
        Else
            IN2_SRC_Marke = 0
        End If
        If (BufStatus_CS5(0, 61) And 8) = 8 Then
            IN1_VF_Mark = 1
        Else
            IN1_VF_Mark = 0
        End If
        If (BufStatus_CS5(1, 61) And 8) = 8 Then
            IN2_VF_Marke = 1
        Else
            IN2_VF_Marke = 0
        End If
        If IN1_VF_Mark Then
            If IN1_SRC_Mark = 0 Then
                IN1_Marker_Error = 1
            Else
                IN1_Marker_Error = 0
            End If
        Else
            IN1_Marker_Error = 0
        End If
        If IN2_VF_Marke Then
            If IN2_SRC_Marke = 0 Then
                IN2_Marker_Error = 1
            Else
                IN2_Marker_Error = 0
            End If
        Else
            IN2_Marker_Error = 0
        End If
    End Sub

    ''' <summary>
    ''' Advances MarkCheckCnt by one per tick, 250 ms apart after the first tick.
    ''' </summary>
    Private Sub MarkerCheckTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles MarkerCheckTimer.Tick
        MarkerCheckTimer.Interval = 250
        MarkCheckCnt += 1
    End Sub

    ''' <summary>
    ''' DifferView is 1 only while the mouse button is held down on Lbl_DelayDiffer.
    ''' </summary>
    Private Sub Lbl_MainDiffer_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Lbl_DelayDiffer.MouseDown
        DifferView = 1
    End Sub

    Private Sub Lbl_MainDiffer_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Lbl_DelayDiffer.MouseUp
        DifferView = 0
    End Sub

    ''' <summary>
    ''' The first loop scans all 16 AlarmStatusBuff entries for 4 or 3 before any message is shown.
    ''' The second loop then shows one box per matching entry, so a code found in two entries
    ''' appears twice. Values other than 2 to 6 show nothing.
    ''' </summary>
    Private Sub Lbl_InfoLED_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim Line As Integer
        Dim ErrorN As Integer
        Dim WarningN As Integer
        ErrorN = 0
        WarningN = 0

        For Line = 0 To 15
            If AlarmStatusBuff(Line) = 4 Then
                ErrorN = 1
            End If
            If AlarmStatusBuff(Line) = 3 Then
                WarningN = 1
            End If
        Next

        For Line = 0 To 15
            Select Case (AlarmStatusBuff(Line))
                Case 2
                    ' Code 2 is shown only when no entry holds 3.
                    If WarningN = 0 Then
                        MsgBox("【Warning】Disable Scheduleがセットされています。" & vbCr & vbCr & _
                                "現在、Disable Scheduleがセットされており、設定時間が来るとエラー検出及び、自動切替が無効になります。" & vbCr & vbCr & _
                                "解除する場合は、Disable ScheduleをOFFにしてください。" & vbCr, MsgBoxStyle.Exclamation, "80SDICS")
                    End If

                Case 3
                    MsgBox("【Warning】Disable Scheduleを実行中です。" & vbCr & vbCr & _
                            "現在、Disable Scheduleを実行しています。設定された終了時間までエラー検出及び、自動切替は無効です。" & vbCr & vbCr & _
                            "解除する場合は、Disable ScheduleをOFFにしてください。" & vbCr, MsgBoxStyle.Exclamation, "80SDICS")

                Case 4
                    MsgBox("【Warning】2入力間の遅延差に対してDLYオフセットの値が適切ではありません。" & vbCr & vbCr & _
                           "現在の設定状況では、シームレス切替ができない場合があります。" & vbCr & vbCr & _
                            "（DLYオフセット値） >　（遅延差） + （NULL ONLY ERROR検出閾値）" & vbCr & vbCr & _
                            "の関係が必要です。" & vbCr & vbCr & _
                            "以下の操作を行なってください。" & vbCr & vbCr & _
                            "　①「DlyDiffer」の「ms」の表示部分をクリックし、遅延差を確認します。" & vbCr & _
                            "　②MANUALモードにし、「Dly'ed」でLEDが「消灯」している系に切り替えます。" & vbCr & _
                            "　③DLYオフセットの値を、（遅延差） + （ NULL ONLY ERROR検出閾値）以上の値に" & vbCr & _
                            "　　 設定し、「DLY RESET」をクリックします。" & vbCr & _
                            "　④遅延調整完了後、AUTOモードに戻します。" & vbCr & vbCr & _
                            "　以上の操作でも遅延調整が完了しない場合、同じTS信号ではない可能性があります。" & vbCr & _
                            "　入力信号を確認してください。" & vbCr, MsgBoxStyle.Exclamation, "80SDICS")

                Case 5
                    ' Code 5 is shown only when no entry holds 4.
                    If ErrorN = 0 Then
                        MsgBox("【Warning】シームレス切替ができない場合があります。" & vbCr & vbCr & _
                               "現在の設定状況では、NULL ONLY ERRORによるシームレス切替ができない場合があります。" & vbCr & vbCr & _
                                "「最小のメモリーポジションの値 > NULL ONLY ERROR検出閾値」の、関係が必要です。" & vbCr & vbCr & _
                                "以下の何れかの設定を行なってください。" & vbCr & vbCr & _
                                "　・DLY OFFSETの値を現在の値より大きい値に設定する。" & vbCr & _
                                "　　（DLYオフセット値） >　（遅延差） + （ NULL ONLY ERROR検出閾値）" & vbCr & _
                                "　・NULL ONLY ERROR検出閾値を現在の値より小さい値に設定する。" & vbCr & _
                                "　・NULL ONLY ERRORの検出を行なわない（OFFにする）。" & vbCr & vbCr & _
                                "※NULL ONLY ERROR検出閾値を現在の値より小さい値に設定することで、" & vbCr & _
                                "   「正常信号なのにNULL ONLY ERRORとなってしまう」場合" & vbCr & vbCr & _
                                "  ・NULL ONLY ERROR検出閾値を、エラーとならない適切な値に設定した上で、" & vbCr & _
                                "　  DLY OFFSETの値を現在の値より大きい値に設定してください。" _
                                    , MsgBoxStyle.Exclamation, "80SDICS")
                    End If

                Case 6
                    MsgBox("【Warning】本体側ログが停止しています。" & vbCr & vbCr & _
                            "ログが1000行を超えていますが、上書きモードでは無い為、ロギングを停止しています。" & vbCr & vbCr & _
                            "ログをクリアする、または、上書きモードに設定（OVER WRITE=ON）してください。" & vbCr, MsgBoxStyle.Exclamation, "80SDICS")
            End Select
        Next
    End Sub

    Private Sub Timer_InputButtons_Blink_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_InputButtons_Blink.Tick
        Timer_InputButtons_Blink.Interval = 300
        IN_BpBlinkCnt += 1
        If IN_BpBlinkCnt And 1 Then
            Btn_IN1.BackColor = Color.PaleGreen
            Btn_IN2.BackColor = Color.PaleGreen
        Else
            Btn_IN1.BackColor = Color.LightGray
            Btn_IN2.BackColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' CSVDownloadFileName is stored before LOG_GET is sent, because DecodeAndSaveLogData writes to
    ''' that name. Cancelling sends nothing and keeps the previous name.
    ''' </summary>
    Private Sub btnDownload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Log_Download.Click
        With SDI_Main.SaveFileDialog1
            ' [ファイルの種類]ボックスに相当
            .Filter = _
                "CSV file(*.csv)|*.csv|All file(*.*)|*.*"

            ' [ファイルの種類]ボックスにデフォルトで表示するもの
            .DefaultExt = ".csv"

            ' ファイル保存ダイアログを表示
            Dim ret As DialogResult = .ShowDialog()

            ' [OK]ボタン押下をチェック
            If (ret = Windows.Forms.DialogResult.OK) Then
                ' 保存するファイル名を取得
                CSVDownloadFileName = .FileName

                ' ログデータを要求
                SendStringDataMain("LOG_GET" & vbCrLf, WindowName)
            Else
                Return
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes a 50-column header, then decodes each 32-byte record of LLOG_DATA into one row of 50
    ''' text cells and closes the file. A failure to open the file or to write the header or a row
    ''' shows a message and ends without the success message.
    ''' </summary>
    Private Sub DecodeAndSaveLogData()
        Dim FileNumber As Integer
        Dim CsvData(49) As String
        Dim Event_Ptn, JOBG As Integer
        System.Console.WriteLine("DecodeAndSaveLogData")

        ' CSVファイルがオープン済みでないことを確認
        FileNumber = FreeFile()
        Try
            ' OpenShare.LockReadWrite blocks other readers and writers while rows are written. If
            ' another process already holds the file, the IOException ends the method before
            ' anything is written.
            FileOpen(FileNumber, CSVDownloadFileName, OpenMode.Output, OpenAccess.Write, OpenShare.LockReadWrite)
        Catch ex As IO.IOException
            MsgBoxMultiLanguage(New String() {"【ログのダウンロード】" & vbCrLf & vbCrLf & _
                "CSVファイルはオープン済みです。", _
                "[Log Download]" & vbCrLf & vbCrLf & _
                "The CSV file is in use by another app."}, _
                MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

        ' ログデータが空の場合は処理を中止
        If DownloadedSize < 32 Then
            Dim vAutoCloselist() As Integer
            ReDim vAutoCloselist(0)
            vAutoCloselist(0) = FileNumber
            FileClose(vAutoCloselist) '閉じる
            Return
        End If

        Try
            ' 見出しの書き込み
            WriteLine(FileNumber, "No.", "DATE", "TIME", "SELECT", "OUT STATUS", "IN1 STATUS", "IN2 STATUS", _
                "O/PLL", _
                "1/No_SIG", "1/CRC", "1/FRZ", "1/COL", "1/BLK", _
                "1/G1_CS", "1/G2_CS", "1/G3_CS", "1/G4_CS", _
                "1/G1_EMB", "1/G2_EMB", "1/G3_EMB", "1/G4_EMB", _
                "1/G1_MUTE1", "1/G1_MUTE2", "1/G1_MUTE3", "1/G1_MUTE4", _
                "1/G2_MUTE1", "1/G2_MUTE2", "1/G2_MUTE3", "1/G2_MUTE4", _
                "2/No_SIG", "2/CRC", "2/FRZ", "2/COL", "2/BLK", _
                "2/G1_CS", "2/G2_CS", "2/G3_CS", "2/G4_CS", _
                "2/G1_EMB", "2/G2_EMB", "2/G3_EMB", "2/G4_EMB", _
                "2/G1_MUTE1", "2/G1_MUTE2", "2/G1_MUTE3", "2/G1_MUTE4", _
                "2/G2_MUTE1", "2/G2_MUTE2", "2/G2_MUTE3", "2/G2_MUTE4")
        Catch
            MsgBoxMultiLanguage(New String() {"【ログのダウンロード】" & vbCrLf & vbCrLf & _
                "ログデータの書き込みに失敗しました。", _
                "[Log Download]" & vbCrLf & vbCrLf & _
                "Failed to write the log data."}, _
                MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Try
                Dim vAutoCloselist() As Integer
                ReDim vAutoCloselist(0)
                vAutoCloselist(0) = FileNumber
                FileClose(vAutoCloselist) '閉じる
            Catch
            End Try
            Exit Sub
        End Try

        ' ログデータのデコードと保存
        For i = 0 To CInt(DownloadedSize / 32 - 1)

            ' Every field of record i is read at an offset from Base = i * 32 + 16, so record 0's
            ' fields start at byte 16.
            Dim Base As Integer = (i * 32) + 16

            ' No.
            CsvData(0) = Format(i + 1, "00000")

            ' DATE と TIME
            Dim Yea As String = "20" & Format(LLOG_DATA(15 + Base), "00")
            Dim Mon As String = Format(LLOG_DATA(14 + Base), "00")
            Dim Day As String = Format(LLOG_DATA(13 + Base), "00")
            Dim Hou As String = Format(LLOG_DATA(12 + Base), "00")
            Dim Min As String = Format(LLOG_DATA(11 + Base), "00")
            Dim Sec As String = Format(LLOG_DATA(10 + Base), "00")
            CsvData(1) = Yea & "/" & Mon & "/" & Day
            CsvData(2) = Hou & ":" & Min & ":" & Sec

            'SELECT
            If (LogEventTrgBuff And 1) Then
                If LLOG_DATA(6 + Base) And 1 Then
                    CsvData(3) = "IN2"
                    LogEventTrg = 0
                Else
                    CsvData(3) = "IN1"
                    LogEventTrg = 1
                End If
            Else
                If LLOG_DATA(6 + Base) And 1 Then CsvData(3) = "IN2" Else CsvData(3) = "IN1"
            End If

            '出力状態
            If (LogEventTrgBuff And 2) Then
                If LLOG_DATA(7 + Base) And 1 Then
                    CsvData(4) = "NG" : LogEventTrg += 4
                Else
                    CsvData(4) = "OK"
                End If
            Else
                If LLOG_DATA(7 + Base) And 1 Then CsvData(4) = "NG" Else CsvData(4) = "OK"
            End If

            '入力状態(IN1)
            If (LogEventTrgBuff And 4) Or (LogEventTrgBuff And 8) Then
                If LLOG_DATA(7 + Base) And 2 Then
                    CsvData(5) = "NG" : LogEventTrg += 8
                Else
                    CsvData(5) = "OK"
                End If
            Else
                If LLOG_DATA(7 + Base) And 2 Then CsvData(5) = "NG" Else CsvData(5) = "OK"
            End If

            '入力状態(IN2)
            If (LogEventTrgBuff And 4) Or (LogEventTrgBuff And 8) Then
                If LLOG_DATA(7 + Base) And 4 Then
                    CsvData(6) = "NG" : LogEventTrg += 16
                Else
                    CsvData(6) = "OK"
                End If
            Else
                If LLOG_DATA(7 + Base) And 4 Then CsvData(6) = "NG" Else CsvData(6) = "OK"
            End If

            'O/PLL
            If LLOG_DATA(0 + Base) And 1 Then CsvData(7) = "NG" Else CsvData(7) = "OK"

            '入力１，入力２ No_SIG, CRC, FRZ, COL, BLK
            Event_Ptn = 1
            ' Event_Ptn doubles on each pass (1, 2, 4, 8, 16). It tests byte 2 for IN1 and byte 4
            ' for IN2, filling columns 8 to 12 and 29 to 33. For example, byte 2 = 5 (binary 101)
            ' gives No_SIG NG, CRC OK, FRZ NG, COL OK and BLK OK.
            For JOBG = 0 To 4
                If LLOG_DATA(2 + Base) And Event_Ptn Then
                    CsvData(8 + JOBG) = "NG"
                Else
                    CsvData(8 + JOBG) = "OK"
                End If
                If LLOG_DATA(4 + Base) And Event_Ptn Then
                    CsvData(29 + JOBG) = "NG"
                Else
                    CsvData(29 + JOBG) = "OK"
                End If
                Event_Ptn = Event_Ptn << 1
            Next
            'CS, EMB
            Event_Ptn = 1
            ' Byte 3 (IN1) and byte 5 (IN2) fill columns 13 to 20 and 34 to 41. Bit values 1 to 8
            ' map to G1 to G4 CS, and &H10 to &H80 map to G1 to G4 EMB.
            For JOBG = 0 To 7
                If LLOG_DATA(3 + Base) And Event_Ptn Then
                    CsvData(13 + JOBG) = "NG"
                Else
                    CsvData(13 + JOBG) = "OK"
                End If
                If LLOG_DATA(5 + Base) And Event_Ptn Then
                    CsvData(34 + JOBG) = "NG"
                Else
                    CsvData(34 + JOBG) = "OK"
                End If
                Event_Ptn = Event_Ptn << 1
            Next
            'MUTE
            Event_Ptn = 1
            ' Byte 16 fills MUTE columns 21 to 28 and byte 18 fills columns 42 to 49, in order
            ' from G1_MUTE1 to G2_MUTE4.
            For JOBG = 0 To 7
                If LLOG_DATA(16 + Base) And Event_Ptn Then
                    CsvData(21 + JOBG) = "NG"
                Else
                    CsvData(21 + JOBG) = "OK"
                End If
                If LLOG_DATA(18 + Base) And Event_Ptn Then
                    CsvData(42 + JOBG) = "NG"
                Else
                    CsvData(42 + JOBG) = "OK"
                End If
                Event_Ptn = Event_Ptn << 1
            Next

            ' ログデータの書き込み
            Try
                ' A failed row shows a message, closes the file and ends the download. Only
                ' IOException is caught here.
                WriteLine(FileNumber, CsvData)
            Catch ex As IO.IOException
                MsgBoxMultiLanguage(New String() {"【ログのダウンロード】" & vbCrLf & vbCrLf & _
                    "ログデータの書き込みに失敗しました。", _
                    "[Log Download]" & vbCrLf & vbCrLf & _
                    "Failed to write the log data."}, _
                    MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Try
                    Dim vAutoCloselist() As Integer
                    ReDim vAutoCloselist(0)
                    vAutoCloselist(0) = FileNumber
                    FileClose(vAutoCloselist) '閉じる
                Catch
                End Try
                Exit Sub
            End Try

        Next

        '閉じる
        Dim vAutoClosebtnlist() As Integer
        ' Reached only after every row has been written. The file is closed before the success
        ' message names it.
        ReDim vAutoClosebtnlist(0)
        vAutoClosebtnlist(0) = FileNumber
        FileClose(vAutoClosebtnlist)

        MsgBoxMultiLanguage(New String() {"【ログのダウンロード】" & vbCrLf & vbCrLf & _
            "本体ログデータを '" & CSVDownloadFileName & "' に保存しました。", _
            "[Log Download]" & vbCrLf & vbCrLf & _
            "The log data has been saved to " & CSVDownloadFileName & "."}, _
            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

    End Sub

End Class
