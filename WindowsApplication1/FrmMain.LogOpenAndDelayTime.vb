' Loads an exported CSV log into the form's log grid and the LOG_CSV table, and handles several
' other controls of the same form. Two numeric boxes send their value to the device as SETUP
' strings through SendStringDataMain. A per-box Enabled_ flag decides whether ValueChanged sends
' at once or waits for Enter or leaving the box. A blink timer, a shared-memory remap routine, a
' video-format lookup and a few button handlers complete the file; the handlers reach other parts
' of the program only through fields and routines such as Row_index, SDI_Main and WindowName.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Threading
Imports System.Runtime.InteropServices

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Delegate Sub dlgWriteText(ByVal text As String)
    Public Delegate Sub dlgWriteLog(ByVal text As String)

    Private Sub Btn_Log_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Log_Open.Click
        Dim ret As DialogResult
        Dim fd As OpenFileDialog
        Dim st_line As StreamReader
        Dim One_Line As String
        Dim buffer() As String
        Dim filemsg1 As DialogResult
        Dim read_data As String
        Dim lad As Integer
        Dim l_k As Integer
        Dim l_i As Integer

        'add from Ver1.0.6.1
        Dim row_count As Integer

        ' A nonzero Row_index means rows are already shown. The Yes/No prompt defaults to No
        ' (Button2), so pressing Enter keeps the current log.
        If Row_index <> 0 Then
            filemsg1 = MsgBoxMultiLanguage(New String(1) {"現在、表示されているログをクリアします。よろしいですか？", "The currently displayed logs will be cleared. Are you sure?"}, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
            Select Case filemsg1
                Case vbYes
                    '処理なし
                Case vbNo
                    Exit Sub
            End Select
        End If

        ' OpenFileDialog1のFilterプロパティを設定します
        fd = SDI_Main.OpenFileDialog1
        ' The dialog is shared through SDI_Main, so the filter, default extension and blank file
        ' name are set again on every open.
        fd.Filter = "CSV file(*.csv)|*.csv|All file(*.*)|*.*"
        fd.DefaultExt = ".csv"
        fd.FileName = ""
        ' ダイアログを表示します
        ret = fd.ShowDialog()
        If ret = DialogResult.OK Then
            'As Ver1.0.6.1, delete the limitation of 64 KB log_data
            Try
                ' The file is read twice: once here to count lines, then line by line below. Any
                ' open or read failure lands in the Catch, which shows the exception text in both
                ' languages and leaves the grid untouched.
                Using size_reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(fd.FileName)
                    read_data = size_reader.ReadToEnd()
                End Using
                ' UBound of the CR split is the CR count. A file with a blank first line and N
                ' lines ending in CRLF has N+1 CRs, so 10000 data lines give 10001 and pass, while
                ' 10001 data lines give 10002 and are rejected.
                row_count = UBound(read_data.Split(vbCr))

                If row_count > 10001 Then
                    MsgBoxMultiLanguage(New String(1) {"【CSVファイルの読み込み】" & vbCrLf & vbCrLf & "読み込み可能な行数の最大は10000行までです。CSVファイルの読み込みを中止します。", "[CSV File Import]" & vbCrLf & vbCrLf & "You can import up to 10,000 logs. The log import will be stopped."}, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    Dg_Log_Clear()
                    Row_index = 0
                    Exit Sub
                End If

            Catch uiout As Exception
                MsgBoxMultiLanguage(New String(1) {"【CSVファイルの読み込み】" & vbCrLf & vbCrLf & "ファイルのオープンに失敗しました。" & vbCrLf & vbCrLf & uiout.Message, "[CSV File Import]" & vbCrLf & vbCrLf & "Could not open the log file." & vbCrLf & vbCrLf & uiout.Message}, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                Exit Sub
            End Try

            ' OpeningLog stays True and the grid's Clear button stays disabled until the import
            ' ends, so the grid cannot be cleared in the middle of loading.
            OpeningLog = True

            SDI_Main.Btn_Log_Clear.Enabled = False

            Dg_Log_Clear()
            st_line = New StreamReader(fd.FileName)
            Row_index = 0
            '1行目は空白
            One_Line = st_line.ReadLine
            '2行目のCSVデータを入力
            One_Line = st_line.ReadLine
            Cursor = Cursors.WaitCursor
            LogStopFlag = 1

            l_k = 0
            l_i = 0
            ' ReadLine returns Nothing at end of file, and under VB string comparison Nothing
            ' equals "". The loop therefore stops at end of file or at the first blank line,
            ' whichever comes first.
            Do Until One_Line = ""
                'ログの文字列の中に「"」文字が含まれていた場合、単体の「"」に変換してからGetLogdata1()を実行する
                'ex.1 in.dat UFI-01	"2021/12/08,13:55:18.685,SG,""1""	COUNT.c	 366	BAR	SEND	PacketNum= 2, Tally=20 "
                'ex.2 in.dat UFI-01	"2021/12/08,13:55:18.686,w,SD-80E was changed for 720/50p."	COUNT.c	 368	BAR	SEND	ALL "
                One_Line = One_Line.Replace(Chr(34), "")
                ' Quotes are removed before splitting, so a comma inside a quoted field also
                ' counts as a separator and adds to the field count.
                buffer = Split(One_Line, ",")
                ' Every row must split into exactly 50 fields. On the first row that doesn't, the
                ' import stops: the reader is closed, the buttons are restored and Log_Open is
                ' cleared. Rows added before that point stay in the grid and in LOG_CSV.
                If buffer.Length <> 50 Then
                    MsgBoxMultiLanguage(New String(1) {"【CSVファイルの読み込み】" & vbCrLf & vbCrLf & "指定されたファイルは80SDICSのCSVファイルではありません。CSVファイルの読み込みを中止します。", "[CSV File Import]" & vbCrLf & vbCrLf & "The file does not match the 80SDICS CSV file format. The file import will be stopped."}, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                    OpeningLog = False
                    Cursor = Cursors.Default
                    st_line.Close()
                    SDI_Main.Btn_Log_Clear.Enabled = True
                    Btn_Log_SAVE.Enabled = False
                    Log_Open = False
                    Exit Sub
                End If
                AddLogLine(buffer)

                One_Line = st_line.ReadLine
                l_k = l_k + 1
                ' Application.DoEvents runs once every 500 rows, so the window keeps repainting
                ' and responding during a long import.
                If l_k >= 500 Then
                    Application.DoEvents()
                    l_k = 0
                End If

                For lad = 0 To buffer.Length - 1
                    LOG_CSV(l_i, lad) = buffer(lad)
                Next
                l_i = l_i + 1
            Loop

            '20201216 -- Performance improvement -----

            Cursor = Cursors.Default
            ' l_i counts the stored rows, so Row_index ends as the number of rows loaded into
            ' LOG_CSV.
            Row_index = l_i

            Btn_Log_SAVE.Enabled = True

            st_line.Close()
            Log_Open = True
            OpeningLog = False

            SDI_Main.Btn_Log_Clear.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' VERSION情報を表示する
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub Btn_Version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Version.Click
        Dim SDI_version As FrmVersion

        SDI_version = New FrmVersion
        ' The version window's title shows MY_IP in brackets.
        SDI_version.Text = "Version " & " [" & MY_IP & "]"
        SDI_version.ShowDialog()
    End Sub

#Region "IN1 Nud_Memory Position"
    Private Sub IN1_Nud_MemoryPosition_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IN1_Nud_MemoryPosition.ValueChanged
        ' While the flag is True, for example after the box has lost focus, value changes are not
        ' sent.
        If Enabled_IN1_Nud_MemoryPosition Then Exit Sub
        Update_IN1_Nud_MemoryPosition()
    End Sub

    Private Sub IN1_Nud_MemoryPosition_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles IN1_Nud_MemoryPosition.Enter
        ' Once the box has focus, each value change is sent at once through ValueChanged.
        Enabled_IN1_Nud_MemoryPosition = False
    End Sub

    Private Sub IN1_Nud_MemoryPosition_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IN1_Nud_MemoryPosition.Leave
        ' On leaving, the final value is sent once, and then the flag is raised so later changes
        ' made elsewhere in code aren't sent.
        Update_IN1_Nud_MemoryPosition()
        Enabled_IN1_Nud_MemoryPosition = True
    End Sub

    Private Sub IN1_Nud_MemoryPosition_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IN1_Nud_MemoryPosition.KeyPress
        Dim StrCode As Integer

        StrCode = Asc(e.KeyChar)
        ' Key code 13 is Enter, which sends the current value without leaving the box.
        If StrCode = 13 Then
            Update_IN1_Nud_MemoryPosition()
        End If
    End Sub

    Private Sub IN1_Nud_MemoryPosition_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IN1_Nud_MemoryPosition.MouseDown
        ' The flag is raised around the explicit send and cleared after it, so changes made by
        ' later spinner clicks are sent through ValueChanged.
        Enabled_IN1_Nud_MemoryPosition = True
        Update_IN1_Nud_MemoryPosition()
        Enabled_IN1_Nud_MemoryPosition = False
    End Sub

    Private Sub Update_IN1_Nud_MemoryPosition()
        Dim S_Data As String
        Dim SetupDataH As Integer
        Dim SetupDataL As Integer

        ' When bit 0 of Data_Byte(1064) is set, the value goes out as two bytes. For example, 300
        ' (&H12C) sends "SETUP,20,44" and then "SETUP,21,1". Bits above &HFFFF are dropped.
        If Data_Byte(1064) And &H1 Then
            '     上位/下位設定
            SetupDataH = (Convert.ToInt64(IN1_Nud_MemoryPosition.Value) And &HFF00) >> 8
            SetupDataL = Convert.ToInt64(IN1_Nud_MemoryPosition.Value) And &HFFS
            S_Data = "SETUP,20," & SetupDataL.ToString & vbCrLf & "SETUP,21," & SetupDataH.ToString & vbCrLf
            SendStringDataMain(S_Data, WindowName)
        Else
            '     通常設定
            S_Data = "SETUP,18," & IN1_Nud_MemoryPosition.Value.ToString & vbCrLf
            SendStringDataMain(S_Data, WindowName)
        End If

    End Sub
#End Region

#Region "IN2 Nud_Memory Position"

    Private Sub IN2_Nud_MemoryPosition_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles IN2_Nud_MemoryPosition.Enter
        ' Same flag protocol as IN1: changes are sent while the box has focus.
        Enabled_IN2_Nud_MemoryPosition = False
    End Sub

    Private Sub IN2_Nud_MemoryPosition_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles IN2_Nud_MemoryPosition.Leave
        Update_IN2_Nud_MemoryPosition()
        Enabled_IN2_Nud_MemoryPosition = True
    End Sub

    Private Sub IN2_Nud_MemoryPosition_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IN2_Nud_MemoryPosition.KeyPress
        Dim StrCode As Integer

        StrCode = Asc(e.KeyChar)
        If StrCode = 13 Then
            Update_IN2_Nud_MemoryPosition()
        End If
    End Sub


    Private Sub IN2_Nud_MemoryPosition_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IN2_Nud_MemoryPosition.MouseDown
        Enabled_IN2_Nud_MemoryPosition = True
        Update_IN2_Nud_MemoryPosition()
        Enabled_IN2_Nud_MemoryPosition = False
    End Sub

    Private Sub Update_IN2_Nud_MemoryPosition()
        Dim S_Data As String
        Dim SetupDataH As Integer
        Dim SetupDataL As Integer

        ' Same split as IN1, using SETUP 22 and 23 for the low and high bytes, and SETUP 19 in the
        ' single-value branch.
        If Data_Byte(1064) And &H1 Then
            '     上位/下位設定
            SetupDataH = (Convert.ToInt64(IN2_Nud_MemoryPosition.Value) And &HFF00) >> 8
            SetupDataL = Convert.ToInt64(IN2_Nud_MemoryPosition.Value) And &HFFS
            S_Data = "SETUP,22," & SetupDataL.ToString & vbCrLf & "SETUP,23," & SetupDataH.ToString & vbCrLf
            SendStringDataMain(S_Data, WindowName)
        Else
            '     通常設定
            S_Data = "SETUP,19," & IN2_Nud_MemoryPosition.Value.ToString & vbCrLf
            SendStringDataMain(S_Data, WindowName)
        End If

    End Sub

    Private Sub IN2_Nud_MemoryPosition_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IN2_Nud_MemoryPosition.ValueChanged
        ' Ignored while the flag is True, as for IN1.
        If Enabled_IN2_Nud_MemoryPosition Then Exit Sub
        Update_IN2_Nud_MemoryPosition()
    End Sub

#End Region

    ''' <summary>
    ''' Maps codes 0 to 19 to format labels. Any other value, negative ones included, gives "----".
    ''' </summary>
    Private Function GetVideoFormatString(ByVal val As Integer) As String
        Select Case val
            Case 0
                GetVideoFormatString = "Auto"
            Case 1
                GetVideoFormatString = "525/60"
            Case 2
                GetVideoFormatString = "625/50"
            Case 3
                GetVideoFormatString = "720/50p"
            Case 4
                GetVideoFormatString = "720/59.94p"
            Case 5
                GetVideoFormatString = "720/60p"
            Case 6
                GetVideoFormatString = "1080/50i"
            Case 7
                GetVideoFormatString = "1080/59.94i"
            Case 8
                GetVideoFormatString = "1080/60i"
            Case 9
                GetVideoFormatString = "1080/23.98psf"
            Case 10
                GetVideoFormatString = "1080/24psf"
            Case 11
                GetVideoFormatString = "1080/25psf"
            Case 12
                GetVideoFormatString = "1080/29.97psf"
            Case 13
                GetVideoFormatString = "1080/30psf"
            Case 14
                GetVideoFormatString = "1080/50p_A"
            Case 15
                GetVideoFormatString = "1080/59.94p_A"
            Case 16
                GetVideoFormatString = "1080/60p_A"
            Case 17
                GetVideoFormatString = "1080/50p_B"
            Case 18
                GetVideoFormatString = "1080/59.94p_B"
            Case 19
                GetVideoFormatString = "1080/60p_B"
            Case Else
                GetVideoFormatString = "----"
        End Select
    End Function

    ''' <summary>
    ''' Drops the current view, mapping handle and mutex, then attaches again by name.
    ''' </summary>
    Private Sub RemakeCommonMemory()
        Dim EventName As String
        Dim MapName As String
        Dim RetryCount As Integer

        ' unmap & close
        UnmapViewOfFile(mapData)
        CloseHandle(fileMap)
        ' Zeroing fileMap makes the loop below call OpenFileMapping again.
        fileMap = 0
        mutexForFileMap.Close()

        ' re-map
        EventName = ModuleName & "(" & FrameName & ")"
        ' The mutex is not owned on creation. Its name, and the mapping name, are built from
        ' ModuleName and FrameName, so another process using the same names gets the same objects.
        mutexForFileMap = New Mutex(False, EventName & "Mtx")
        MapName = EventName & "FM"

        RetryCount = 0
        Do

            ' A handle opened on an earlier try is kept, and only MapViewOfFile is repeated.
            If fileMap = 0 Then
                fileMap = OpenFileMapping(2, 0, MapName)
            End If
            ' Offset and size of zero map a view of the whole mapping.
            mapData = MapViewOfFile(fileMap, 2, 0&, 0&, 0&)
            If (fileMap <> 0 And mapData <> 0) Then
                Exit Do
            Else
                System.Threading.Thread.Sleep(500)
            End If

            RetryCount = RetryCount + 1
            ' The loop gives up after 11 failed tries, about 5.5 seconds of sleeping. fileMap or
            ' mapData may then be left at zero.
            If RetryCount > 10 Then Exit Sub
        Loop

    End Sub

    Private Sub Btn_IN2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_IN2.MouseDown
        ' Stops IN1_BP_BlinkTimer before sending "SETUP,98,1".
        IN1_BP_BlinkTimer.Enabled = False
        SendStringDataMain("SETUP,98,1" & vbCrLf, WindowName)
    End Sub

    Private Sub Timer_Blink_DelayMatch_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Blink_DelayMatch.Tick
        ' When GUI_Connect_OK is 0, the timer stops itself and the indicator is shown as disabled.
        If GUI_Connect_OK = 0 Then
            Timer_Blink_DelayMatch.Enabled = False
            MakeIndicator(Lbl_Indicator_DelayMatch, IndicatorStatus.DISABLE)
            Exit Sub
        Else
            ' The indicator turns ON on odd counts and OFF on even counts, so with a 300 ms
            ' interval it completes one on/off cycle every 600 ms.
            Timer_Blink_DelayMatch.Interval = 300
            Counter_DelayMatch += 1
            If (Counter_DelayMatch And &H1) Then
                MakeIndicator(Lbl_Indicator_DelayMatch, BasStart_Main.IndicatorStatus.ON_)
            Else
                MakeIndicator(Lbl_Indicator_DelayMatch, BasStart_Main.IndicatorStatus.OFF)
            End If
        End If
    End Sub

    Private Sub Btn_system_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_system.Click
        BasStart_Main.WindowWakeup(11)
    End Sub

End Class
