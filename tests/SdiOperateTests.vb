Imports System.Reflection

''' <summary>
''' The SDI window of module T1 in frame TF against the helper stand-in (out/SocketMain.exe).
''' </summary>
Public Class SdiOperateTests

    Private Const Mapping As String = "/dev/shm/w32fm.T1(TF)FM"
    Private Shared ReadOnly Press As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)

    Shared Sub New()
        ' The killed helper's mapping (see Disconnect) goes when the test run ends.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() IO.File.Delete(Mapping)
    End Sub

    Private Shared Function Field(ByVal name As String) As FieldInfo
        Return GetType(FrmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
    End Function

    ''' <summary>Raises a control's event as the mouse or the focus does (OnMouseDown, OnEnter, ...).</summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {e})
    End Sub

    ''' <summary>
    ''' Writes the module's INI section as Main does for a new module, starts the helper, and opens
    ''' its mapping for the window as FrmMain_Load does (an earlier test may have loaded the window
    ''' on another one). The window's 50 ms timer is stopped: Poll calls MyClock instead.
    ''' </summary>
    Private Shared Function Connect() As Process
        BasIniFunc.ModuleName = "T1" : BasIniFunc.FrameName = "TF" : BasIniFunc.WindowName = "T1(TF)"
        BasStart_Main.IniFile = IO.Path.Combine(IO.Path.GetTempPath(), "SdiOperateTests.ini")
        IO.File.Delete(BasStart_Main.IniFile)
        BasIniFunc.New_INI()
        BasIniFunc.INI_Read()
        Dim helper As Process = Process.Start(New ProcessStartInfo("SocketMain.exe", "127.0.0.1 ""T1(TF)""") With {.UseShellExecute = False, .RedirectStandardInput = True})
        CType(Field("timer").GetValue(SDI_Main), Threading.Timer).Change(-1, -1)
        SDI_Main.Show()
        Poll(Function() FindWindow(vbNullString, "T1(TF)") <> IntPtr.Zero)
        Dim fileMap As IntPtr = OpenFileMapping(2, False, "T1(TF)FM")
        Field("fileMap").SetValue(SDI_Main, fileMap)
        Field("mapData").SetValue(SDI_Main, MapViewOfFile(fileMap, 2, 0, 0, IntPtr.Zero))
        GUI_Connect_OK = 0
        Poll(Function() GUI_Connect_OK = 1)
        Return helper
    End Function

    ''' <summary>
    ''' Kills the helper rather than closing it, so that its mapping stays where the window maps it:
    ''' SdiWindowTests writes its blocks into the same one.
    ''' </summary>
    Private Shared Sub Disconnect(ByVal helper As Process)
        helper.Kill()
        helper.WaitForExit()
        SDI_Main.Hide()
    End Sub

    ''' <summary>Runs the window's timers (MyClock, Polling_Timer, ...) until the condition holds, at most 3 s.</summary>
    Private Shared Sub Poll(ByVal condition As Func(Of Boolean), <Runtime.CompilerServices.CallerLineNumber> Optional ByVal line As Integer = 0)
        Dim limit As Date = Now.AddSeconds(3)
        Do Until condition()
            Assert.True(Now < limit, "timed out at line " & line)
            Threading.Thread.Sleep(20)
            SDI_Main.MyClock(Nothing)
            GetType(FrmMain).GetMethod("Polling_Timer_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(SDI_Main, New Object() {Nothing, EventArgs.Empty})
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>Waits until the helper's status block holds value at offset.</summary>
    Private Shared Sub Expect(ByVal offset As Integer, ByVal value As Byte, <Runtime.CompilerServices.CallerLineNumber> Optional ByVal line As Integer = 0)
        Poll(Function() IO.File.ReadAllBytes(Mapping)(offset) = value, line)
    End Sub

    Private Shared Function Lamp(ByVal indicator As Label) As Integer
        Return CType(indicator.Image, Drawing.Bitmap).GetPixel(6, 6).ToArgb()
    End Function

    ''' <summary>
    ''' Clicks Open and picks the file in Mono's file dialog, answering Yes first when rows are
    ''' shown; for a refused file, answers the message that follows and returns its text.
    ''' </summary>
    Private Shared Function OpenLog(ByVal file As String, Optional ByVal refused As Boolean = False) As Func(Of String)
        Dim message As Func(Of String) = Nothing
        Dim pick As Action(Of Form) = Sub(dialog)
                                          If refused Then message = UI.AnswerMessage("OK")
                                          UI.PickFile(SDI_Main.OpenFileDialog1, file)
                                      End Sub
        If CInt(Row_index) <> 0 Then
            UI.WhenShown(Sub(box)
                             UI.WhenShown(pick)
                             UI.ClickButton(box, "Yes")
                         End Sub)
        Else
            UI.WhenShown(pick)
        End If
        SDI_Main.Btn_Log_Open.PerformClick()
        Return Function() message()
    End Function

    <Fact>
    Public Sub StartWritesTheIniDefaultsAndTheWindowShowsTheModulesStatus()
        UI.Run(Sub()
                   Dim helper As Process = Connect()
                   Try
                       Assert.Equal("10000", BasIniFunc.GetIni("T1_TF", "MaxLogEvent", "", IniFile))
                       Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Personal), CSV_Dir)
                       Poll(Function() SDI_Main.Lbl_Date.Text = Now.ToString("yyyy.MM.dd"))
                       Assert.Equal({"Sun", "Mon", "Tue", "Wed", "Thr", "Fri", "Sat"}(Now.DayOfWeek), SDI_Main.Lbl_Week.Text)
                       Assert.Matches("^\d\d:\d\d:\d\d$", SDI_Main.Lbl_Time.Text)
                       Assert.Equal(Drawing.Color.PaleGreen, SDI_Main.Lbl_Main_Connect.BackColor)
                       Assert.Equal("1080/59.94i", SDI_Main.IN2_Lbl_II_VideoFromat.Text)
                       Assert.Equal(Drawing.Color.PaleGreen, SDI_Main.IN1_Led_NoSync.BackColor)
                       Assert.Equal(Drawing.Color.PaleGreen, SDI_Main.IN2_Lbl_AudioMuteError.BackColor)
                       Assert.Equal(Drawing.Color.Lime, SDI_Main.Btn_IN1.BackColor)
                       Assert.Equal("0", SDI_Main.Lbl_ErrCount.Text)
                       Assert.Equal(Drawing.Color.Lime.ToArgb(), Lamp(SDI_Main.Lbl_Indicator_SystemLock))
                       Assert.Equal(Drawing.Color.Lime.ToArgb(), Lamp(SDI_Main.Lbl_Indicator_DelayMatch))
                       Assert.Equal(Drawing.Color.Lime.ToArgb(), Lamp(SDI_Main.Lbl_Indicator_SeamlessSwitch))
                       ' A CRC error on the selected input: its lamp, the alarm and the error count.
                       helper.StandardInput.WriteLine("set 18 0x82")
                       Poll(Function() SDI_Main.Lbl_ErrCount.Text = "1")
                       Assert.Equal(Drawing.Color.Red, SDI_Main.IN1_Led_VideoCRCError.BackColor)
                       Assert.Equal("Alarm", SDI_Main.Lbl_AlarmLED.Text)
                   Finally
                       Disconnect(helper)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub OperateSendsEachCommandAndTheWindowShowsItBack()
        UI.Run(Sub()
                   Dim helper As Process = Connect()
                   Try
                       Raise(SDI_Main.Btn_IN2, "OnMouseDown", Press)
                       Expect(115, 1)                                          ' SETUP,98,1
                       SDI_Main.Btn_Mode.PerformClick()
                       Expect(1040, 0)                                         ' SETUP,16,0x00
                       Raise(SDI_Main.IN2_Nud_MemoryPosition, "OnEnter", EventArgs.Empty)
                       SDI_Main.IN2_Nud_MemoryPosition.Value = 7
                       Raise(SDI_Main.IN2_Nud_MemoryPosition, "OnLeave", EventArgs.Empty)
                       Expect(95, 7)                                           ' SETUP,19,7
                       helper.StandardInput.WriteLine("set 66 0x82")           ' IN2 in fault
                       Expect(118, 1)
                       SDI_Main.Btn_OutErrClr.PerformClick()
                       Expect(118, 0)                                          ' ERROR_RESET
                       Poll(Function() SDI_Main.Btn_Mode.Text = "Auto")
                       Assert.Equal(Drawing.Color.Lime, SDI_Main.Btn_IN2.BackColor)
                       Assert.Equal(7D, SDI_Main.IN2_Nud_MemoryPosition.Value)
                       ' Mono draws right-aligned text under the spin buttons, which hid short values.
                       Assert.NotEqual(HorizontalAlignment.Right, SDI_Main.IN2_Nud_MemoryPosition.TextAlign)

                       ' Line mode: the position goes out as low and high byte and comes back.
                       helper.StandardInput.WriteLine("set 1064 1")
                       Poll(Function() SDI_Main.IN1_Lbl_MemPosition.Text = "line")
                       Raise(SDI_Main.IN1_Nud_MemoryPosition, "OnEnter", EventArgs.Empty)
                       SDI_Main.IN1_Nud_MemoryPosition.Value = 300
                       Raise(SDI_Main.IN1_Nud_MemoryPosition, "OnLeave", EventArgs.Empty)
                       Expect(48, 1)                                           ' SETUP,20,44 / 21,1
                       Assert.Equal(44, IO.File.ReadAllBytes(Mapping)(49))

                       ' Holding In1 enters bypass and blinks In1.
                       Raise(SDI_Main.Btn_IN1, "OnMouseDown", Press)
                       Expect(1124, 0)                                         ' SETUP,100,0
                       Raise(SDI_Main.Btn_IN1, "OnMouseUp", Press)
                       Poll(Function() SDI_Main.IN1_BP_BlinkTimer.Enabled)
                       ' Taking In2 while in bypass blinks In2 instead.
                       Raise(SDI_Main.Btn_IN2, "OnMouseDown", Press)
                       Expect(115, 1)
                       Poll(Function() SDI_Main.Btn_IN2.BackColor = Drawing.Color.PaleGreen AndAlso Not SDI_Main.IN1_BP_BlinkTimer.Enabled)

                       SDI_Main.Btn_PanelLock.PerformClick()
                       Assert.Equal(1, BasIniFunc.GetIniInt("T1_TF", "PanelLock", IniFile))
                       Poll(Function() Not SDI_Main.Btn_Mode.Enabled)
                       SDI_Main.Btn_PanelLock.PerformClick()
                   Finally
                       Disconnect(helper)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub LoggingRecordsTheHelpersEventsAndStopLeavesTheCsvInTheFolder()
        UI.Run(Sub()
                   Dim helper As Process = Connect()
                   Try
                       CSV_Dir = IO.Path.Combine(IO.Path.GetTempPath(), "SdiOperateTests")
                       If IO.Directory.Exists(CSV_Dir) Then IO.Directory.Delete(CSV_Dir, True)
                       IO.Directory.CreateDirectory(CSV_Dir)
                       Poll(Function() SDI_Main.Lbl_Date.Text <> "--------")      ' the folder is named by date
                       SDI_Main.Btn_Log_Start.PerformClick()
                       Poll(Function() CInt(Row_index) = 1)                       ' the state at the start
                       Raise(SDI_Main.Btn_IN2, "OnMouseDown", Press)
                       Poll(Function() CInt(Row_index) = 2)                       ' the change of input
                       SDI_Main.Btn_Log_Start.PerformClick()
                       Assert.Equal("Pause", SDI_Main.Btn_Log_Start.Text)
                       SDI_Main.Btn_Log_Start.PerformClick()
                       Assert.Equal("Logging", SDI_Main.Btn_Log_Start.Text)

                       Dim saved As Func(Of String) = Nothing
                       UI.WhenShown(Sub(box)
                                        saved = UI.AnswerMessage("OK")
                                        UI.ClickButton(box, "Yes")
                                    End Sub)
                       SDI_Main.Btn_Log_Stop.PerformClick()
                       Dim file As String = AutoSaveFileName & "_00001_00002.csv"
                       Assert.Equal("The logs are saved to " & file & ".", saved())
                       Dim lines() As String = IO.File.ReadAllLines(file)
                       Assert.Equal(3, lines.Length)
                       Assert.StartsWith("""00002"",""" & Now.ToString("yyyy'/'MM'/'dd") & """,", lines(2))
                       Assert.Contains(",""IN2"",", lines(2))
                       Dim question As Func(Of String) = UI.AnswerMessage("Yes")
                       SDI_Main.Btn_Log_Clear.PerformClick()
                       Assert.Equal("The logs will be cleared. Are you sure?", question())
                       Assert.Equal(0, CInt(Row_index))

                       ' A stop whose file name is taken already says so and gives Log Setup back.
                       SDI_Main.Btn_Log_Start.PerformClick()
                       Poll(Function() CInt(Row_index) = 1)
                       IO.File.WriteAllText(AutoSaveFileName & "_00001_" & Format(Log_Number, "00000") & ".csv", "")
                       UI.WhenShown(Sub(box)
                                        saved = UI.AnswerMessage("OK")
                                        UI.ClickButton(box, "Yes")
                                    End Sub)
                       SDI_Main.Btn_Log_Stop.PerformClick()
                       Assert.StartsWith("An error occurred while stopping the log.", saved())
                       Assert.True(SDI_Main.Btn_LogSet.Enabled)

                       ' A saved log longer than the grid stays at its start with AutoScroll
                       ' unticked and opens at its end with it ticked.
                       Dim grid As DataGridView = SDI_Main.DataGridView1.Controls.OfType(Of DataGridView)().First()
                       Dim longLog As String = IO.Path.Combine(CSV_Dir, "long.csv")
                       IO.File.WriteAllLines(longLog, {""}.Concat(Enumerable.Repeat(lines(2), 60)))
                       SDI_Main.Chk_AutoScroll.Checked = False
                       Assert.Equal(0, BasIniFunc.GetIniInt("T1_TF", "AutoScrollFlag", IniFile))
                       OpenLog(longLog)
                       Assert.Equal(60, CInt(Row_index))
                       Assert.True(grid.GetRowDisplayRectangle(0, True).Height > 0)
                       SDI_Main.Chk_AutoScroll.Checked = True
                       OpenLog(longLog)
                       Assert.Equal(0, grid.GetRowDisplayRectangle(0, True).Height)
                       Assert.True(grid.GetRowDisplayRectangle(59, True).Height > 0)

                       ' A file without 50 columns is refused and leaves nothing to save.
                       Dim badLog As String = IO.Path.Combine(CSV_Dir, "bad.csv")
                       IO.File.WriteAllLines(badLog, {"", "00001,IN1"})
                       Dim refused = OpenLog(badLog, True)
                       Assert.Contains("does not match the 80SDICS CSV file format", refused())
                       Assert.False(SDI_Main.Btn_Log_SAVE.Enabled)
                       Assert.False(Log_Open)
                   Finally
                       Disconnect(helper)
                   End Try
               End Sub)
    End Sub
End Class
