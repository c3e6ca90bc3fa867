' Turns raw device status words into rows of OK/NG text, shows them in a DataGridView built here,
' and keeps each shown row in LOG_CSV, a temporary CSV file and, with AutoSave on, a series of
' numbered CSV files. GetLogData copies BufLog under logViewLock, LogDataDecode fills DateString,
' TimeString and the 47 LogEventBuff entries, and Dg_Add decides whether the record becomes a row
' and hands it to SetRowAdd through dg.Invoke. SetRowAdd writes the row to the files and advances
' Row_index, which wraps to 0 at Log_Event_Max. LOG_START opens file numbers 1 (temp) and 2
' (autosave), which these writes use.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.IO

Module BasLogViewFunc
    ''' <summary>
    ''' Both delegate types carry one row of cell strings, so a row can be passed to dg.Invoke and
    ''' added on the thread that owns the grid.
    ''' </summary>
    Public Delegate Sub SetRowAddDelegate(ByVal Value As String())
    Public Delegate Sub SetRowAddDelegate2(ByVal Value As String())

    ''' <summary>
    ''' Created once and reused for every Invoke. SetRowAdd also records the row to LOG_CSV and the
    ''' files, while SetRowAdd2 only shows it.
    ''' </summary>
    Private RowAddDelegate As New SetRowAddDelegate(AddressOf SetRowAdd)
    Private RowAddDelegate2 As New SetRowAddDelegate2(AddressOf SetRowAdd2)
    Public FileWrite As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")

    ''' <summary>
    ''' GetLogData holds this lock while copying BufLog. It is Public so other code can lock the
    ''' same object around its writes to that buffer.
    ''' </summary>
    Public logViewLock As New Object
    ''' <summary>
    ''' Private grid that actually shows the log. Log_DataGridView_Init places it inside
    ''' SDI_Main.DataGridView1, and every row add goes through Invoke on it.
    ''' </summary>
    Private dg As New DataGridView
    ''' <summary>
    ''' Trigger value kept from the last added row. In change mode, bit 0 is decremented once when
    ''' the input-select trigger is off.
    ''' </summary>
    Private EventDataOld As Int64 = 0
    Private Col As Integer = 0
    Private Old_Log_Byte(8) As Int64

    ''' <summary>
    ''' Count of rows added by Dg_Add. The next row's No. cell is Log_Number + 1, and
    ''' AutoSaveJudjement uses it to decide when to start a new file and how to name it.
    ''' </summary>
    Public Log_Number As Integer = 0
    ''' <summary>
    ''' Incremented each time SetRowAdd wraps Row_index and restarts the temp file.
    ''' </summary>
    Public Temp_Log_Number As Integer = 0
    ''' <summary>
    ''' Ring size for Row_index. This is the grid row and LOG_CSV slot count before SetRowAdd clears
    ''' the grid and restarts the temp file. It is a separate variable from LogEventMax.
    ''' </summary>
    Public Log_Event_Max As Integer = 10000
    ''' <summary>
    ''' When True, LOG_START resumes without resetting CSV_COUNT or deleting and recreating the temp
    ''' and autosave files.
    ''' </summary>
    Public Log_Pause As Boolean = False
    Public dividedCSVFileName As String
    Private _ColumnHeaderHeight As Double
    '-------------------------------------------------
    '変数　ログビューブロック
    '-------------------------------------------------
    Private ColumnName() As String = {"     No.     ", "     DATE     ", "     TIME     ", "SELECT INPUT", "OUT STATUS", "IN1 STATUS", "IN2 STATUS", "O/PLL", "1/No_SIG", "1/CRC", "1/FRZ", "1/COL", "1/BLK", "1/G1_CS", "1/G2_CS", "1/G3_CS", "1/G4_CS", "1/G1_EMB", "1/G2_EMB", "1/G3_EMB", "1/G4_EMB", "1/G1_MUTE1", "1/G1_MUTE2", "1/G1_MUTE3", "1/G1_MUTE4", "1/G2_MUTE1", "1/G2_MUTE2", "1/G2_MUTE3", "1/G2_MUTE4", "2/No_SIG", "2/CRC", "2/FRZ", "2/COL", "2/BLK", "2/G1_CS", "2/G2_CS", "2/G3_CS", "2/G4_CS", "2/G1_EMB", "2/G2_EMB", "2/G3_EMB", "2/G4_EMB", "2/G1_MUTE1", "2/G1_MUTE2", "2/G1_MUTE3", "2/G1_MUTE4", "2/G2_MUTE1", "2/G2_MUTE2", "2/G2_MUTE3", "2/G2_MUTE4"}
    ''' <summary>
    ''' Pixel width for each ColumnName entry by position. Both arrays hold 50 entries, matching the
    ''' 50 cells of a row: No., date, time and LogEventBuff(0 to 46).
    ''' </summary>
    Private ColumnWidth() As Integer = {65, 80, 80, 100, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90, 90}
    Public Log_Open As Boolean = False
    ''' <summary>
    ''' Last state that was reported in change mode. A value of -1 means no input has been reported
    ''' yet, so the first input-select record after LOG_START always becomes a row.
    ''' </summary>
    Dim PrevInputChannel As Integer = -1
    ''' <summary>
    ''' The three NG flags let Dg_Add add a row when a status goes from NG back to OK, not only
    ''' while it is NG.
    ''' </summary>
    Dim PrevInput1NG As Boolean = False
    Dim PrevInput2NG As Boolean = False
    Dim PrevOutputNG As Boolean = False
    Dim PrevLogDateString As String
    Dim PrevLogTimeString As String

    '********************************************************************************************************
    '　機能 : Logのデコードを行う
    '　引数 : なし
    '　戻値 : なし
    '********************************************************************************************************
    Public Sub GetLogData()
        'Logデータをバッファに保存

        On Error GoTo ErrorHandler
        ' Nothing is decoded until the grid exists and LOG_START has set Logging_On.
        If DataGridViewInitFlag = 0 Or Logging_On = 0 Then
            Exit Sub
        End If

        ' ReDim without Preserve reallocates LogData on every call, so after the copy below only
        ' the row at LogEvent holds data.
        ReDim LogData(LogEventMax, 256)
        LogEventBuff(6) = ""

        Dim num As Integer
        'ログは別スレッドでデータ格納しているので同期が必要
        SyncLock logViewLock
            ' The 256 words are copied while holding the lock, so decoding later works on a
            ' snapshot the other thread cannot change halfway.
            For num = 0 To 255
                LogDataBuff(num) = BufLog(num)
                LogData(LogEvent, num) = LogDataBuff(num)
            Next
        End SyncLock

        ' LogDataDecode sets its result to True on entry and no path changes it, so Dg_Add runs
        ' after every decode. LogEventTrg, rebuilt by the decode, becomes Dg_Add's EventData.
        If LogDataDecode() = False Then Exit Sub
        Dg_Add(LogEventTrg)

' Any runtime error above jumps here and the sub returns without adding a row.
ErrorHandler:

    End Sub

    ''' <summary>
    ''' Decodes the copied LogDataBuff words into the date and time strings and the 47 OK/NG or
    ''' IN1/IN2 labels in LogEventBuff. It also rebuilds LogEventTrg as bits 1, 4, 8 and &amp;H10
    ''' for the select, output, input 1 and input 2 changes found.
    ''' </summary>
    Public Function LogDataDecode() As Boolean
        '****************************************************************************************
        'テスト用ログデコード

        LogDataDecode = True

        Dim num As Integer
        Dim lNum As Integer
        Dim Check_Data As Integer

        'すでにログデータはバッファLogDataBuff(num)に格納されている


        'ログ時刻を作る
        For lNum = 0 To 5
            LogTimeBuff(lNum) = 0
        Next
        Dim LogTimeTempValue(16) As Integer

        ' Each word holds two fields, high byte then low byte. / divides as Double and storing
        ' into the Integer rounds to the nearest value. For example, LogDataBuff(9) = &H0E1E
        ' (3614) gives 3614/256 = 14.1, which becomes 14 and is written "14", and 3614 Mod 256 =
        ' 30, written "30".
        LogTimeTempValue(0) = LogDataBuff(11) / 256
        LogTimeBuff(0) = "20" + Format(LogTimeTempValue(0), "00")
        LogTimeTempValue(1) = LogDataBuff(11) Mod 256
        LogTimeBuff(1) = Format(LogTimeTempValue(1), "00")

        LogTimeTempValue(2) = LogDataBuff(10) / 256
        LogTimeBuff(2) = Format(LogTimeTempValue(2), "00")
        LogTimeTempValue(3) = LogDataBuff(10) Mod 256
        LogTimeBuff(3) = Format(LogTimeTempValue(3), "00")

        LogTimeTempValue(4) = LogDataBuff(9) / 256
        LogTimeBuff(4) = Format(LogTimeTempValue(4), "00")
        LogTimeTempValue(5) = LogDataBuff(9) Mod 256
        LogTimeBuff(5) = Format(LogTimeTempValue(5), "00")

        'ログ年月日、時分秒の作成
        DateString = LogTimeBuff(0) & "/" & LogTimeBuff(1) & "/" & LogTimeBuff(2)
        ' Dg_Add and SetRowAdd read DateString and TimeString after this decode, so they must be
        ' set before Dg_Add runs.
        TimeString = LogTimeBuff(3) & ":" & LogTimeBuff(4) & ":" & LogTimeBuff(5)
        PrevLogDateString = DateString
        PrevLogTimeString = TimeString

        'INPUT A　の処理(MGRのchange 1 channelがログに出力されている)
        If LogEventTrgBuff And &H1 Then
            If LogDataBuff(7) And &H1 Then  'BIT の判定
                LogEventBuff(0) = "IN2"
                LogEventTrg = &H0
            Else
                LogEventBuff(0) = "IN1"
                LogEventTrg = &H1
            End If
        Else
            If LogDataBuff(7) And &H1 Then  'BIT の判定
                LogEventBuff(0) = "IN2"
            Else
                LogEventBuff(0) = "IN1"
            End If

            ' With input-select logging off, the label is still filled. An odd EventDataOld is
            ' counted down once, otherwise the trigger is cleared.
            If EventDataOld And &H1 Then
                EventDataOld = EventDataOld - 1
            Else
                LogEventTrg = &H0
            End If
        End If


        'OUTPUT  LOG
        If LogEventTrgBuff And &H2 Then
            If LogDataBuff(7) And &H100& Then
                LogEventBuff(1) = "NG"
                LogEventTrg = LogEventTrg + &H4
            Else
                LogEventBuff(1) = "OK"
            End If
        Else
            If LogDataBuff(7) And &H100& Then
                LogEventBuff(1) = "NG"
            Else
                LogEventBuff(1) = "OK"
            End If
        End If


        'INPUT 1  LOG
        If LogEventTrgBuff And &HC Then     'Input_StatusModeかAudioModeの場合
            If LogDataBuff(7) And &H200& Then
                LogEventBuff(2) = "NG"
                LogEventTrg = LogEventTrg + &H8
            Else
                LogEventBuff(2) = "OK"
            End If
        Else                                 'OnChangeModeの場合
            If LogDataBuff(7) And &H200& Then
                LogEventBuff(2) = "NG"
            Else
                LogEventBuff(2) = "OK"
            End If
        End If

        'INPUT 2  LOG
        If LogEventTrgBuff And &HC Then     'Input_StatusModeかAudioModeの場合
            If LogDataBuff(7) And &H400& Then
                LogEventBuff(3) = "NG"
                LogEventTrg = LogEventTrg + &H10
            Else
                LogEventBuff(3) = "OK"
            End If
        Else
            If LogDataBuff(7) And &H400& Then
                LogEventBuff(3) = "NG"
            Else
                LogEventBuff(3) = "OK"
            End If
        End If


        'Output_PLL      変更点1　signal_lock => PLL
        If LogDataBuff(4) And &H1 Then
            LogEventBuff(4) = "NG"
        Else
            LogEventBuff(4) = "OK"
        End If
        'Input_No_SIG
        Check_Data = 1
        ' Bits 0 to 4 of words 5 and 6 fill LogEventBuff(5 to 9) and (26 to 30). With the +3
        ' column offset, these land in 1/No_SIG through 1/BLK and 2/No_SIG through 2/BLK.
        For num = 0 To 4
            If LogDataBuff(5) And Check_Data Then
                LogEventBuff(num + 5) = "NG"
            Else
                LogEventBuff(num + 5) = "OK"
            End If
            If LogDataBuff(6) And Check_Data Then
                LogEventBuff(num + 26) = "NG"
            Else
                LogEventBuff(num + 26) = "OK"
            End If
            Check_Data = Check_Data << 1
        Next
        'Input_CRC
        Check_Data = &H100
        ' Bits 8 to 15 of words 5 and 6 fill LogEventBuff(10 to 17) and (31 to 38). These are
        ' columns 13 to 20 (1/G1_CS to 1/G4_EMB) and 34 to 41 (2/G1_CS to 2/G4_EMB).
        For num = 0 To 7
            If LogDataBuff(5) And Check_Data Then
                LogEventBuff(num + 10) = "NG"
            Else
                LogEventBuff(num + 10) = "OK"
            End If

            If LogDataBuff(6) And Check_Data Then
                LogEventBuff(num + 31) = "NG"
            Else
                LogEventBuff(num + 31) = "OK"
            End If
            Check_Data = Check_Data << 1
        Next
        'Frz_Col_Blk
        Check_Data = 1              'Input_FRZ
        ' Bits 0 to 7 of words 12 and 13 fill LogEventBuff(18 to 25) and (39 to 46). These are the
        ' eight MUTE columns for each side, so every index from 0 to 46 is written.
        For num = 0 To 7
            If LogDataBuff(12) And Check_Data Then
                LogEventBuff(num + 18) = "NG"
            Else
                LogEventBuff(num + 18) = "OK"
            End If

            If LogDataBuff(13) And Check_Data Then
                LogEventBuff(num + 39) = "NG"
            Else
                LogEventBuff(num + 39) = "OK"
            End If
            Check_Data = Check_Data << 1
        Next
    End Function

    Public Property ColumnHeaderHeight() As Double
        Get
            Return _ColumnHeaderHeight
        End Get
        Set(ByVal value As Double)
            _ColumnHeaderHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Configures the module's private grid as a read-only, full-row-select log table with one
    ''' column per ColumnName. It sets DataGridViewInitFlag last, and GetLogData and Dg_Add wait for
    ''' that flag before touching the grid.
    ''' </summary>
    Public Sub Log_DataGridView_Init(ByVal datagridview1 As DataGridView)

        ' The grid is placed as a child of SDI_Main.DataGridView1, but its size is taken from the
        ' datagridview1 argument.
        SDI_Main.DataGridView1.Controls.Add(dg)
        ' Setting ColumnCount creates the 50 columns that the loop below names and sizes by index.
        dg.ColumnCount = ColumnName.Count
        dg.AllowUserToResizeColumns = False
        dg.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        With dg.ColumnHeadersDefaultCellStyle
            .BackColor = Color.MediumPurple
            .ForeColor = Color.White
            .Font = New Font(dg.Font, FontStyle.Bold)
            ' This second assignment replaces the font set on the line above, leaving 8 pt bold.
            .Font = New Font(dg.Font.FontFamily, 8, FontStyle.Bold)
        End With
        dg.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        dg.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dg.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' 17 is the least height in which Mono draws the 8 pt cell text.
        dg.RowTemplate.Height = 17
        dg.AllowUserToResizeRows = False
        dg.CellBorderStyle = DataGridViewCellBorderStyle.Single
        dg.GridColor = System.Drawing.Color.Black      'グリッド色
        dg.EditMode = DataGridViewEditMode.EditProgrammatically

        dg.RowHeadersVisible = False
        dg.RowHeadersDefaultCellStyle.BackColor = Color.White
        dg.RowHeadersDefaultCellStyle.Font = New Font(dg.Font, FontStyle.Bold)
        dg.RowHeadersWidth = 10
        dg.RowHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
        ' Cells whose value is Nothing are drawn as dashes, for example when a row array has
        ' Nothing in a slot.
        dg.DefaultCellStyle.NullValue = "--------"

        dg.AllowUserToAddRows = False
        dg.ScrollBars = ScrollBars.Both

        ' Iterates over ColumnName, so ColumnWidth must have at least as many entries as
        ' ColumnName.
        For fieldCount As Integer = 0 To ColumnName.Count - 1
            dg.Columns(fieldCount).Name = ColumnName(fieldCount)
            dg.Columns(fieldCount).Width = ColumnWidth(fieldCount)
            dg.Columns(fieldCount).ReadOnly = True
            dg.Columns(fieldCount).DisplayIndex = fieldCount
            With dg.Columns(fieldCount)
                .DefaultCellStyle.Font = New Font(dg.DefaultCellStyle.Font, FontStyle.Bold)
                .DefaultCellStyle.Font = New Font(dg.DefaultCellStyle.Font.Size & "", 8)
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
        Next
        dg.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dg.MultiSelect = False

        dg.Dock = System.Windows.Forms.DockStyle.Fill
        ' Mono does not lay out the children of a DataGridView, so the fill is also given as a size.
        dg.Size = datagridview1.ClientSize

        ' Set only after the grid is fully built, so no row is added to a half-configured grid.
        DataGridViewInitFlag = 1

    End Sub
    ''' <summary>
    ''' Builds the 50-cell text row and, if it should be shown, adds it through Invoke and advances
    ''' Log_Number. In time mode every record becomes a row. Otherwise a record becomes a row only
    ''' on an input change, an NG, or a return from NG to OK, checked in that order.
    ''' </summary>
    Public Sub Dg_Add(ByVal EventData As Int64)
        Dim LogDate As Date = DateTime.Now
        Dim DateLength As Integer
        Dim LogTextBuff(49) As String
        Dim num As Integer
        Dim LogNumString As String

        If Logging_On = 0 Then Exit Sub

        If LogTimeMode Then 'TimeMode
            ' For example, with Log_Number = 41 the No. cell is "00042".
            LogNumString = Format(Log_Number + 1, "00000")
            LogTextBuff(0) = LogNumString
            LogTextBuff(1) = DateString
            LogTextBuff(2) = TimeString

            For num = 0 To 46
                LogTextBuff(num + 3) = LogEventBuff(num)
            Next
            ' The row is stored first at the current grid row count. SetRowAdd stores it again at
            ' Row_index, and that is the slot TempWrite and AutoSaveJudjement read.
            For num = 0 To 49
                LOG_CSV(dg.RowCount, num) = LogTextBuff(num)
            Next

            If DataGridViewInitFlag = 1 Then
                Try
                    ' Invoke runs SetRowAdd on the grid's thread and waits for it. Log_Number is
                    ' therefore still unchanged while SetRowAdd and AutoSaveJudjement run.
                    dg.Invoke(RowAddDelegate, New Object() {LogTextBuff})
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If

            EventDataOld = EventData

            Log_Number = Log_Number + 1

        Else

            ' At the start of a grid cycle (Row_index = 0), EventDataOld is reset from the current
            ' IN2 bit when input-select logging is on, and to 0 otherwise.
            If Row_index = 0 Then
                If LogEventTrgBuff And &H1 Then
                    If LogDataBuff(7) And &H1 Then
                        EventDataOld = 1
                    Else
                        EventDataOld = 0
                    End If
                Else
                    EventDataOld = 0
                End If
            Else
                If LogEventTrgBuff And &H1 Then
                    EventDataOld = EventDataOld
                Else
                    If EventDataOld And &H1 Then
                        EventDataOld = EventDataOld - 1
                    Else
                        LogEventTrg = &H0
                    End If
                End If
            End If

            ' Checks run in order and stop at the first reason to add: input channel change, then
            ' output, then both inputs.
            Dim IsAdd As Boolean = False

            'INPUT A　の処理(MGRのchange 1 channelがログに出力されている)
            If (LogEventTrgBuff And &H1) = &H1 Then
                If LogEventBuff(0) = "IN1" Then  'BIT の判定
                    If PrevInputChannel <> 0 Then
                        PrevInputChannel = 0
                        IsAdd = True
                    End If
                ElseIf LogEventBuff(0) = "IN2" Then
                    If PrevInputChannel <> 1 Then
                        PrevInputChannel = 1
                        IsAdd = True
                    End If
                End If
            End If

            If IsAdd = False Then
                'OUTPUT  LOG
                If (LogEventTrgBuff And &H2) = &H2 Then
                    If LogEventBuff(1) = "NG" Then
                        PrevOutputNG = True
                        IsAdd = True
                    Else
                        If PrevOutputNG = True Then
                            IsAdd = True
                        End If
                        PrevOutputNG = False
                    End If
                End If
            End If

            If IsAdd = False Then
                'INPUT 1  LOG
                If (LogEventTrgBuff And &H4) = &H4 Then     'Input_StatusModeかAudioModeの場合
                    If LogEventBuff(2) = "NG" Then
                        PrevInput1NG = True
                        IsAdd = True
                    Else
                        If PrevInput1NG = True Then
                            IsAdd = True
                        End If
                        PrevInput1NG = False
                    End If
                End If

                'INPUT 2  LOG
                If (LogEventTrgBuff And &H8) = &H8 Then     'Input_StatusModeかAudioModeの場合
                    If LogEventBuff(3) = "NG" Then
                        PrevInput2NG = True
                        IsAdd = True
                    Else
                        If PrevInput2NG = True Then
                            IsAdd = True
                        End If
                        PrevInput2NG = False
                    End If
                End If
            End If

            ' No condition was met, so the record is dropped. The NG flags keep the values set
            ' above, and Log_Number does not change.
            If IsAdd = False Then
                Exit Sub
            End If

            ' The earlier checks may have stopped before updating every flag, so all three are
            ' refreshed from this record to keep the next comparison correct.
            If LogEventBuff(1) = "NG" Then
                PrevOutputNG = True
            Else
                PrevOutputNG = False
            End If

            If LogEventBuff(2) = "NG" Then
                PrevInput1NG = True
            Else
                PrevInput1NG = False
            End If

            If LogEventBuff(3) = "NG" Then
                PrevInput2NG = True
            Else
                PrevInput2NG = False
            End If

            LogNumString = Format(Log_Number + 1, "00000")
            LogTextBuff(0) = LogNumString
            LogTextBuff(1) = DateString
            LogTextBuff(2) = TimeString

            For num = 0 To 46
                LogTextBuff(num + 3) = LogEventBuff(num)
            Next
            For num = 0 To 49
                LOG_CSV(dg.RowCount, num) = LogTextBuff(num)
            Next

            ' Unlike the time-mode path, an exception from Invoke here is not caught inside this
            ' method.
            If DataGridViewInitFlag = 1 Then
                dg.Invoke(RowAddDelegate, New Object() {LogTextBuff})
            End If

            EventDataOld = EventData
            Log_Number = Log_Number + 1

        End If
    End Sub

    '大失敗　マルチスレッド問題
    Private Sub SetRowAdd(ByVal Value As String())
        'Addメソッドは他スレッドからInvokeを使っても危険だって
        '初めて知った。対処した。
        dg.Rows.Add(Value)
        If AutoScrollFlag Then
            dg.FirstDisplayedScrollingRowIndex = dg.Rows.Count - 1
            ' Mono only stores the index above; making the new row current scrolls it into view.
            dg.CurrentCell = dg.Rows(dg.Rows.Count - 1).Cells(0)
        End If
        ' Cells from column 3 onward are colored per row: red for "NG", black for anything else,
        ' including IN1 and IN2.
        For num As Integer = 3 To Value.Length - 1

            If Value(num) = "NG" Then
                dg.Item(num, dg.Rows.Count - 1).Style.ForeColor = System.Drawing.Color.Red
            Else
                dg.Item(num, dg.Rows.Count - 1).Style.ForeColor = System.Drawing.Color.Black
            End If
        Next
        Dim LogNumString As String
        LogNumString = Format(Log_Number + 1, "00000")
        LOG_CSV(Row_index, 0) = LogNumString
        LOG_CSV(Row_index, 1) = DateString
        LOG_CSV(Row_index, 2) = TimeString
        ' The loop copies all 50 cells, including No., date and time, so the three assignments
        ' above are replaced by the row's own values.
        For loopcount As Integer = 0 To 49
            LOG_CSV(Row_index, loopcount) = Value(loopcount)
        Next

        ' TempWrite and AutoSaveJudjement both read LOG_CSV(Row_index), so they must run before
        ' Row_index is incremented.
        TempWrite(Row_index)

        'データ数の上限設定
        AutoSaveJudjement()         'ログをオートセーブするかの判断

        Row_index = Row_index + 1


        ' When the ring is full, the grid and Row_index restart at 0, and the temp file is closed,
        ' deleted and reopened with a fresh header. The next rows therefore start a new temp file.
        If Row_index >= Log_Event_Max Then          'ログ数が規定数に達したときの処理
            Row_index = 0
            dg.Rows.Clear()
            'Now deleting temp file
            FileSystem.FileClose(TempFileNum)

            If System.IO.File.Exists(TempFileName) Then
                Kill(TempFileName)
            End If

            FileOpen(TempFileNum, TempFileName, OpenMode.Append, OpenAccess.Default, OpenShare.Shared)
            WriteLine(TempFileNum, "No.", "DATE", "TIME", "SELECT", "OUT STATUS", "IN1 STATUS", "IN2 STATUS", "O/PLL", "1/No_SIG", "1/CRC", "1/FRZ", "1/COL", "1/BLK", "1/G1_CS", "1/G2_CS", "1/G3_CS", "1/G4_CS", "1/G1_EMB", "1/G2_EMB", "1/G3_EMB", "1/G4_EMB", "1/G1_MUTE1", "1/G1_MUTE2", "1/G1_MUTE3", "1/G1_MUTE4", "1/G2_MUTE1", "1/G2_MUTE2", "1/G2_MUTE3", "1/G2_MUTE4", "2/No_SIG", "2/CRC", "2/FRZ", "2/COL", "2/BLK", "2/G1_CS", "2/G2_CS", "2/G3_CS", "2/G4_CS", "2/G1_EMB", "2/G2_EMB", "2/G3_EMB", "2/G4_EMB", "2/G1_MUTE1", "2/G1_MUTE2", "2/G1_MUTE3", "2/G1_MUTE4", "2/G2_MUTE1", "2/G2_MUTE2", "2/G2_MUTE3", "2/G2_MUTE4")
            Temp_Log_Number = Temp_Log_Number + 1

        End If

    End Sub

    ''' <summary>
    ''' Shows a row without storing it in LOG_CSV or writing it to any file. It colors cells at
    ''' Row_index, which assumes Row_index equals the index of the row just added.
    ''' </summary>
    Private Sub SetRowAdd2(ByVal Value As String())
        'Addメソッドは他スレッドからInvokeを使っても危険だって
        '初めて知った。対処した。
        dg.Rows.Add(Value)
        If AutoScrollFlag Then
            dg.FirstDisplayedScrollingRowIndex = dg.Rows.Count - 1
            ' Mono only stores the index above; making the new row current scrolls it into view.
            dg.CurrentCell = dg.Rows(dg.Rows.Count - 1).Cells(0)
        End If
        ' The loop bound comes from LogEventBuff's length, not Value's, so Value must be at least
        ' that long.
        For num As Integer = 3 To LogEventBuff.Length - 1
            If Value(num) = "NG" Then
                dg.Item(num, Row_index).Style.ForeColor = System.Drawing.Color.Red
            Else
                dg.Item(num, Row_index).Style.ForeColor = System.Drawing.Color.Black
            End If
        Next
        Row_index = Row_index + 1

    End Sub
    ''' <summary>
    ''' Resets only the grid and Row_index. LOG_CSV contents and Log_Number are left unchanged.
    ''' </summary>
    Public Sub Dg_Log_Clear()

        Row_index = 0
        dg.Rows.Clear()

    End Sub
    '****************************************************************************************
    '　機能 　: テンポラリファイルログを書き込む
    '　引数 　: I	--->書込み行インデックス
    '   戻値 　: 無し
    '****************************************************************************************
    Public Sub TempWrite(ByVal i As Long)

        Dim TextBuff(49) As String

        On Error GoTo ErrorHandler
        For j As Integer = 0 To 49
            TextBuff(j) = LOG_CSV(i, j)
        Next
        ' FileSystem.WriteLine writes the 50 values comma-separated, with strings quoted, as one
        ' line to the file opened under TempFileNum.
        WriteLine(TempFileNum, TextBuff)      'テンポラリファイルに書込み
        ' Any error in the write jumps past this line, so Temp_Open is set only after a successful
        ' write.
        Temp_Open = 1               'テンポラリファイルが開かれている
ErrorHandler:
    End Sub
    '****************************************************************************************
    '　機能 　: ログ収集を開始
    '　引数 　: なし
    '　戻値 　: なし
    '****************************************************************************************
    Public Sub LOG_START()
        Dim SendBuff As String
        Dim MsgRet As DialogResult

        On Error GoTo ErrorHandler
        ' Logging does not start without an existing save folder. The folder box turns red to show
        ' the problem and back to white once the folder is found.
        If Not System.IO.Directory.Exists(CSV_Dir) Then
            SDI_Main.Txt_Log_SaveFolder.ForeColor = Color.Red
            MsgBoxMultiLanguage(New String() {"CSVファイル保存用ディレクトリが見つかりません", "The directory for saving log (csv) files was not found."}, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        Else
            SDI_Main.Txt_Log_SaveFolder.ForeColor = Color.White
        End If

        ' After a stop, starting again clears the grid, asking for confirmation only if rows
        ' exist. Answering No leaves everything as it was.
        If LogStopFlag Then
            If Row_index <> 0 Then
                MsgRet = MsgBoxMultiLanguage(New String() {"ログをクリアします。よろしいですか?", "The logs will be cleared. Are you sure?"}, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
                If MsgRet = System.Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            Dg_Log_Clear()

            LogStopFlag = 0                     'Flag for deciding if the logging start or resumes
            AutoSaveFileNameGet = 1
            CSV_COUNT = 0
        End If

        LogStopFlag = 0                     'Flag for deciding if the logging start or resumes
        AutoSaveFileNameGet = 1

        ' A resume after a pause keeps CSV_COUNT, so autosave file numbering continues.
        If Not Log_Pause Then
            CSV_COUNT = 0
        End If

        'MainもLogSetupもLogging_Onを見ているので
        'LogSetup_Initの前にLogging_On=1とする
        Logging_On = 1

        '●ログ系
        LogSetup_Init()
        'スレッドは起動時にすでに起動中　ログフラグだけ変更

        PrevInputChannel = -1

        ' The change-mode memory is reset so the first record of this run is judged against no
        ' previous state.
        PrevInput1NG = False
        PrevInput2NG = False
        PrevOutputNG = False
        ' Command string sent to the device through SendStringDataMain to start logging.
        SendBuff = "SETUP,250,1 " & vbCrLf
        SendStringDataMain(SendBuff, WindowName)              'ログ開始コマンド送信
        IP.Visible = False
        ' LogEventMax, taken from MaxLogEvent, sets the rows per autosave file. It is separate
        ' from Log_Event_Max, the grid ring size.
        LogEventMax = MaxLogEvent
        'Will be called only at the beginning of new process
        If CSV_Dir = "" Then
            MsgRet = MsgBox("ルートフォルダのパスが見つかりません。" & vbCr & "ログを中止します。", MsgBoxStyle.Critical, "80SDICS")
            LOG_STOP()      'ログを停止
            Exit Sub
        End If
        ' A new dated folder and time-stamped file stem are made only on a fresh start with no
        ' autosave files yet in this run.
        If (CSV_COUNT = 0) And Log_Pause = False Then
            AutoSaveFolderName = CSV_Dir & "\" & Str_TimeViewYear & Str_TimeViewMonth & Str_TimeViewDay 'read directory to save csv file
            FolderGen()
            If AutoSaveFileNameGet = 1 Then
                AutoSaveFileName = AutoSaveFolderName & "\" & Str_TimeViewYear & Str_TimeViewMonth & Str_TimeViewDay & "_" & Str_TimeViewHour & Str_TimeViewMinuts & Str_TimeViewSecond        'csv file name is made with the time read function
                AutoSaveFileNameGet = 0
            End If

        End If

        TEMP_START = 0

        ' File number 1 is the temp CSV and number 2 is the autosave or export CSV. The other
        ' methods write to these same numbers.
        TempFileNum = 1
        'ログ一時ファイル名の作成

        TempFileName = AutoSaveFolderName & "\TEMP.CSV"

        ' Unless resuming, any old TEMP.CSV is removed before the new one is opened in append
        ' mode.
        If Log_Pause = False Then
            If TempFileName <> "" Then
                If (System.IO.File.Exists(TempFileName)) Then
                    'Now deleting temp file
                    Kill(TempFileName)
                End If
            End If
        End If

        If Log_Pause = False Then
            Dim tempPath As String = AutoSaveFolderName & "\TEMP.CSV"

            If (System.IO.File.Exists(tempPath)) Then
                'Now deleting temp file
                FileSystem.Kill(tempPath)
            End If

            'Kill temp file from drive
            Dim i As Integer = 0
            Dim tempname As String
            ' Deletes TEMP0.CSV, TEMP1.CSV and so on in order. It stops at the first missing
            ' number or after 1000 deletions.
            While True
                tempname = AutoSaveFolderName & "\TEMP" & CStr(i) & ".CSV"
                If (File.Exists(tempname)) Then
                    FileSystem.Kill(tempname)
                    i = i + 1
                    If i > 999 Then
                        Exit While
                    End If
                Else
                    Exit While
                End If
            End While

            'Now create temp file for data gathering
            FileSystem.FileOpen(TempFileNum, TempFileName, OpenMode.Append, OpenAccess.Default, OpenShare.Shared)
            FileSystem.WriteLine(TempFileNum, "No.", "DATE", "TIME", "SELECT", "OUT STATUS", "IN1 STATUS", "IN2 STATUS", "O/PLL", "1/No_SIG", "1/CRC", "1/FRZ", "1/COL", "1/BLK", "1/G1_CS", "1/G2_CS", "1/G3_CS", "1/G4_CS", "1/G1_EMB", "1/G2_EMB", "1/G3_EMB", "1/G4_EMB", "1/G1_MUTE1", "1/G1_MUTE2", "1/G1_MUTE3", "1/G1_MUTE4", "1/G2_MUTE1", "1/G2_MUTE2", "1/G2_MUTE3", "1/G2_MUTE4", "2/No_SIG", "2/CRC", "2/FRZ", "2/COL", "2/BLK", "2/G1_CS", "2/G2_CS", "2/G3_CS", "2/G4_CS", "2/G1_EMB", "2/G2_EMB", "2/G3_EMB", "2/G4_EMB", "2/G1_MUTE1", "2/G1_MUTE2", "2/G1_MUTE3", "2/G1_MUTE4", "2/G2_MUTE1", "2/G2_MUTE2", "2/G2_MUTE3", "2/G2_MUTE4")
            ' The first divided file is named stem_00001_<LogEventMax>.csv. For example,
            ' LogEventMax 5000 gives "_00001_05000.csv", and AutoSaveJudjement opens the following
            ' files.
            If AutoSave Then
                CsvFileNum = 2
                StartNo = Format(1, "00000")
                EndNo = Format(LogEventMax, "00000")
                dividedCSVFileName = AutoSaveFileName & "_" & StartNo & "_" & EndNo & ".csv"
                FileSystem.FileOpen(CsvFileNum, dividedCSVFileName, OpenMode.Output, OpenAccess.Default, OpenShare.Shared)
                FileSystem.WriteLine(CsvFileNum, "No.", "DATE", "TIME", "SELECT", "OUT STATUS", "IN1 STATUS", "IN2 STATUS", "O/PLL", "1/No_SIG", "1/CRC", "1/FRZ", "1/COL", "1/BLK", "1/G1_CS", "1/G2_CS", "1/G3_CS", "1/G4_CS", "1/G1_EMB", "1/G2_EMB", "1/G3_EMB", "1/G4_EMB", "1/G1_MUTE1", "1/G1_MUTE2", "1/G1_MUTE3", "1/G1_MUTE4", "1/G2_MUTE1", "1/G2_MUTE2", "1/G2_MUTE3", "1/G2_MUTE4", "2/No_SIG", "2/CRC", "2/FRZ", "2/COL", "2/BLK", "2/G1_CS", "2/G2_CS", "2/G3_CS", "2/G4_CS", "2/G1_EMB", "2/G2_EMB", "2/G3_EMB", "2/G4_EMB", "2/G1_MUTE1", "2/G1_MUTE2", "2/G1_MUTE3", "2/G1_MUTE4", "2/G2_MUTE1", "2/G2_MUTE2", "2/G2_MUTE3", "2/G2_MUTE4")
            End If
        End If

        ' Any error above jumps to the handler and skips these two flags, so they show that the
        ' temp file setup finished.
        TEMP_START = 1

        Temp_Open = 1

ErrorHandler:
    End Sub

    Public Sub FolderGen()

        On Error GoTo ErrorHandler
        ' MkDir fails if the folder already exists, and that or any other failure is ignored by
        ' the handler.
        MkDir(AutoSaveFolderName)
        AutoSaveFolderName = AutoSaveFolderName

ErrorHandler:
    End Sub

    '****************************************************************************************
    '　機能 　: ログ収集を停止
    '　引数 　: なし
    '　戻値 　: なし
    '****************************************************************************************
    Public Sub LOG_STOP()
        On Error GoTo ErrorHandler
        ' Only the flag is cleared. GetLogData and Dg_Add check it and stop adding rows, and the
        ' open files are left as they are.
        Logging_On = 0          'ロギングフラグをリセット

ErrorHandler:
    End Sub


    '****************************************************************************************
    '　機能 　: セーブするディレクトリの選択
    '　引数 　: なし
    '　戻値 　: なし
    '****************************************************************************************
    Public Sub SAVE_DIR()

        With SDI_Main.FolderBrowserDialog1
            .Description = "Set the directory to save the CSV file"

            .SelectedPath = CSV_Dir

            ' ShowDialog's result is not checked. SelectedPath is read either way and then saved
            ' as CSV_Dir.
            .ShowDialog()
            CSV_Dir = ""
            CSV_Dir = .SelectedPath

            SDI_Main.Txt_Log_SaveFolder.Text = CSV_Dir
            SDI_Main.Txt_Log_SaveFolder.ForeColor = Color.White
            Dim sec As String
            ' The folder is stored in the INI file under section ModuleName_FrameName, key
            ' CSV_Dir.
            sec = ModuleName & "_" & FrameName
            WriteIniString(sec, "CSV_Dir", CSV_Dir, IniFile)

        End With


    End Sub

    '****************************************************************************************
    '　機能 　: ログを書き込む
    '　引数 　: なし
    '　戻値 　: なし
    '****************************************************************************************
    Public Sub LOG_SAVE()

        With SDI_Main.SaveFileDialog1

            .Title = "Save CSV file"
            .CheckPathExists = True

            CSV_Dir = ""
            CSV_Dir = SDI_Main.Txt_Log_SaveFolder.Text
            .InitialDirectory = CSV_Dir

            .Filter = "CSV file(*.csv)|*.csv;|All file(*.*)|*.*"

            .OverwritePrompt = True
            Dim MsgRet As DialogResult = .ShowDialog()


            ' After OK, the export comes from the temp file when Log_Open is False, or from the
            ' LOG_CSV rows through Save_CSV_Normal.
            If MsgRet = System.Windows.Forms.DialogResult.OK Then
                CSV_COUNT = 0
                CsvFileName = .FileName

                If (Log_Open = False) Then
                    Dim okDelete As Boolean = True
                    CsvSaveOK = 0
                    ' File.Copy below does not overwrite, so an existing target is deleted first.
                    ' This happens only when a temp file exists to replace it.
                    If File.Exists(CsvFileName) AndAlso File.Exists(TempFileName) Then
                        Try
                            Kill(CsvFileName)
                        Catch ex As Exception
                            okDelete = False
                            CsvSaveOK = 0           '書込みに失敗した
                        End Try
                    End If


                    If okDelete Then
                        If (File.Exists(TempFileName)) Then
                            Dim ret As Integer = 1
                            Try
                                ' CsvSaveOK becomes 1 only if the copy succeeds. If there is no
                                ' temp file it stays 0, and the failure message is shown.
                                File.Copy(TempFileName, CsvFileName)
                            Catch ex As Exception
                                ret = 0
                            End Try
                            CsvSaveOK = ret
                        End If
                    End If
                Else
                    Save_CSV_Normal(CsvFileName)
                End If

                If CsvSaveOK Then
                    MsgBoxMultiLanguage(New String() {"ログを、 " & CsvFileName & " に保存しました", "The logs have been saved to " & CsvFileName & "."}, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Else
                    MsgBoxMultiLanguage(New String() {"ログを、 " & CsvFileName & " に保存できませんでした", "The logs could not be saved to " & CsvFileName & "."}, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                End If
            End If
        End With
    End Sub

    Public Sub AutoSaveJudjement()

        'loggingをしている時
        On Error GoTo ErrorHandler

        ' Logging_On and AutoSave are combined with a bitwise And, so both must be nonzero for the
        ' row to be written to the autosave file.
        If (Logging_On And AutoSave) Then
            ' RowCount is the number of rows already written to the current divided file before
            ' this one, because Log_Number is incremented only after SetRowAdd returns.
            RowCount = Log_Number - LogEventMax * (CSV_COUNT)
            Dim loopCount As Integer
            Dim Text(49) As String
            For loopCount = 0 To 49
                Text(loopCount) = LOG_CSV(Row_index, loopCount)
            Next
            WriteLine(CsvFileNum, Text)

            'file numがlogeventmaxに達した時
            If (RowCount >= LogEventMax - 1) Then
                FileClose(CsvFileNum)
                'csv file名の為の処理
                StartNo = Format(Log_Number + 2, "00000")
                EndNo = Format((Log_Number + 1 + LogEventMax), "00000")

                CsvFileNum = 2

                dividedCSVFileName = AutoSaveFileName & "_" & StartNo & "_" & EndNo & ".csv"
                FileOpen(CsvFileNum, dividedCSVFileName, OpenMode.Output, OpenAccess.Default, OpenShare.Shared)
                WriteLine(CsvFileNum, "No.", "DATE", "TIME", "SELECT", "OUT STATUS", "IN1 STATUS", "IN2 STATUS", "O/PLL", "1/No_SIG", "1/CRC", "1/FRZ", "1/COL", "1/BLK", "1/G1_CS", "1/G2_CS", "1/G3_CS", "1/G4_CS", "1/G1_EMB", "1/G2_EMB", "1/G3_EMB", "1/G4_EMB", "1/G1_MUTE1", "1/G1_MUTE2", "1/G1_MUTE3", "1/G1_MUTE4", "1/G2_MUTE1", "1/G2_MUTE2", "1/G2_MUTE3", "1/G2_MUTE4", "2/No_SIG", "2/CRC", "2/FRZ", "2/COL", "2/BLK", "2/G1_CS", "2/G2_CS", "2/G3_CS", "2/G4_CS", "2/G1_EMB", "2/G2_EMB", "2/G3_EMB", "2/G4_EMB", "2/G1_MUTE1", "2/G1_MUTE2", "2/G1_MUTE3", "2/G1_MUTE4", "2/G2_MUTE1", "2/G2_MUTE2", "2/G2_MUTE3", "2/G2_MUTE4")

                CSV_COUNT = CSV_COUNT + 1
            End If

        Else
            ' With autosave or logging off, the counters used for file splitting and export start
            ' over.
            FileFrontRow = 0
            CSV_COUNT = 0
            RowCount = 0
            Exit Sub
        End If

ErrorHandler:
    End Sub

    Public Sub Save_CSV_Normal(ByVal FileName As String)

        Dim Loop_index As Integer
        Dim max As Integer
        Dim loopCount As Integer

        ' File number 2 is shared with the autosave file, so an open one is closed before it is
        ' reused for the export.
        If Csv_Open = 1 Then
            FileSystem.FileClose(CsvFileNum)
            Csv_Open = 0
        End If

        CsvSaveOK = 0

        Loop_index = Row_index

        If AutoSave Then 'もしオートセーブがオンなら
            ' With autosave on, the export starts at the ring slot where the current divided file
            ' began. For example, LogEventMax 1000, CSV_COUNT 3 and Log_Event_Max 10000 give row
            ' 3000.
            FileFrontRow = (LogEventMax * CSV_COUNT) Mod Log_Event_Max       'ログの先頭を求める　
        Else
            FileFrontRow = 0
        End If
        CsvFileNum = 2

        'When Save button has been pushed when logging
        Try
            FileOpen(CsvFileNum, FileName, OpenMode.Output, OpenAccess.Default, OpenShare.Shared)
            Csv_Open = 1
            WriteLine(CsvFileNum, "No.", "DATE", "TIME", "SELECT", "OUT STATUS", "IN1 STATUS", "IN2 STATUS", "O/PLL", "1/No_SIG", "1/CRC", "1/FRZ", "1/COL", "1/BLK", "1/G1_CS", "1/G2_CS", "1/G3_CS", "1/G4_CS", "1/G1_EMB", "1/G2_EMB", "1/G3_EMB", "1/G4_EMB", "1/G1_MUTE1", "1/G1_MUTE2", "1/G1_MUTE3", "1/G1_MUTE4", "1/G2_MUTE1", "1/G2_MUTE2", "1/G2_MUTE3", "1/G2_MUTE4", "2/No_SIG", "2/CRC", "2/FRZ", "2/COL", "2/BLK", "2/G1_CS", "2/G2_CS", "2/G3_CS", "2/G4_CS", "2/G1_EMB", "2/G2_EMB", "2/G3_EMB", "2/G4_EMB", "2/G1_MUTE1", "2/G1_MUTE2", "2/G1_MUTE3", "2/G1_MUTE4", "2/G2_MUTE1", "2/G2_MUTE2", "2/G2_MUTE3", "2/G2_MUTE4")

            ' Rows run from FileFrontRow up to Row_index. When Row_index is 0, the whole ring up
            ' to Log_Event_Max is written instead.
            If Loop_index = 0 Then max = Log_Event_Max Else max = Loop_index
            For Loop_index = FileFrontRow To max - 1

                Dim TextBuff(49) As String
                For loopCount = 0 To 49
                    TextBuff(loopCount) = LOG_CSV(Loop_index, loopCount)
                Next
                WriteLine(CsvFileNum, TextBuff)

                'csvファイルで連続使用中にアプリケーションが動かなくなる時対策
                If (Loop_index Mod 500 = 0) Then
                    ' Every 500 rows, pending window messages are processed so the form keeps
                    ' responding during a long export.
                    Application.DoEvents()
                End If


            Next
            FileClose(CsvFileNum)

        Catch

            ' On any failure the file is closed if possible and the method returns with CsvSaveOK
            ' still 0, so LOG_SAVE reports the failure.
            Try
                FileClose(CsvFileNum)
            Catch
            End Try

            Csv_Open = 0
            Exit Sub
        End Try

        ' Reached only after every row was written and the file closed.
        CsvSaveOK = 1


    End Sub


    Public Sub LogView_Init()
        Dim AudioBit(16) As Int64


        '---------------------------------------------------------------
        AudioBit(0) = &H1
        AudioBit(1) = &H2
        AudioBit(2) = &H4
        AudioBit(3) = &H8
        AudioBit(4) = &H10
        AudioBit(5) = &H20
        AudioBit(6) = &H40
        AudioBit(7) = &H80
        AudioBit(8) = &H100&
        AudioBit(9) = &H200&
        AudioBit(10) = &H400&
        AudioBit(11) = &H800&
        AudioBit(12) = &H1000&
        AudioBit(13) = &H2000&
        AudioBit(14) = &H4000&
        AudioBit(15) = &H8000&
        '-----------------------------------------------------------------
        INI_Read()

        ' These controls are set from the values present after INI_Read runs, so the form starts
        ' with the stored settings.
        LogSetup.Txt_MaxLogEvent.Text = MaxLogEvent

        If AutoScrollFlag Then
            SDI_Main.Chk_AutoScroll.Checked = True
        Else
            SDI_Main.Chk_AutoScroll.Checked = False
        End If

        ' With autosave on, the manual save button is disabled and the indicator shows lime
        ' "AutoSave". Otherwise the button is enabled and the indicator shows orange "Non-Auto".
        If AutoSave Then
            LogSetup.Chk_AutoSave_ON.Checked = True
            SDI_Main.Btn_Log_SAVE.Enabled = False
            SDI_Main.Lbl_LED_AutoSave.BackColor = System.Drawing.Color.Lime
            SDI_Main.Lbl_LED_AutoSave.Text = "AutoSave"
        Else
            LogSetup.Chk_AutoSave_ON.Checked = False
            SDI_Main.Btn_Log_SAVE.Enabled = True
            SDI_Main.Lbl_LED_AutoSave.BackColor = System.Drawing.Color.DarkOrange
            SDI_Main.Lbl_LED_AutoSave.Text = "Non-Auto"
        End If

        SDI_Main.Txt_Log_SaveFolder.Text = CSV_Dir
    End Sub

    Public Sub AddLogLine(ByRef LogData() As String)
        ' Shows a prepared row through SetRowAdd2 on the grid's thread. The row is not added to
        ' LOG_CSV, the temp file or the autosave file.
        dg.Invoke(RowAddDelegate2, New Object() {LogData})
    End Sub
End Module
