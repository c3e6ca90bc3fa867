Option Compare Text
Imports System.Runtime.InteropServices

''' <summary>
''' Holds the program's shared state as public module fields and runs start-up. Main either runs the
''' Module Manager or opens one frame's main window after loading that frame's INI section. The
''' other routines pass text commands to the window titled WindowName through WM_COPYDATA, swap one
''' window's procedure for MyWndProc and back, and end a process found by window title. They also
''' move module settings between user-chosen INI files and the Init_Byte and Data_Byte buffers. The
''' import routines always read a file and send it, and the export routines write buffer contents to
''' a file.
''' </summary>
Module BasStart_Main
    '**********定数定義
    Public Const FILE_MAP_WRITE As Integer = &H2
    Public Const FILE_MAP_READ As Integer = &H4
    ''' <summary>
    ''' SendStringDataMain sends this message. Windows copies the block that COPYDATASTRUCT
    ''' describes into the receiving process, so the text reaches another process even though lpData
    ''' is a pointer in this one.
    ''' </summary>
    Public Const WM_COPYDATA As Integer = &H4A
    Public Const WM_QUIT As Integer = &H12
    ''' <summary>
    ''' CheckAndKillProcess sends this to ask the target window to close before it ends the owning
    ''' process by force.
    ''' </summary>
    Public Const WM_CLOSE As Integer = &H10
    ''' <summary>
    ''' CheckAndKillProcess asks for this access so that the process handle it opens permits
    ''' TerminateProcess.
    ''' </summary>
    Public Const PROCESS_ALL_ACCESS As Long = &H1F0FFF
    '**********フォーム変数定義
    Public SDI_Main As New FrmMain
    Public Setting As New FrmSetting
    Public SNMP As New FrmSNMP
    Public LogSetup As New FrmLogSetup
    Public IP As New FrmIP
    Public TIME As New FrmTIME
    Public FuncSet As New FrmFuncSet
    Public Schedule As New DisableSchedule
    Public SystemForm As New FrmSystem
    '**********API 変数定義
    Public Structure COPYDATASTRUCT
        Public dwData As Integer
        Public cbData As Integer
        Public lpData As String
    End Structure
    '**********ランプ表示 (FrmMain.MakeIndicator の mode)
    Public Enum IndicatorStatus
        ON_ = 1
        OFF = 3
        DISABLE = 3
    End Enum
    '**********Module Manager
    Public MainForm As FrmStart
    '**********
    Public BasSnmpFunc As Object
    Public BasLogViewFunc As Object
    Public BasIP_SetFunc As Object
    Public BasExpFunc As Object
    '**********
    <DllImport("Kernel32.dll", EntryPoint:="OpenFileMapping", SetLastError:=True)> _
    Public Function OpenFileMapping(ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Boolean, ByVal name As String) As IntPtr
    End Function
    ''' <summary>
    ''' dwNumberOfBytesToMap is pointer-sized, like SIZE_T in the native signature. Passing zero
    ''' maps from the offset to the end of the mapping.
    ''' </summary>
    <DllImport("Kernel32.dll", EntryPoint:="MapViewOfFile", SetLastError:=True)> _
    Public Function MapViewOfFile(ByVal hFileMappingObject As IntPtr, ByVal dwDesiredAccess As Integer, ByVal dwFileOffsetHigh As Integer, ByVal dwFileOffsetLow As Integer, ByVal dwNumberOfBytesToMap As IntPtr) As IntPtr
    End Function
    <DllImport("Kernel32.dll", EntryPoint:="UnmapViewOfFile")> _
    Public Function UnmapViewOfFile(ByVal address As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' Releases the process handle that CheckAndKillProcess opens with OpenProcess.
    ''' </summary>
    <DllImport("Kernel32.dll", EntryPoint:="CloseHandle")> _
    Public Function CloseHandle(ByVal handle As IntPtr) As Boolean
    End Function
    <DllImport("Kernel32.dll", EntryPoint:="CopyMemory")> _
    Public Sub CopyMemory(ByVal Destination As IntPtr, ByVal Source As String, ByVal length As Int64)
    End Sub
    ''' <summary>
    ''' vbNullString passes a null class name, so FindWindow matches on the title alone. It searches
    ''' only top-level windows and returns IntPtr.Zero when none carries that title.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="FindWindow", SetLastError:=True)> _
    Public Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    End Function
    <DllImport("user32.dll", EntryPoint:="SetForegroundWindow")> _
    Public Function SetForegroundWindow(ByVal hWnd As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' Both SendMessage overloads use one entry point. This one passes a COPYDATASTRUCT by
    ''' reference, so lParam receives the address of a marshalled copy of the structure.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", SetLastError:=True)> _
    Public Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As COPYDATASTRUCT) As Integer
    End Function
    ''' <summary>
    ''' An Integer argument binds to this overload, including a literal. lParam then carries the
    ''' address of that Integer rather than its value.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", SetLastError:=True)> _
    Public Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
    End Function
    ''' <summary>
    ''' bInheritHandle is declared as an Integer here. CheckAndKillProcess passes 1, which makes the
    ''' returned handle inheritable by child processes.
    ''' </summary>
    <DllImport("Kernel32.dll", EntryPoint:="OpenProcess")> _
    Public Function OpenProcess(ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As IntPtr
    End Function
    <DllImport("Kernel32.dll", EntryPoint:="TerminateProcess")> _
    Public Function TerminateProcess(ByVal hProcess As IntPtr, ByVal uExitCode As Integer) As Integer
    End Function
    ''' <summary>
    ''' Returns nonzero when the window handled the message within uTimeout milliseconds. A uFlags
    ''' value of 0 asks for the normal behaviour, in which the caller waits for the reply or the
    ''' timeout.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessageTimeout", SetLastError:=True)> _
    Public Function SendMessageTimeout(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer, ByVal uFlags As Integer, ByVal uTimeout As Integer, ByRef lpdwResult As IntPtr) As Integer
    End Function
    ''' <summary>
    ''' Returns the thread id of the window's creator and writes the owning process id through
    ''' lpdwProcessId.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetWindowThreadProcessId", SetLastError:=True)> _
    Public Function GetWindowThreadProcessId(ByVal hWnd As IntPtr, ByRef lpdwProcessId As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' Used with GWL_WNDPROC to read the address of the window procedure currently installed on a
    ''' window.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetWindowLong", SetLastError:=True)> _
    Public Function GetWindowLong(ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    End Function
    <DllImport("user32.dll", EntryPoint:="SetWindowLong", SetLastError:=True)> _
    Public Function SetWindowLong(ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
    ''' <summary>
    ''' This private overload takes the delegate, so AddressOf MyWndProc in Start_MyWndProc resolves
    ''' here rather than to the Integer version above.
    ''' </summary>
    Private Declare Function SetWindowLong Lib "user32.dll" Alias "SetWindowLong" (ByVal hWnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As D_MyWndProc) As Integer

    ''' <summary>
    ''' Forwards a message to a saved procedure address. Going through CallWindowProc instead of
    ''' calling the address directly lets Windows handle procedures that need ANSI/Unicode message
    ''' translation.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="CallWindowProc", SetLastError:=True)> _
    Public Function CallWindowProc(ByVal lpPrevWndFunc As Integer, ByVal hwnd As Integer, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function
    ''' <summary>
    ''' With this index, GetWindowLong reads and SetWindowLong replaces the address of the window's
    ''' procedure.
    ''' </summary>
    Private Const GWL_WNDPROC As Integer = -4
    ''' <summary>
    ''' 33024 is &amp;H8100, inside the range Windows leaves for private window messages (from
    ''' WM_APP, &amp;H8000 up), so it cannot collide with a system message.
    ''' </summary>
    Private Const WM_RESET_CONNECTION As Integer = 33024

    ''' <summary>
    ''' Shape of a window procedure: handle, message id, wParam and lParam go in, and the message
    ''' result comes out. MyWndProc matches it, so a delegate of this type can be handed to
    ''' SetWindowLong as a function pointer.
    ''' </summary>
    Private Delegate Function D_MyWndProc(ByVal hwnd As Integer, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    '*******************************************************************
    Public Init_Byte(2048) As Byte
    ''' <summary>
    ''' SaveTimeSettingData reads its offset, NTP flag and NTP octets from this array, at indices
    ''' 1908, 1907 and 1152 to 1155.
    ''' </summary>
    Public Data_Byte(2048) As Byte
    Public Log_Byte(2048) As Byte
    '***********************************************
    '****************** 変数定義 *******************
    '***********************************************
    Public Setting_Init_OK As Integer
    Public Setting_Init_Cansel As Integer = 0
    Public SNMP_LoadFlag As Integer
    ''' <summary>
    ''' Starts at 0, and Main sets it to 0 again right after creating a new settings file.
    ''' </summary>
    Public INIT_FLAG As Integer = 0
    Public INIT_DONE As Integer = 0
    Public GUI_Connect_OK As Integer = 0
    Public TX_Error As Integer
    ''' <summary>
    ''' Full path of the per-user settings file. Main sets it before any BasIniFunc call. New_INI,
    ''' INI_Write and INI_Read all read and write through it.
    ''' </summary>
    Public IniFile As String
    ''' <summary>
    ''' The upper bound is 4, so this array and the other IP arrays below each hold five entries,
    ''' indexed 0 to 4.
    ''' </summary>
    Public UserIP_Chk(4) As String
    Public UserIP_Adr(4) As String
    Public UserIP_Chk_NOW As Integer
    Public NewMyIP_Set(4) As Integer
    Public NewMyIP(4) As String
    Public ReInit_ON As Integer = 0

    Public Old_MY_SM As String
    Public Old_MY_GW As String
    Public Old_SNMP_IP1 As String
    Public Old_SNMP_IP2 As String
    Public Old_SNMP_IP3 As String
    Public Old_SNMP_IP4 As String
    Public Str_TimeViewHour As String
    Public Str_TimeViewMinuts As String
    Public Str_TimeViewSecond As String
    Public Str_TimeViewDay As String
    Public Str_TimeViewMonth As String
    Public Str_TimeViewYear As String
    Public Str_TimeViewWeek As String
    Public Old_Time0 As String
    Public Old_Time1 As String
    Public Old_Time2 As String
    Public Old_Time3 As String
    Public Old_Time4 As String
    Public Old_Time5 As String
    Public MY_IP As String
    Public MY_SM As String
    Public MY_GW As String
    ''' <summary>
    ''' INI_Read assigns it an Integer from GetIniInt. This String therefore holds the number as
    ''' text, "0" when the key is missing.
    ''' </summary>
    Public DefaultIP_Set As String
    Public Community As String
    Public Old_DlyOffset As Integer
    Public Old_ReturnTime As Integer
    Public IN1_NO_DET_Error As Integer
    Public IN2_NO_DET_Error As Integer
    Public IN1_CC_Error As Integer
    Public IN2_CC_Error As Integer
    Public IN1_MARK_Error As Integer
    Public IN2_MARK_Error As Integer
    Public IN1_DEL_Error As Integer
    Public IN2_DEL_Error As Integer
    Public IN1_PKT204H As Integer
    Public IN2_PKT204H As Integer

    Public Old_Txt_NULL_Conti_Thresh As String

    Public IN1_PAT_CC_ERR_DET As Integer
    Public IN1_PMT_CC_ERR_DET As Integer
    Public IN1_PCR_CC_ERR_DET As Integer
    Public IN1_VID_CC_ERR_DET As Integer
    Public IN1_AUD1_CC_ERR_DET As Integer
    Public IN1_AUD2_CC_ERR_DET As Integer
    Public IN1_AAC1_CC_ERR_DET As Integer
    Public IN1_AAC2_CC_ERR_DET As Integer
    Public IN1_DAT1_CC_ERR_DET As Integer
    Public IN1_DAT2_CC_ERR_DET As Integer
    Public IN1_USR1_CC_ERR_DET As Integer
    Public IN1_USR2_CC_ERR_DET As Integer
    Public IN1_USR3_CC_ERR_DET As Integer
    Public IN2_PAT_CC_ERR_DET As Integer
    Public IN2_PMT_CC_ERR_DET As Integer
    Public IN2_PCR_CC_ERR_DET As Integer
    Public IN2_VID_CC_ERR_DET As Integer
    Public IN2_AUD1_CC_ERR_DET As Integer
    Public IN2_AUD2_CC_ERR_DET As Integer
    Public IN2_AAC1_CC_ERR_DET As Integer
    Public IN2_AAC2_CC_ERR_DET As Integer
    Public IN2_DAT1_CC_ERR_DET As Integer
    Public IN2_DAT2_CC_ERR_DET As Integer
    Public IN2_USR1_CC_ERR_DET As Integer
    Public IN2_USR2_CC_ERR_DET As Integer
    Public IN2_USR3_CC_ERR_DET As Integer

    Public IN1_PAT_PID_ERR_DET As Integer
    Public IN1_PMT_PID_ERR_DET As Integer
    Public IN1_PCR_PID_ERR_DET As Integer
    Public IN1_VID_PID_ERR_DET As Integer
    Public IN1_AUD1_PID_ERR_DET As Integer
    Public IN1_AUD2_PID_ERR_DET As Integer
    Public IN1_AAC1_PID_ERR_DET As Integer
    Public IN1_AAC2_PID_ERR_DET As Integer
    Public IN1_DAT1_PID_ERR_DET As Integer
    Public IN1_DAT2_PID_ERR_DET As Integer
    Public IN1_USR1_PID_ERR_DET As Integer
    Public IN1_USR2_PID_ERR_DET As Integer
    Public IN1_USR3_PID_ERR_DET As Integer
    Public IN2_PAT_PID_ERR_DET As Integer
    Public IN2_PMT_PID_ERR_DET As Integer
    Public IN2_PCR_PID_ERR_DET As Integer
    Public IN2_VID_PID_ERR_DET As Integer
    Public IN2_AUD1_PID_ERR_DET As Integer
    Public IN2_AUD2_PID_ERR_DET As Integer
    Public IN2_AAC1_PID_ERR_DET As Integer
    Public IN2_AAC2_PID_ERR_DET As Integer
    Public IN2_DAT1_PID_ERR_DET As Integer
    Public IN2_DAT2_PID_ERR_DET As Integer
    Public IN2_USR1_PID_ERR_DET As Integer
    Public IN2_USR2_PID_ERR_DET As Integer
    Public IN2_USR3_PID_ERR_DET As Integer

    Public IN1_PAT_CC_ERR As Integer
    Public IN1_PMT_CC_ERR As Integer
    Public IN1_PCR_CC_ERR As Integer
    Public IN1_VIDEO_CC_ERR As Integer
    Public IN1_AUD1_CC_ERR As Integer
    Public IN1_AUD2_CC_ERR As Integer
    Public IN1_AAC1_CC_ERR As Integer
    Public IN1_AAC2_CC_ERR As Integer
    Public IN1_DAT1_CC_ERR As Integer
    Public IN1_DAT2_CC_ERR As Integer
    Public IN1_USR1_CC_ERR As Integer
    Public IN1_USR2_CC_ERR As Integer
    Public IN1_USR3_CC_ERR As Integer
    Public IN2_PAT_CC_ERR As Integer
    Public IN2_PMT_CC_ERR As Integer
    Public IN2_PCR_CC_ERR As Integer
    Public IN2_VIDEO_CC_ERR As Integer
    Public IN2_AUD1_CC_ERR As Integer
    Public IN2_AUD2_CC_ERR As Integer
    Public IN2_AAC1_CC_ERR As Integer
    Public IN2_AAC2_CC_ERR As Integer
    Public IN2_DAT1_CC_ERR As Integer
    Public IN2_DAT2_CC_ERR As Integer
    Public IN2_USR1_CC_ERR As Integer
    Public IN2_USR2_CC_ERR As Integer
    Public IN2_USR3_CC_ERR As Integer

    Public IN1_PAT_PID_OK As Integer
    Public IN1_PMT_PID_OK As Integer
    Public IN1_PCR_PID_OK As Integer
    Public IN1_VIDEO_PID_OK As Integer
    Public IN2_PAT_PID_OK As Integer
    Public IN2_PMT_PID_OK As Integer
    Public IN2_PCR_PID_OK As Integer
    Public IN2_VIDEO_PID_OK As Integer

    Public IN1_PAT_PID_ERR As Integer
    Public IN1_PMT_PID_ERR As Integer
    Public IN1_PCR_PID_ERR As Integer
    Public IN1_VIDEO_PID_ERR As Integer
    Public IN2_PAT_PID_ERR As Integer
    Public IN2_PMT_PID_ERR As Integer
    Public IN2_PCR_PID_ERR As Integer
    Public IN2_VIDEO_PID_ERR As Integer

    Public IN1_PAT_NoDisp As Integer
    Public IN1_PMT_NoDisp As Integer
    Public IN1_PCR_NoDisp As Integer
    Public IN1_VIDEO_NoDisp As Integer
    Public IN2_PAT_NoDisp As Integer
    Public IN2_PMT_NoDisp As Integer
    Public IN2_PCR_NoDisp As Integer
    Public IN2_VIDEO_NoDisp As Integer

    Public PAT_PID As Integer
    Public PMT_PID As Integer
    Public PCR_PID As Integer
    Public VIDEO_PID As Integer
    Public USER1_PID As String
    Public USER2_PID As String
    Public USER3_PID As String
    Public Old_Txt_USR1_PID As String
    Public Old_Txt_USR2_PID As String
    Public Old_Txt_USR3_PID As String
    Public USER1_USE As Integer
    Public USER2_USE As Integer
    Public USER3_USE As Integer

    Public DOUJI As Integer
    Public DLY_RESET_H As Integer
    Public IN1_DLY_ADJ_OK As Integer
    Public IN2_DLY_ADJ_OK As Integer
    Public DifferView As Integer
    Public PanelLock As Integer
    Public SeamlessMode As Integer
    Public Sgl_ModeStatus As Integer
    Public AutoModeStatus As Integer
    Public FPGA_FLAG As Integer
    Public Sgl_SelectStatus As Integer
    Public MasterBP_ON As Integer
    Public IN1_MasterBP_ON As Integer
    Public IN2_MasterBP_ON As Integer
    Public IN1_DlyAdjCnt As Integer
    Public IN2_DlyAdjCnt As Integer
    Public AutoRtnOnOff As Integer
    Public IN_BpBlinkCnt As Integer
    Public IN1_BpCnt As Integer
    Public IN1_BpON As Integer
    Public IN1_BpBlinkON As Integer
    Public IN1_BpBlinkCnt As Integer = 0
    Public IN2_BpCnt As Integer
    Public IN2_BpON As Integer
    Public IN2_BpBlinkON As Integer
    Public IN2_BpBlinkCnt As Integer = 0
    Public DlyResetCnt As Integer
    Public DlyResetFlag As Integer
    Public MarkCheckCnt As Integer
    Public IN1_Marker_Error As Integer
    Public IN2_Marker_Error As Integer
    Public AlarmBlinkCnt As Integer
    Public AlarmBlinkUmb As Integer
    Public AlarmBlinkRed As Integer
    Public AlarmStatusBuff(16) As Integer
    Public IdentitySet As Integer
    '*************************************************************************

    Public LogEvent As Long
    Public LogEventMax As Long
    Public LogEventTrg As Long
    ''' <summary>
    ''' Sized 30001 by 257 Longs, allocated when the module is first touched.
    ''' </summary>
    Public LogData(30000, 256) As Long
    ''' <summary>
    ''' Holds 257 entries, the same count as the second dimension of LogData.
    ''' </summary>
    Public LogDataBuff(256) As String
    ''' <summary>
    ''' 80001 rows by 50 columns of String references, allocated on first access to the module.
    ''' Every element starts as Nothing.
    ''' </summary>
    Public LOG_CSV(80000, 49) As String
    ''' <summary>
    ''' Holds 50 entries, indexed 0 to 49, the same width as one row of LOG_CSV.
    ''' </summary>
    Public LogEventBuff(49) As String
    Public DateString As String
    Public TimeString As String
    Public LogTimeBuff(16) As String
    Public LogTimeMode As Integer
    Public LogTimeStep As Integer
    Public LogEventTrgBuff As Long
    ''' <summary>
    ''' These names apply only until settings load. On the per-frame path, Main always runs INI_Read
    ''' before the main window opens, so by then the fields hold what the file says.
    ''' </summary>
    Public StrInName1 As String = "INPUT1"
    Public StrInName2 As String = "INPUT2"


    Public Old_LogTimeStep As Integer
    Public Old_MaxLogEvent As Integer
    Public Old_LogEventTrgBuff As Long
    Public TallyColor As Integer
    Public TempFileName As String
    Public TempFileNum As Integer
    Public Temp_Open As Integer
    Public TempSaveOK As Integer
    Public CsvFileName As String
    Public CsvFileNum As Integer
    Public Csv_Open As Integer
    Public CsvSaveOK As Integer
    Public DataGridViewInitFlag As Integer = 0
    ''' <summary>
    ''' Declared As Object, so it holds a boxed Integer 0 until something else is assigned.
    ''' </summary>
    Public Row_index As Object = 0
    Public AutoScrollFlag As Integer
    Public CSV_Dir As String
    Public AutoSave As Integer
    Public AutoSaveFolderName As String
    Public AutoSaveFileName As String
    Public AutoSaveFileNameGet As Integer

    Public RowCount As Long
    Public StartNo As String
    Public EndNo As String
    Public ConnectionSave As Integer
    Public ConnectFileSelectError As Integer
    Public ConnectFileSetError As Integer
    Public ConnectFileSaveError As Integer

    Public LogNo As String
    Public LogDate As String
    Public LogTime As String
    Public LogEventString As String

    Public Logging_On As Integer = 0
    Public LogStopFlag As Integer = 0
    ''' <summary>
    ''' 300 is only a starting value. On the per-frame path, Main always calls INI_Read, which
    ''' replaces it with the file value. That value is 10000 when New_INI has just written the
    ''' defaults.
    ''' </summary>
    Public MaxLogEvent As Long = 300
    Public LogRestartFlag As Integer = 0

    Public IN1_DJ_ON As Integer
    Public IN2_DJ_ON As Integer
    Public IN1_Mark_On As Integer
    Public IN2_Mark_On As Integer
    Public IN1_Del_On As Integer
    Public IN2_Del_On As Integer
    Public IN1_PCR_Chg As Integer
    Public IN2_PCR_Chg As Integer
    Public Mark_PID As String
    Public Delete_PID As String
    Public DJ_Filter As Integer

    Public AlarmLED_Buff As Integer
    Public LogModeStatus As String

    Public Start_Count As Integer
    Public ReLoadFlag As Integer
    Public LogEventUp As Long
    Public LOG_MOJI As String
    Public FG_ALL_CLEAR As Integer

    ''' <summary>
    ''' The upper bound is 128, so the array has 129 entries. Main clears indices 0 to 127.
    ''' </summary>
    Public BufSetup8(128) As Integer

    Public BufSetup_INT(256) As Integer
    ''' <summary>
    ''' Two-dimensional, 3 rows by 257 columns. Main clears rows 0 and 1 across columns 0 to 255.
    ''' </summary>
    Public BufSetup_CS5(2, 256) As Integer
    Public BufSetup_CS6(128) As Integer

    Public BufStatus_CS5_Other(1200) As Long
    Public BufStatus_CS5(2, 256) As Integer
    Public BufStatus_CS6(128) As Integer

    Public BufLog(256) As Integer
    Public BufGPIO_ItemIN(15) As String
    Public BufGPIO_ItemOUT(19) As String

    Public DAT_IN(13) As Integer
    Public DAT_OUT(13) As Integer
    Public CSV_COUNT As Long = 0

    Public Kyorikei_Connect_OK As Integer
    Public OldLogEvent As Long
    Public LogStep As String
    Public LogMode As String
    Public TEMP_START As String
    Public CSV_FileError As Integer
    Public FileFrontRow As Long = 0
    Public RowNum As Long
    Public OldScheTxtStaMin(4) As String
    Public OldScheTxtStaHor(4) As String
    Public OldScheTxtEndMin(4) As String
    Public OldScheTxtEndHor(4) As String
    Public CLOSE_FLAG As Boolean

    ''' <summary>
    ''' Address of the window procedure that Start_MyWndProc replaced. MyWndProc forwards unhandled
    ''' messages to it, and End_MyWndProc puts it back.
    ''' </summary>
    Public lngWnP As Integer
    ''' <summary>
    ''' Kept in a module field so the delegate handed to SetWindowLong stays reachable while Windows
    ''' calls it. A delegate held only in a local could be garbage-collected, and the window would
    ''' then call into freed code.
    ''' </summary>
    Private MyWndProcDelegate As D_MyWndProc


    ''' <summary>
    ''' Windows Forms and the common file dialogs require the UI thread to be a single-threaded
    ''' apartment.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()
        Dim args() As String = System.Environment.GetCommandLineArgs()
        Dim myArg As String
        Dim i As Integer = 0
        Dim Temp_No As Long
        Dim Temp_No2 As Long
        Dim F3 As String
        Dim F2 As String
        Dim F1 As String
        Dim F As String
        Dim MachineName As String
        Dim MAX_WRITE As Integer
        Dim APvalue As Integer
        '****************************************************************
        ' ｺﾏﾝﾄﾞﾗｲﾝ引数取得
        '****************************************************************
        For Each myArg In args
            ' GetCommandLineArgs puts the executable path first. Counting from 1, the second
            ' element is therefore the first real argument: IP, then module name, then frame name.
            i += 1
            Select Case i
                Case 2 : MY_IP = myArg
                Case 3 : BasIniFunc.ModuleName = myArg
                ' WindowName is built only when the third real argument arrives. With module name
                ' MOD and frame name FR1 it becomes "MOD(FR1)". The Send*SettingData routines pass
                ' this title to SendStringDataMain, and it also names the instance mutex.
                Case 4
                    BasIniFunc.FrameName = myArg
                    BasIniFunc.WindowName = BasIniFunc.ModuleName & "(" & BasIniFunc.FrameName & ")"
                Case Else
            End Select
        Next myArg

        ' Without an IP argument the program is the Module Manager.
        If MY_IP = "" Then
            ' Application.Run blocks until MainForm closes. Main then returns without creating the
            ' mutex or touching the INI file.
            MainForm = New FrmStart
            Application.Run(MainForm)
            Exit Sub
        End If
        ' One instance per module/frame pair is enforced by a mutex named after the window title.
        ' With no "Global\" prefix it is per logon session, so another user session can start the
        ' same pair.
        Dim mtx As New System.Threading.Mutex(False, BasIniFunc.WindowName)
        ' WaitOne(0) tests the mutex without blocking. A second instance reports the conflict and
        ' exits at once.
        If (Not mtx.WaitOne(0, False)) Then
            MsgBoxMultiLanguage(New String() _
             {"既に起動しています", "This application is already running."}, _
             MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' This instance never owned the mutex, so there is nothing to release before leaving.
            Exit Sub
        End If
        ' This is the first use of SDI_Main's controls. The label shows the module name and,
        ' beneath it, the frame name in parentheses.
        SDI_Main.MachineName.Text = BasIniFunc.ModuleName & vbCrLf & "(" & BasIniFunc.FrameName & ")"
        ' UserAppDataPath ends in company, product and version folders, and reading it creates
        ' that folder if it is absent.
        F = System.Windows.Forms.Application.UserAppDataPath
        F1 = F
        ' Strips the last two components of UserAppDataPath and keeps the trailing separator. For
        ' example, "...\Roaming\X\Y\1.0" becomes "...\Roaming\X\".
        MAX_WRITE = F1.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
        MAX_WRITE = F1.LastIndexOf(System.IO.Path.DirectorySeparatorChar, MAX_WRITE - 1)
        F1 = F1.Substring(0, MAX_WRITE + 1)
        ' F1 ends with a separator, so F3 is that parent folder plus this fixed subfolder name,
        ' which itself ends in a separator.
        F2 = "Changeover Switcher GUI\"
        F3 = CStr(F1 & F2)
        IniFile = F3
        IniFile += "\80SDICS.ini"
        ' CreateDirectory returns without error when the folder already exists. It runs before any
        ' INI access, so the first write has a folder to go into.
        System.IO.Directory.CreateDirectory(F3)

        If ExistenceINI_File(IniFile) = False Then
            ' New_INI has to come first. It writes the defaults and sets most globals, and
            ' INI_Read then loads every key from the fresh file, including TallyColor and
            ' LogEventTrgBuff, which New_INI writes only to the file.
            BasIniFunc.New_INI()
            BasIniFunc.INI_Read()
            ' Set only when no INI file existed at all, not when an existing file merely lacked
            ' this section.
            ReInit_ON = 1
            INIT_FLAG = 0
        Else
            ' Must be built exactly like BasIniFunc's AppName, ModuleName & "_" & FrameName.
            ' Otherwise the probe below checks a different section from the one INI_Read loads.
            MachineName = BasIniFunc.ModuleName & "_" & BasIniFunc.FrameName
            ' -1 means the MaxLogEvent key is absent for this module/frame section. New_INI is
            ' then run even though the file exists, and the file is read again afterwards.
            APvalue = BasIniFunc.GetPrivateProfileInt(MachineName, "MaxLogEvent", -1, IniFile)
            If APvalue = -1 Then
                BasIniFunc.New_INI()
            End If
            ' Runs on both sub-paths, so every setting comes from the file whether or not New_INI
            ' has just written it.
            BasIniFunc.INI_Read()
        End If

        '*********************************
        For Temp_No = 0 To 127
            BufSetup8(Temp_No) = 0
        Next Temp_No

        ' Clears rows 0 and 1 across columns 0 to 255. Row 2 and column 256 of the array are not
        ' touched here.
        For Temp_No2 = 0 To 1
            For Temp_No = 0 To 255
                BufSetup_CS5(Temp_No2, Temp_No) = 0
            Next Temp_No
        Next Temp_No2

        For Temp_No = 0 To 127
            BufSetup_CS6(Temp_No) = 0
        Next Temp_No
        ' *****************************
        For Temp_No2 = 0 To 1
            For Temp_No = 0 To 255
                BufStatus_CS5(Temp_No2, Temp_No) = 0
            Next Temp_No
        Next Temp_No2
        ' 16 * 27 = 432, so only indices 0 to 432 of BufStatus_CS5_Other are zeroed here.
        For Temp_No = 0 To 16 * 27
            BufStatus_CS5_Other(Temp_No) = 0
        Next Temp_No
        '************************
        For Temp_No = 0 To 127
            BufStatus_CS6(Temp_No) = 0
        Next Temp_No
        '*******************************
        For Temp_No = 0 To 255
            BufLog(Temp_No) = 0
        Next Temp_No
        '*****************************
        For Temp_No = 0 To 15
            ' Items become empty strings rather than Nothing, so code that calls string members on
            ' them gets a value.
            BufGPIO_ItemIN(Temp_No) = ""
        Next Temp_No
        ' BufGPIO_ItemOUT has 20 entries, 0 to 19, four more than BufGPIO_ItemIN.
        For Temp_No = 0 To 19
            BufGPIO_ItemOUT(Temp_No) = ""
        Next Temp_No

        ' ShowDialog blocks for the life of the main window. The mutex stays held until the window
        ' closes.
        SDI_Main.ShowDialog()
        ' Mutex開放
        mtx.ReleaseMutex()
    End Sub

    ''' <summary>
    ''' Thin wrapper over File.Exists. Main uses it to choose between writing defaults and probing
    ''' the section of an existing file.
    ''' </summary>
    Public Function ExistenceINI_File(ByVal INI_Path As String) As Boolean
        ' File.Exists also returns False for an unreadable or malformed path. Such a path leads to
        ' New_INI just as a missing file does.
        If (System.IO.File.Exists(INI_Path) = True) Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Window numbers 5 and 7 open nothing. Non-modal windows are shown before their init routine
    ''' runs. LOG Setup is initialised first, because ShowDialog does not return until it closes.
    ''' </summary>
    Public Sub WindowWakeup(ByVal WindowNum As Integer)
        ' Show returns at once. Activate brings the shared form to the front if it was already
        ' open behind other windows.
        If WindowNum = 1 Then
            'SDI SETTING 起動
            Setting.Show()
            Setting.Activate()
        End If
        If WindowNum = 2 Then
            'SNMP 起動
            SNMP.Show()
            WindowsApplication1.BasSnmpFunc.SNMP_Init()
            SNMP.Activate()
        End If
        If WindowNum = 3 Then
            'LOG SETUP 起動
            LogSetup.Text = "LOG Setup  [" & MY_IP & "]"
            BasLogSetupFunc.LogSetup_Init()
            ' ShowDialog blocks until LogSetup closes. A form closed after ShowDialog is hidden
            ' rather than disposed, so the same shared instance can open again on the next call.
            LogSetup.ShowDialog()
        End If
        If WindowNum = 4 Then
            'IP SETTING 起動
            IP.Show()
            WindowsApplication1.BasIP_SetFunc.IP_Init()
            IP.Activate()
        End If
        If WindowNum = 6 Then
            'TIME SETTING 起動
            TIME.Show()
            WATCH_VIEW.TimeSetInit()
            TIME.Activate()
        End If
        If WindowNum = 8 Then
            ' Shadows the module-level Setting form. Number 8 opens a fresh modal instance each
            ' time and leaves the shared one untouched.
            Dim Setting As New FrmSetting
            Setting.ShowDialog()
        End If
        If WindowNum = 9 Then
            'Schedule設定
            Schedule.Show()
            FrmDisableSchedule.Schedule_Init()
            Schedule.Activate()
        End If
        ' Numbers 10 and 11 share one If block. Values outside 1 to 11 also open nothing.
        If WindowNum = 10 Then
            'Ethernet設定
            Dim Ethernet As New FrmEthernet
            Ethernet.Text = "Ethernet Setting  [" & MY_IP & "]"
            Ethernet.ShowDialog()
        ElseIf WindowNum = 11 Then
            'System
            SystemForm.Text = "System  [" & MY_IP & "]"
            SystemForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when no window has the title windowName. Otherwise the whole of cmd,
    ''' often many CRLF-separated SETUP lines, goes over in one WM_COPYDATA message.
    ''' </summary>
    Public Function SendStringDataMain(ByVal cmd As String, ByVal windowName As String) As Boolean
        Dim Hwnd As IntPtr
        Dim Data As COPYDATASTRUCT
        Dim strArray As Byte()
        Dim nLength As Integer
        Dim nResult As Integer
        Dim res As Boolean

        res = True
        ' The target is found by exact window title. That title must match BasIniFunc.WindowName,
        ' the same string that names the instance mutex. If several windows share the title, only
        ' the one FindWindow returns gets the data.
        Hwnd = FindWindow(vbNullString, windowName)
        If Hwnd = IntPtr.Zero Then
            res = False
        Else
            ' Only the byte count is taken from strArray. The text itself travels through lpData
            ' and is marshalled again by SendMessage.
            strArray = System.Text.Encoding.Default.GetBytes(cmd)
            nLength = strArray.Length
            ' dwData is 0 on every message this module sends.
            Data.dwData = 0
            Data.lpData = cmd
            ' cbData counts the ANSI bytes of cmd plus one for the terminating NUL that the
            ' marshalled string carries. For example, "SETUP,98,0" & vbCrLf is 12 bytes, giving
            ' cbData 13. The byte count must use the same ANSI code page as the marshalling, or
            ' multibyte text would be cut short.
            Data.cbData = nLength + 1
            ' SendMessage is synchronous. It returns only after the receiving window has processed
            ' WM_COPYDATA, and the marshalled copy of lpData is valid only for the duration of
            ' this call. Its result is not examined, so a True return means only that the window
            ' was found.
            nResult = SendMessage(Hwnd, WM_COPYDATA, 0, Data)
        End If
        Return res
    End Function

    ''' <summary>
    ''' Sends a bare message id with wParam 0. The result is False only when no window carries the
    ''' given title.
    ''' </summary>
    Public Function SendMessageToSocketMain(ByVal message As Integer, ByVal windowName As String) As Boolean
        Dim Hwnd As IntPtr
        Dim nResult As Integer
        Dim res As Boolean

        res = True
        Hwnd = FindWindow(vbNullString, windowName)
        If Hwnd = IntPtr.Zero Then
            res = False
        Else
            nResult = SendMessage(Hwnd, message, 0, 0)
        End If

        Return res
    End Function


    ''' <summary>
    ''' Hooks hwnd so that MyWndProc sees its messages first. The current procedure address is read
    ''' into lngWnP before it is replaced, because MyWndProc needs that address to forward
    ''' everything it does not handle itself.
    ''' </summary>
    Public Sub Start_MyWndProc(ByVal hwnd As Integer)
        ' lngWnP is one shared slot. Only one window can be hooked at a time, and End_MyWndProc
        ' must run before Start_MyWndProc is called again. Otherwise the saved procedure would be
        ' MyWndProc itself, and CallWindowProc would recurse.
        lngWnP = GetWindowLong(hwnd, GWL_WNDPROC)
        ' Window handles and procedure addresses are carried as Integer here, which holds only
        ' when the process runs as 32-bit.
        MyWndProcDelegate = AddressOf MyWndProc
        ' From here until End_MyWndProc runs, every message sent to hwnd passes through MyWndProc
        ' first.
        SetWindowLong(hwnd, GWL_WNDPROC, MyWndProcDelegate)
    End Sub

    ''' <summary>
    ''' Writes back the address that Start_MyWndProc saved, so the window's own procedure again
    ''' receives messages directly. hwnd has to be the window that was hooked.
    ''' </summary>
    Public Sub End_MyWndProc(ByVal hwnd As Integer)
        SetWindowLong(hwnd, GWL_WNDPROC, lngWnP)
    End Sub

    ''' <summary>
    ''' Windows calls this for each message to the hooked window, on the thread that owns that
    ''' window.
    ''' </summary>
    Private Function MyWndProc(ByVal hwnd As Integer, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Dim res As Integer = 0
        'Reconnet
        Select Case msg
            ' This message is consumed here and returns 0. It is never passed to the previous
            ' window procedure. The message box is modal and keeps pumping messages while it is
            ' open.
            Case WM_RESET_CONNECTION
                'msgを受信した場合、処理を行う
                System.Windows.Forms.MessageBox.Show("メッセージを受信しました")
            Case Else
                ' Every other message must reach the saved procedure, or the hooked window stops
                ' painting and responding.
                res = CallWindowProc(lngWnP, hwnd, msg, wParam, lParam)
        End Select
        ' Returns 0 for WM_RESET_CONNECTION and, for every other message, the saved procedure's
        ' result unchanged.
        Return res
    End Function

    ''' <summary>
    ''' Finds the window titled windowName, asks it to close, then ends its owning process by force.
    ''' With no such window it returns without doing anything.
    ''' </summary>
    Public Sub CheckAndKillProcess(ByVal windowName As String)
        Dim hwnd As IntPtr
        Dim processID As Integer
        Dim hProcess As IntPtr
        Dim lpdwResult As Integer
        ' FindWindow returns one top-level window with this exact title. Only that window and its
        ' process are affected, even if others share the title.
        hwnd = FindWindow(vbNullString, windowName)
        If hwnd = IntPtr.Zero Then
            Exit Sub
        End If
        ' The window gets up to 1000 ms to close on its own. The termination below runs whether or
        ' not the close succeeded, as long as a process id is still found for the window.
        SendMessageTimeout(hwnd, WM_CLOSE, 0, 0, 0, 1000, lpdwResult)
        ' processID starts at 0, so the test below also skips the kill when no process id is
        ' written.
        GetWindowThreadProcessId(hwnd, processID)
        If processID > 0 Then
            ' OpenProcess returns zero when this access is refused, for example for a process
            ' running under another user or at higher integrity. The kill is then skipped.
            hProcess = OpenProcess(PROCESS_ALL_ACCESS, 1, processID)
            If hProcess <> IntPtr.Zero Then
                ' The process ends immediately with exit code 0, without its own cleanup. The
                ' handle is closed only when OpenProcess succeeded.
                TerminateProcess(hProcess, 0)
                ' TerminateProcess only starts the termination and may return before the process
                ' has fully exited. The handle is closed right away.
                CloseHandle(hProcess)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts SocketMain.exe for one module. For an IP argument and the name MOD(FR1), the command
    ''' line is the IP followed by "MOD(FR1)" in quotes.
    ''' </summary>
    Public Sub ExecuteSocketMainApp(ByVal IPAddress As String, ByVal MutexName As String)
        Dim process As New System.Diagnostics.Process
        ' A bare file name is resolved at start time, not against this assembly's folder. The new
        ' process is not waited for.
        process.StartInfo.FileName = "SocketMain.exe"
        ' The mutex name is quoted so that a module or frame name containing spaces stays one
        ' argument. The IP address is unquoted and must not contain spaces.
        process.StartInfo.Arguments = IPAddress & " " & """" & MutexName & """"
        ' Start raises Win32Exception when SocketMain.exe cannot be found, and nothing here
        ' catches it.
        process.Start()
    End Sub

    ''' <summary>
    ''' Loads the SDI_Common section of an imported file into Init_Byte 16 to 45 and 98 to 100, then
    ''' sends them all in one message. Any missing key reads as 0.
    ''' </summary>
    Private Sub SendCommonSettingData(ByVal IniFileName As String)
        Dim i As Integer
        Dim Tmp As Integer
        Dim szCmd As String
        '**************************************
        Init_Byte(16) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "FunctionMode", 0, IniFileName)
        Init_Byte(17) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "AutoModeSelect", 0, IniFileName)
        Init_Byte(18) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "DelayTime_Input1_Frame", 0, IniFileName)
        Init_Byte(19) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "DelayTime_Input2_Frame", 0, IniFileName)
        ' Line delays, the error colour values and the auto-return time are 16-bit. They are read
        ' into Tmp first and then split over two addresses.
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Common", "DelayTime_Input1_Line", 0, IniFileName)
        ' 16-bit fields are split little-endian over two setup addresses, low byte first. For
        ' example, 1125 (&H465) gives 101 at index 20 and 4 at index 21. Bits above 16 are
        ' dropped.
        Init_Byte(20) = Tmp And &HFF
        Init_Byte(21) = (Tmp And &HFF00) >> 8
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Common", "DelayTime_Input2_Line", 0, IniFileName)
        Init_Byte(22) = Tmp And &HFF
        Init_Byte(23) = (Tmp And &HFF00) >> 8
        Init_Byte(24) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "FormatMode_SelectedIndex", 0, IniFileName)
        Init_Byte(25) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "FormatMode_DetectTime", 0, IniFileName)
        Init_Byte(26) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "AudioMode_SelectedIndex", 0, IniFileName)
        Init_Byte(27) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "AudioMode_DetectTime", 0, IniFileName)
        Init_Byte(28) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "AudioMode_SRC_ON", 0, IniFileName)
        Init_Byte(29) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "AudioMode_Fader_ON", 0, IniFileName)
        Init_Byte(30) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "ReferenceSelect", 0, IniFileName)
        Init_Byte(31) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "ErrorOutputMode_Mode_Freeze", 0, IniFileName)
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Common", "ErrorOutputMode_Color_Y", 0, IniFileName)
        Init_Byte(32) = Tmp And &HFF
        Init_Byte(33) = (Tmp And &HFF00) >> 8
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Common", "ErrorOutputMode_Color_Cb", 0, IniFileName)
        Init_Byte(34) = Tmp And &HFF
        Init_Byte(35) = (Tmp And &HFF00) >> 8
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Common", "ErrorOutputMode_Color_Cr", 0, IniFileName)
        Init_Byte(36) = Tmp And &HFF
        Init_Byte(37) = (Tmp And &HFF00) >> 8
        Init_Byte(38) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "DelayDetectSelect", 0, IniFileName)
        Init_Byte(39) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "FS_ON", 0, IniFileName)
        Init_Byte(40) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "SWDelayMode_Normal", 0, IniFileName)
        Init_Byte(41) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "AutoReturn_Mode_ON", 0, IniFileName)
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Common", "AutoReturn_Time", 0, IniFileName)
        Init_Byte(42) = Tmp And &HFF
        Init_Byte(43) = (Tmp And &HFF00) >> 8
        Init_Byte(44) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "AutoReturn_ParityIN_IN1", 0, IniFileName)
        Init_Byte(45) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "PriorityErrorSwitch_Video", 0, IniFileName)
        ' Output selection and bypass sit at addresses 98 to 100, after the error block 46 to 97
        ' that SendErrorSettingData sends.
        Init_Byte(98) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "Output1Select_IN1", 0, IniFileName)
        Init_Byte(99) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "Output2Select_IN1", 0, IniFileName)
        Init_Byte(100) = BasIniFunc.GetPrivateProfileInt("SDI_Common", "BypassMode_ON", 0, IniFileName)
        szCmd = ""
        ' With bypass off, address 98 is forced to 0 first. The loop below then sends 98 again
        ' with the file value, so the receiver sees both, zero first.
        If Init_Byte(100) = 0 Then
            szCmd += "SETUP,98,0" & vbCrLf
        End If
        ' Each address becomes "SETUP,address,value" plus CRLF. For example, FunctionMode 2 at
        ' address 16 gives "SETUP,16,2".
        For i = 16 To 45
            szCmd += "SETUP," & i.ToString & "," & Init_Byte(i).ToString & vbCrLf
        Next
        ' Address 100 goes out after 98 and 99, so the receiver gets the output selections before
        ' the bypass setting.
        For i = 98 To 100
            szCmd += "SETUP," & i.ToString & "," & Init_Byte(i).ToString & vbCrLf
        Next
        ' This one message carries at most 34 lines: the optional forced 98, then 30 lines for 16
        ' to 45 and 3 for 98 to 100.
        SendStringDataMain(szCmd, BasIniFunc.WindowName)
    End Sub

    ''' <summary>
    ''' Loads the SDI_Error section into Init_Byte 46 to 76 and 80 to 97, then sends addresses 46 to
    ''' 97, 52 lines, in one message.
    ''' </summary>
    Private Sub SendErrorSettingData(ByVal IniFileName As String)
        Dim i As Integer
        Dim Tmp As Integer
        Dim szCmd As String
        '**************************************
        Init_Byte(46) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "SyncError_Switch_ON", 0, IniFileName)
        Init_Byte(47) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "SyncError_Detect_ON", 0, IniFileName)
        Init_Byte(80) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "SyncError_TimeMode_Second", 0, IniFileName)
        Init_Byte(88) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "SyncError_WaitTime", 0, IniFileName)
        Init_Byte(50) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "FreezeError_Switch_ON", 0, IniFileName)
        Init_Byte(51) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "FreezeError_Detect_ON", 0, IniFileName)
        Init_Byte(82) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "FreezeError_TimeMode_Second", 0, IniFileName)
        Init_Byte(90) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "FreezeError_WaitTime", 0, IniFileName)
        Init_Byte(54) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "BlackError_Switch_ON", 0, IniFileName)
        Init_Byte(55) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "BlackError_Detect_ON", 0, IniFileName)
        Init_Byte(84) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "BlackError_TimeMode_Second", 0, IniFileName)
        Init_Byte(92) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "BlackError_WaitTime", 0, IniFileName)
        Init_Byte(48) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "VideoCRCError_Switch_ON", 0, IniFileName)
        Init_Byte(49) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "VideoCRCError_Detect_ON", 0, IniFileName)
        Init_Byte(81) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "VideoCRCError_TimeMode_Second", 0, IniFileName)
        Init_Byte(89) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "VideoCRCError_WaitTime", 0, IniFileName)
        Init_Byte(52) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "ColorError_Switch_ON", 0, IniFileName)
        Init_Byte(53) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "ColorError_Detect_ON", 0, IniFileName)
        Init_Byte(83) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "ColorError_TimeMode_Second", 0, IniFileName)
        Init_Byte(91) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "ColorError_WaitTime", 0, IniFileName)
        Init_Byte(62) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "VideoCRCThreshold", 0, IniFileName)
        Init_Byte(63) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "BlackDetectionLevel", 0, IniFileName)
        ' The six colour error levels are 16-bit and split low byte first over 64 to 75: Input1 Y,
        ' Cb and Cr, then Input2 in the same order.
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input1_Y", 0, IniFileName)
        Init_Byte(64) = Tmp And &HFF
        Init_Byte(65) = (Tmp And &HFF00) >> 8
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input1_Cb", 0, IniFileName)
        Init_Byte(66) = Tmp And &HFF
        Init_Byte(67) = (Tmp And &HFF00) >> 8
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input1_Cr", 0, IniFileName)
        Init_Byte(68) = Tmp And &HFF
        Init_Byte(69) = (Tmp And &HFF00) >> 8
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input2_Y", 0, IniFileName)
        Init_Byte(70) = Tmp And &HFF
        Init_Byte(71) = (Tmp And &HFF00) >> 8
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input2_Cb", 0, IniFileName)
        Init_Byte(72) = Tmp And &HFF
        Init_Byte(73) = (Tmp And &HFF00) >> 8
        Tmp = BasIniFunc.GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input2_Cr", 0, IniFileName)
        Init_Byte(74) = Tmp And &HFF
        Init_Byte(75) = (Tmp And &HFF00) >> 8
        Init_Byte(56) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "AudioNoneError_SwitchG1_OFF", 0, IniFileName)
        Init_Byte(57) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "AudioNoneError_DetectG1_OFF", 0, IniFileName)
        Init_Byte(93) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "AudioNoneError_WaitTime", 0, IniFileName)
        Init_Byte(85) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "AudioNoneError_TimeMode_Second", 0, IniFileName)
        Init_Byte(58) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "CSParityError_SwitchG1_OFF", 0, IniFileName)
        Init_Byte(59) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "CSParityError_DetectG1_OFF", 0, IniFileName)
        Init_Byte(94) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "CSParityError_WaitTime", 0, IniFileName)
        Init_Byte(86) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "CSParityError_TimeMode_Second", 0, IniFileName)
        Init_Byte(60) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "AudioMuteError_SwitchG1_OFF", 0, IniFileName)
        Init_Byte(61) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "AudioMuteError_DetectG1_OFF", 0, IniFileName)
        Init_Byte(95) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "AudioMuteError_WaitTime", 0, IniFileName)
        Init_Byte(87) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "AudioMuteError_TimeMode_Second", 0, IniFileName)
        Init_Byte(76) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "AudioMuteMask", 0, IniFileName)
        Init_Byte(97) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "NoErrorSwitch_WaitTime", 0, IniFileName)
        Init_Byte(96) = BasIniFunc.GetPrivateProfileInt("SDI_Error", "NoErrorSwitch_TimeMode_Second", 0, IniFileName)
        szCmd = ""
        ' Sends 46 to 97 in ascending order, whatever order the keys were read in. Indices 77 to
        ' 79 are not loaded from the file above, so the loop sends whatever Init_Byte already
        ' holds there.
        For i = 46 To 97
            szCmd += "SETUP," & i.ToString & "," & Init_Byte(i).ToString & vbCrLf
        Next
        SendStringDataMain(szCmd, BasIniFunc.WindowName)
    End Sub

    ''' <summary>
    ''' Loads the 14 SDI_GPI keys into Init_Byte 102 to 115 and sends them in one message.
    ''' </summary>
    Private Sub SendGPISettingData(ByVal IniFileName As String)
        Dim i As Integer
        Dim szCmd As String
        '**************************************
        Init_Byte(102) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI01_1", 0, IniFileName)
        Init_Byte(103) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI01_2", 0, IniFileName)
        Init_Byte(104) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI02_1", 0, IniFileName)
        Init_Byte(105) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI02_2", 0, IniFileName)
        Init_Byte(106) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI03_1", 0, IniFileName)
        Init_Byte(107) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI03_2", 0, IniFileName)
        Init_Byte(108) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI04_1", 0, IniFileName)
        Init_Byte(109) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI04_2", 0, IniFileName)
        Init_Byte(110) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI05_1", 0, IniFileName)
        Init_Byte(111) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI05_2", 0, IniFileName)
        Init_Byte(112) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI06_1", 0, IniFileName)
        Init_Byte(113) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI06_2", 0, IniFileName)
        Init_Byte(114) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI07_1", 0, IniFileName)
        Init_Byte(115) = BasIniFunc.GetPrivateProfileInt("SDI_GPI", "GPI07_2", 0, IniFileName)
        szCmd = ""
        ' The loop steps i through 102, 104, ..., 114, sending each pair i and i+1. That gives 14
        ' lines covering GPI01_1 to GPI07_2.
        For i = 102 To 114 Step 2
            szCmd += "SETUP," & i.ToString & "," & Init_Byte(i).ToString & vbCrLf
            szCmd += "SETUP," & (i + 1).ToString & "," & Init_Byte(i + 1).ToString & vbCrLf
        Next
        SendStringDataMain(szCmd, BasIniFunc.WindowName)

    End Sub

    ''' <summary>
    ''' Sets the module's clock from this PC's local time and sends the Offset and NTP settings of
    ''' the SDI_Time section, all in one message.
    ''' </summary>
    Private Sub SendTimeSettingData(ByVal IniFileName As String)
        Dim OffsetValue As Integer
        Dim NTPSynchro As Integer
        Dim NTPIP1 As Integer
        Dim NTPIP2 As Integer
        Dim NTPIP3 As Integer
        Dim NTPIP4 As Integer
        Dim szTimeData As String
        Dim szCmd As String
        '*********************
        OffsetValue = BasIniFunc.GetPrivateProfileInt("SDI_Time", "Offset", 0, IniFileName)
        NTPSynchro = BasIniFunc.GetPrivateProfileInt("SDI_Time", "SynchronizeWithNTP", 0, IniFileName)
        NTPIP1 = BasIniFunc.GetPrivateProfileInt("SDI_Time", "NTPIP1", 0, IniFileName)
        NTPIP2 = BasIniFunc.GetPrivateProfileInt("SDI_Time", "NTPIP2", 0, IniFileName)
        NTPIP3 = BasIniFunc.GetPrivateProfileInt("SDI_Time", "NTPIP3", 0, IniFileName)
        NTPIP4 = BasIniFunc.GetPrivateProfileInt("SDI_Time", "NTPIP4", 0, IniFileName)
        '*************
        szTimeData = Now.Year.ToString & "," & Now.Month.ToString & "," & Now.Day.ToString & "," & Now.Hour.ToString & "," & Now.Minute.ToString & "," & Now.Second.ToString
        ' RTC_SET comes first, so the clock is set before any SETUP value in the same message.
        szCmd = "RTC_SET, " & szTimeData & vbCrLf
        ' Offset goes to address 252 unchanged. SaveTimeSettingData stores it as 24 minus the
        ' signed byte at Data_Byte(1908), so an Offset of 24 stands for a byte of 0.
        szCmd += "SETUP,252," & CStr(OffsetValue) & vbCrLf
        ' NTP server octets (setup 128 to 131) are sent only when synchronisation is on. When it
        ' is off, only 251 is cleared and the module keeps its previous addresses.
        If NTPSynchro <> 0 Then
            ' Address 251 holds the synchronisation flag. It is sent as 1 whatever nonzero value
            ' the file held.
            szCmd += "SETUP,251,1" & vbCrLf
            szCmd += "SETUP,128," & NTPIP1.ToString & vbCrLf
            szCmd += "SETUP,129," & NTPIP2.ToString & vbCrLf
            szCmd += "SETUP,130," & NTPIP3.ToString & vbCrLf
            szCmd += "SETUP,131," & NTPIP4.ToString & vbCrLf
        Else
            szCmd += "SETUP,251,0" & vbCrLf
        End If
        SendStringDataMain(szCmd, BasIniFunc.WindowName)
    End Sub

    ''' <summary>
    ''' Imports a settings file picked by the user and pushes every section to the module.
    ''' Cancelling the dialog changes nothing.
    ''' </summary>
    Public Sub ReadFromModuleSettingFile()
        ' The dialog belongs to SDI_Main, so it keeps the file name from its previous use. The
        ' filter and default extension are set again on every call.
        Dim myOpenFileDialog As OpenFileDialog = SDI_Main.OpenFileDialog1
        Dim dlgRes As DialogResult
        '*********************
        myOpenFileDialog.Filter = _
           "INI file(*.ini)|*.ini|All file(*.*)|*.*"
        myOpenFileDialog.DefaultExt = ".ini"
        dlgRes = myOpenFileDialog.ShowDialog()
        If DialogResult.OK <> dlgRes Then Exit Sub
        ' Each section goes as its own WM_COPYDATA message, in the fixed order common, error, GPI,
        ' time. If the connection window is absent, all four are skipped silently, but Init_Byte
        ' still holds the imported values.
        SendCommonSettingData(myOpenFileDialog.FileName)
        SendErrorSettingData(myOpenFileDialog.FileName)
        SendGPISettingData(myOpenFileDialog.FileName)
        SendTimeSettingData(myOpenFileDialog.FileName)
    End Sub

    ''' <summary>
    ''' Writes Init_Byte 16 to 45 and 98 to 100 under the same SDI_Common keys that
    ''' SendCommonSettingData reads, so an exported file can be imported again.
    ''' </summary>
    Private Sub SaveCommonSettingData(ByVal INIFileName As String)
        ' Each Byte widens to Integer for WriteIniInt, which stores it as decimal text, such as
        ' "2".
        BasIniFunc.WriteIniInt("SDI_Common", "FunctionMode", Init_Byte(16), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "AutoModeSelect", Init_Byte(17), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "DelayTime_Input1_Frame", Init_Byte(18), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "DelayTime_Input2_Frame", Init_Byte(19), INIFileName)
        ' Rebuilds each 16-bit value as low + high * 256, the inverse of the split in
        ' SendCommonSettingData. Byte times Integer widens to Integer, so this cannot overflow.
        BasIniFunc.WriteIniInt("SDI_Common", "DelayTime_Input1_Line", Init_Byte(20) + Init_Byte(21) * 256, INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "DelayTime_Input2_Line", Init_Byte(22) + Init_Byte(23) * 256, INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "FormatMode_SelectedIndex", Init_Byte(24), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "FormatMode_DetectTime", Init_Byte(25), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "AudioMode_SelectedIndex", Init_Byte(26), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "AudioMode_DetectTime", Init_Byte(27), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "AudioMode_SRC_ON", Init_Byte(28), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "AudioMode_Fader_ON", Init_Byte(29), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "ReferenceSelect", Init_Byte(30), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "ErrorOutputMode_Mode_Freeze", Init_Byte(31), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "ErrorOutputMode_Color_Y", Init_Byte(32) + Init_Byte(33) * 256, INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "ErrorOutputMode_Color_Cb", Init_Byte(34) + Init_Byte(35) * 256, INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "ErrorOutputMode_Color_Cr", Init_Byte(36) + Init_Byte(37) * 256, INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "DelayDetectSelect", Init_Byte(38), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "FS_ON", Init_Byte(39), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "SWDelayMode_Normal", Init_Byte(40), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "AutoReturn_Mode_ON", Init_Byte(41), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "AutoReturn_Time", Init_Byte(42) + Init_Byte(43) * 256, INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "AutoReturn_ParityIN_IN1", Init_Byte(44), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "PriorityErrorSwitch_Video", Init_Byte(45), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "Output1Select_IN1", Init_Byte(98), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "Output2Select_IN1", Init_Byte(99), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Common", "BypassMode_ON", Init_Byte(100), INIFileName)
    End Sub

    ''' <summary>
    ''' Writes the same SDI_Error keys and addresses that SendErrorSettingData reads. Addresses 77
    ''' to 79 are not saved.
    ''' </summary>
    Private Sub SaveErrorSettingData(ByVal INIFileName As String)
        Dim Tempo As Integer
        '********************************
        BasIniFunc.WriteIniInt("SDI_Error", "SyncError_Switch_ON", Init_Byte(46), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "SyncError_Detect_ON", Init_Byte(47), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "SyncError_TimeMode_Second", Init_Byte(80), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "SyncError_WaitTime", Init_Byte(88), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "FreezeError_Switch_ON", Init_Byte(50), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "FreezeError_Detect_ON", Init_Byte(51), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "FreezeError_TimeMode_Second", Init_Byte(82), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "FreezeError_WaitTime", Init_Byte(90), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "BlackError_Switch_ON", Init_Byte(54), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "BlackError_Detect_ON", Init_Byte(55), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "BlackError_TimeMode_Second", Init_Byte(84), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "BlackError_WaitTime", Init_Byte(92), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "VideoCRCError_Switch_ON", Init_Byte(48), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "VideoCRCError_Detect_ON", Init_Byte(49), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "VideoCRCError_TimeMode_Second", Init_Byte(81), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "VideoCRCError_WaitTime", Init_Byte(89), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "ColorError_Switch_ON", Init_Byte(52), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "ColorError_Detect_ON", Init_Byte(53), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "ColorError_TimeMode_Second", Init_Byte(83), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "ColorError_WaitTime", Init_Byte(91), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "VideoCRCThreshold", Init_Byte(62), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "BlackDetectionLevel", Init_Byte(63), INIFileName)
        ' Same reassembly as low + high * 256. For example, high 4 and low 101 give 1125.
        Tempo = Init_Byte(65)
        Tempo = Tempo << 8
        Tempo += Init_Byte(64)
        BasIniFunc.WriteIniInt("SDI_Error", "ColorErrorLevel_Input1_Y", Tempo, INIFileName)
        Tempo = Init_Byte(67)
        Tempo = Tempo << 8
        Tempo += Init_Byte(66)
        BasIniFunc.WriteIniInt("SDI_Error", "ColorErrorLevel_Input1_Cb", Tempo, INIFileName)
        Tempo = Init_Byte(69)
        Tempo = Tempo << 8
        Tempo += Init_Byte(68)
        BasIniFunc.WriteIniInt("SDI_Error", "ColorErrorLevel_Input1_Cr", Tempo, INIFileName)
        Tempo = Init_Byte(71)
        Tempo = Tempo << 8
        Tempo += Init_Byte(70)
        BasIniFunc.WriteIniInt("SDI_Error", "ColorErrorLevel_Input2_Y", Tempo, INIFileName)
        Tempo = Init_Byte(73)
        Tempo = Tempo << 8
        Tempo += Init_Byte(72)
        BasIniFunc.WriteIniInt("SDI_Error", "ColorErrorLevel_Input2_Cb", Tempo, INIFileName)
        Tempo = Init_Byte(75)
        Tempo = Tempo << 8
        Tempo += Init_Byte(74)
        BasIniFunc.WriteIniInt("SDI_Error", "ColorErrorLevel_Input2_Cr", Tempo, INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "AudioNoneError_SwitchG1_OFF", Init_Byte(56), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "AudioNoneError_DetectG1_OFF", Init_Byte(57), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "AudioNoneError_WaitTime", Init_Byte(93), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "AudioNoneError_TimeMode_Second", Init_Byte(85), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "CSParityError_SwitchG1_OFF", Init_Byte(58), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "CSParityError_DetectG1_OFF", Init_Byte(59), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "CSParityError_WaitTime", Init_Byte(94), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "CSParityError_TimeMode_Second", Init_Byte(86), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "AudioMuteError_SwitchG1_OFF", Init_Byte(60), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "AudioMuteError_DetectG1_OFF", Init_Byte(61), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "AudioMuteError_WaitTime", Init_Byte(95), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "AudioMuteError_TimeMode_Second", Init_Byte(87), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "AudioMuteMask", Init_Byte(76), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "NoErrorSwitch_WaitTime", Init_Byte(97), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Error", "NoErrorSwitch_TimeMode_Second", Init_Byte(96), INIFileName)
    End Sub

    ''' <summary>
    ''' Writes GPI01_1 to GPI07_2 from Init_Byte 102 to 115, the same key-to-address pairing that
    ''' SendGPISettingData reads.
    ''' </summary>
    Private Sub SaveGPISettingData(ByVal INIFileName As String)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI01_1", Init_Byte(102), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI01_2", Init_Byte(103), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI02_1", Init_Byte(104), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI02_2", Init_Byte(105), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI03_1", Init_Byte(106), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI03_2", Init_Byte(107), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI04_1", Init_Byte(108), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI04_2", Init_Byte(109), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI05_1", Init_Byte(110), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI05_2", Init_Byte(111), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI06_1", Init_Byte(112), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI06_2", Init_Byte(113), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI07_1", Init_Byte(114), INIFileName)
        BasIniFunc.WriteIniInt("SDI_GPI", "GPI07_2", Init_Byte(115), INIFileName)
    End Sub

    ''' <summary>
    ''' Reads Data_Byte, not Init_Byte. SendTimeSettingData keeps its values only in locals, so an
    ''' import never changes what this routine saves.
    ''' </summary>
    Private Sub SaveTimeSettingData(ByVal INIFileName As String)
        Dim OffsetValue As Integer
        '*********************
        If (Data_Byte(1908) And &H80) Then
            ' Data_Byte(1908) is read as a signed byte, and the stored Offset is 24 minus that
            ' value. All three branches agree with this rule. For example, &HFB (-5) gives 280 -
            ' 251 = 29, 9 gives 15, and 0 gives 24.
            OffsetValue = &H118 - Data_Byte(1908)
        ElseIf Data_Byte(1908) = 0 Then
            OffsetValue = 24
        Else
            OffsetValue = 24 - Data_Byte(1908)
        End If
        BasIniFunc.WriteIniInt("SDI_Time", "Offset", OffsetValue, INIFileName)
        ' The NTP flag and the four NTP octets are written as raw byte values, 0 to 255.
        BasIniFunc.WriteIniInt("SDI_Time", "SynchronizeWithNTP", Data_Byte(1907), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Time", "NTPIP1", Data_Byte(1152), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Time", "NTPIP2", Data_Byte(1153), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Time", "NTPIP3", Data_Byte(1154), INIFileName)
        BasIniFunc.WriteIniInt("SDI_Time", "NTPIP4", Data_Byte(1155), INIFileName)
    End Sub


    Public Sub WriteModuleSettingFile()
        ' The dialog belongs to SDI_Main, so it offers the previous file name again. By default,
        ' SaveFileDialog asks before overwriting an existing file.
        Dim mySaveFileDialog As SaveFileDialog = SDI_Main.SaveFileDialog1
        Dim dlgRes As DialogResult
        '*********************
        mySaveFileDialog.Filter = _
           "INI file(*.ini)|*.ini|All file(*.*)|*.*"
        mySaveFileDialog.DefaultExt = ".ini"
        dlgRes = mySaveFileDialog.ShowDialog()
        If DialogResult.OK <> dlgRes Then Exit Sub
        ' Export writes what Init_Byte and Data_Byte currently hold. Nothing is read from the
        ' module and nothing is sent.
        SaveCommonSettingData(mySaveFileDialog.FileName)
        SaveErrorSettingData(mySaveFileDialog.FileName)
        SaveGPISettingData(mySaveFileDialog.FileName)
        SaveTimeSettingData(mySaveFileDialog.FileName)
    End Sub

    ''' <summary>
    ''' Returns the MessageBox result, so callers can test which button was pressed. The caption is
    ''' always 80SDICS.
    ''' </summary>
    Public Function MsgBoxMultiLanguage(ByVal msg As String(), _
                    Optional ByVal mbb As MessageBoxButtons = MessageBoxButtons.OK, _
                                  Optional ByVal mbi As MessageBoxIcon = MessageBoxIcon.None, _
                         Optional ByVal mbdb As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1)
        Dim index As Integer
        ' TwoLetterISOLanguageName is "ja" for any Japanese culture, such as ja-JP.
        If System.Globalization.CultureInfo.CurrentUICulture.TwoLetterISOLanguageName = "ja" Then
            index = 0
        Else
            index = 1
        End If
        ' msg(0) is shown for a Japanese UI culture, msg(1) otherwise, so every caller must pass
        ' at least two strings. The DialogResult comes back boxed, because the function has no
        ' declared return type.
        Return MessageBox.Show(SDI_Main, msg(index), _
             "80SDICS", mbb, mbi, mbdb)
    End Function
End Module
