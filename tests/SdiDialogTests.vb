Imports System.ComponentModel
Imports System.Reflection

''' <summary>The helper stand-in (out/SocketMain.exe) the dialog tests talk to.</summary>
Public Class DialogHelper
    Implements IDisposable
    ''' <summary>
    ''' Starts the helper for the whole class: xUnit builds this fixture once for all facts of
    ''' SdiDialogTests, so each test talks to one running helper on 127.0.0.21. StartHelper returns
    ''' only after the helper's first DATA block has appeared in the mapping, or after about 3 s.
    ''' </summary>
    Public ReadOnly Process As Process = SdiDialogTests.StartHelper("127.0.0.21", SdiDialogTests.Helper)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kills the helper if it still runs and deletes its mapping file, so a later run does not
        ' start by reading an old block.
        SdiDialogTests.StopHelper(Process, SdiDialogTests.Helper)
    End Sub
End Class

''' <summary>
''' The SDI window's setting dialogs, each opened by its button and worked as a user would; what
''' reached the module is read back from the helper's mapping.
''' </summary>
Public Class SdiDialogTests
    Implements IClassFixture(Of DialogHelper)

    ''' <summary>
    ''' This name is given to the helper on its command line and also names its mapping file,
    ''' "/dev/shm/w32fm.DLG(TF)FM". With ModuleName "DLG" and FrameName "TF" set below, the dialogs'
    ''' INI reads use the section "DLG_TF".
    ''' </summary>
    Friend Const Helper As String = "DLG(TF)"

    ''' <summary>
    ''' xUnit builds a new instance for each fact, so these globals are set again before every test.
    ''' That undoes a test that changed them, such as the close test switching WindowName.
    ''' </summary>
    Public Sub New(ByVal fixture As DialogHelper)
        BasIniFunc.ModuleName = "DLG"
        BasIniFunc.FrameName = "TF"
        BasIniFunc.WindowName = Helper
        ' All tests in this class share one INI file, so a test that needs a key to be absent
        ' removes that key itself.
        BasStart_Main.IniFile = IO.Path.Combine(IO.Path.GetTempPath(), "SdiDialogTests.ini")
        ' The tests copy the helper's status in themselves, so the window's own 50 ms poll is stopped.
        CType(GetType(FrmMain).GetField("timer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(SDI_Main), Threading.Timer).Change(-1, -1)
    End Sub

    ''' <summary>
    ''' The executable is looked up next to the test assembly. The name is quoted because it
    ''' contains parentheses and must reach the helper as one argument.
    ''' </summary>
    Friend Shared Function StartHelper(ByVal ip As String, ByVal name As String) As Process
        Dim info As New ProcessStartInfo(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(SdiDialogTests).Assembly.Location), "SocketMain.exe"), ip & " """ & name & """") With {.UseShellExecute = False}
        ' Removes the variable from the copied environment, so the helper does not receive any
        ' value the test run itself has for it.
        info.EnvironmentVariables.Remove("SOCKETMAIN_TS_IPS")
        Dim p As Process = Process.Start(info)
        ' Waits for byte 0 to be 'D'. Status gives up after 3 s without failing, so the process is
        ' returned whether or not the block came.
        Status(name, Function(b) b(0) = AscW("D"c))                      ' its first DATA block
        Return p
    End Function

    Friend Shared Sub StopHelper(ByVal p As Process, ByVal name As String)
        ' Kills only a helper that is still running, then waits for it to end before its mapping
        ' file is deleted.
        If Not p.HasExited Then p.Kill()
        p.WaitForExit()
        ' File.Delete does nothing when the file is absent, so stopping a helper that never made
        ' its mapping still works.
        IO.File.Delete("/dev/shm/w32fm." & name & "FM")
    End Sub

    ''' <summary>The helper's mapping as soon as until holds for it, or as it is after 3 s.</summary>
    Private Shared Function Status(ByVal name As String, ByVal until As Func(Of Byte(), Boolean)) As Byte()
        ' The helper exposes its mapping as this file, so the whole status can be read with one
        ' ReadAllBytes.
        Dim path As String = "/dev/shm/w32fm." & name & "FM"
        Dim b As Byte() = Nothing
        ' The loop makes 150 tries with 20 ms sleeps, about 3 s in all. A condition that first
        ' holds on the 10th read returns after roughly 180 ms.
        For i As Integer = 1 To 150
            If IO.File.Exists(path) Then b = IO.File.ReadAllBytes(path)
            ' until is only called once the file has been read. If it never holds, the last bytes
            ' read are returned, so the caller's Assert reports the actual value. If the file
            ' never appeared, Nothing is returned.
            If b IsNot Nothing AndAlso until(b) Then Exit For
            Threading.Thread.Sleep(20)
        Next
        Return b
    End Function

    ''' <summary>What the window's poll does with a DATA block (MyClock, then TimeViewControl).</summary>
    Private Shared Sub LoadStatus(ByVal b As Byte())
        ' Needs at least 2048 bytes in b; Array.Copy throws on a shorter array. The time test
        ' passes New Byte(2047) {}, which is exactly 2048 bytes.
        Array.Copy(b, Data_Byte, 2048)
        ' These two calls, in this order, do what the window's poll would do. The dialogs then
        ' read Data_Byte and the window's fields as they would after a real poll.
        RX_Input_Buffer(1)
        TimeViewControl()
    End Sub

    ''' <summary>The bytes at the offsets given, as numbers.</summary>
    Private Shared Function At(ByVal b As Byte(), ByVal ParamArray offsets As Integer()) As Integer()
        ' CInt makes the result an Integer array, so it compares equal to literals such as {1, 4}
        ' in Assert.Equal.
        Return offsets.Select(Function(o) CInt(b(o))).ToArray()
    End Function

    Private Shared Sub Send(ByVal cmd As String)
        ' Each ';' becomes a line break and the whole text ends with CRLF. For example,
        ' "SETUP,250,0;LOG_GET" goes out as two CRLF-terminated command lines.
        SendStringDataMain(cmd.Replace(";", vbCrLf) & vbCrLf, Helper)
    End Sub

    ''' <summary>
    ''' Clicks a button of the SDI window (kept hidden in the tests, so through OnClick), lets answer
    ''' work the dialog it opens, and checks that the dialog gave its owner back when it ended (under
    ''' Mono a modal dialog that is only hidden leaves its owner disabled).
    ''' </summary>
    Private Shared Sub Open(ByVal button As Button, ByVal answer As Action(Of Form))
        ' answer runs inside the dialog's shown callback, so an assertion failing there is caught
        ' and stored. The dialog is then closed so its modal loop ends and OnClick can return.
        Dim failure As Exception = Nothing
        ' The owner is shown so it is the active window when the dialog opens modally without an
        ' explicit owner. Its Enabled state afterwards shows whether the dialog released it.
        Using owner As New Form
            owner.Show()
            ' The callback must be registered before the click, because the click does not return
            ' until the modal dialog has closed.
            UI.WhenShown(Sub(f)
                             Try
                                 answer(f)
                             Catch ex As Exception
                                 failure = ex
                                 f.Close()
                             End Try
                         End Sub)
            ' This call blocks in the dialog's modal loop, so by the time it returns, answer has
            ' run and the dialog is gone.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
            ' Rethrowing on the test's own thread makes xUnit report the failure that happened
            ' inside the dialog.
            If failure IsNot Nothing Then Throw failure
            Assert.True(owner.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SettingSendsItsValuesShowsThemAgainInitializesAndClearsTheLogMemory()
        UI.Run(Sub()
                   ' Switching this setup on makes the helper put out a log record. The wait below
                   ' ensures one exists before the dialog's Log Memory Clear is tried.
                   Send("SETUP,250,1")
                   Status(Helper, Function(b) b(0) = AscW("L"c))                ' a log record is out
                   Send("SETUP,250,0;LOG_GET")
                   ' The LOG_GET reply carries 'L' in byte 1. A nonzero byte 14 means there are
                   ' records to clear, so the final check after the clear cannot pass by accident.
                   Assert.NotEqual(0, Status(Helper, Function(b) b(1) = AscW("L"c))(14))   ' records to clear
                   ' Loads a current DATA block so the dialog opens on the module's present
                   ' values.
                   LoadStatus(Status(Helper, Function(b) b(0) = AscW("D"c)))
                   Dim applied As Byte() = Nothing
                   Open(SDI_Main.Btn_Setup, Sub(f)
                                                CType(f, FrmSetting).FS_OFF.Checked = True
                                                UI.ClickButton(f, "Apply")
                                                ' Read while the dialog is still open. OK has not
                                                ' been clicked yet, so a 1 here can only have come
                                                ' from Apply.
                                                applied = Status(Helper, Function(b) b(1063) = 1)
                                                CType(f, FrmSetting).FunctionMode_Auto.Checked = True
                                                UI.ClickButton(f, "OK")
                                            End Sub)
                   Assert.Equal(1, applied(1063))
                   ' Waits for the change OK sent and loads that block. The reopened dialog then
                   ' shows values that came back from the module, not the dialog's own leftovers.
                   LoadStatus(Status(Helper, Function(b) b(1040) = 0))
                   Dim fsOff, auto As Boolean
                   Open(SDI_Main.Btn_Setup, Sub(f)
                                                fsOff = CType(f, FrmSetting).FS_OFF.Checked
                                                auto = CType(f, FrmSetting).FunctionMode_Auto.Checked
                                                ' Each message answer is queued before the button
                                                ' that raises the modal confirmation, since the
                                                ' click returns only after the box is answered.
                                                UI.AnswerMessage("Yes")
                                                UI.ClickButton(f, "Initialize")
                                                UI.AnswerMessage("Yes")
                                                UI.ClickButton(f, "Log Memory Clear")
                                                ' Cancel closes without sending the dialog's values,
                                                ' so only Initialize and the clear reach the helper.
                                                UI.ClickButton(f, "Cancel")
                                            End Sub)
                   Assert.True(fsOff)
                   Assert.True(auto)
                   ' Initialize moves both bytes back to the opposite of what the first dialog
                   ' session set: 1 becomes 0 at one offset, and 0 becomes 1 at the other.
                   Dim init As Byte() = Status(Helper, Function(b) b(1063) = 0 AndAlso b(1040) = 1)
                   Assert.Equal({0, 1}, At(init, 1063, 1040))
                   Send("LOG_GET")
                   ' A fresh LOG_GET reply, with byte 14 now zero, shows that the log memory clear
                   ' reached the helper.
                   Assert.Equal(0, Status(Helper, Function(b) b(1) = AscW("L"c) AndAlso b(14) = 0)(14))
               End Sub)
    End Sub

    <Fact>
    Public Sub ErrorSetShowsTheModulesValuesAndOkSendsThemBack()
        UI.Run(Sub()
                   ' Both commands go out in one send. The wait holds until both bytes have
                   ' arrived, so the dialog reads both values.
                   Send("SETUP,46,1;SETUP,88,30")
                   LoadStatus(Status(Helper, Function(b) b(1070) = 1 AndAlso b(1112) = 30))
                   Dim syncOff As Boolean, wait As Decimal
                   Open(SDI_Main.Btn_ErrSetup, Sub(f)
                                                   Dim d As FrmErrorSetup = CType(f, FrmErrorSetup)
                                                   syncOff = d.SyncError_Switch_OFF.Checked
                                                   wait = d.SyncError_WaitTime.Value
                                                   d.FreezeError_Switch_OFF.Checked = True
                                                   UI.ClickButton(d, "OK")
                                               End Sub)
                   Assert.True(syncOff)
                   ' NumericUpDown.Value is a Decimal, hence 30D.
                   Assert.Equal(30D, wait)
                   ' Waits for the byte changed by FreezeError OFF. The other two bytes, still 1
                   ' and 30, show that OK sent back the values the dialog had shown, unchanged.
                   Dim sent As Byte() = Status(Helper, Function(b) b(1074) = 1)
                   Assert.Equal({1, 1, 30}, At(sent, 1074, 1070, 1112))
               End Sub)
    End Sub

    <Fact>
    Public Sub ErrorSetInitializeSendsNothingAfterNo()
        UI.Run(Sub()
                   Send("SETUP,46,1")
                   LoadStatus(Status(Helper, Function(b) b(1070) = 1))
                   Dim afterNo As Byte() = Nothing
                   Open(SDI_Main.Btn_ErrSetup, Sub(f)
                                                   UI.AnswerMessage("No")
                                                   UI.ClickButton(f, "Initialize")
                                                   ' The pause gives any command sent after "No" time
                                                   ' to reach the helper. The always-true condition
                                                   ' then takes a single snapshot.
                                                   Threading.Thread.Sleep(300)
                                                   afterNo = Status(Helper, Function(b) True)
                                                   UI.AnswerMessage("Yes")
                                                   UI.ClickButton(f, "Initialize")
                                                   UI.ClickButton(f, "Cancel")
                                               End Sub)
                   Assert.Equal(1, afterNo(1070))
                   ' After "Yes", Initialize brings the byte set to 1 before opening back to 0.
                   Assert.Equal(0, Status(Helper, Function(b) b(1070) = 0)(1070))
               End Sub)
    End Sub

    <Fact>
    Public Sub GpiSendsItsPortsShowsThemAgainAndInitializes()
        UI.Run(Sub()
                   ' With an always-true condition, Status returns the first read of the mapping.
                   LoadStatus(Status(Helper, Function(b) True))
                   Open(SDI_Main.Btn_GPI, Sub(f)
                                              CType(f, FrmGPI).Chk_GPI_OUT3.Checked = True
                                              CType(f, FrmGPI).Cmb_GPI_Func3.SelectedIndex = 2
                                              UI.ClickButton(f, "OK")
                                          End Sub)
                   ' Index 2 in the combo arrives at the helper as 4, so the dialog translates the
                   ' choice rather than sending the index.
                   Dim sent As Byte() = Status(Helper, Function(b) b(1130) = 1 AndAlso b(1131) = 4)
                   Assert.Equal({1, 4}, At(sent, 1130, 1131))
                   ' Loads the block that was just sent, so the reopened dialog must rebuild the
                   ' combo text from byte value 4.
                   LoadStatus(sent)
                   Dim shown As String = Nothing
                   Open(SDI_Main.Btn_GPI, Sub(f)
                                              shown = CType(f, FrmGPI).Cmb_GPI_Func3.Text
                                              UI.AnswerMessage("Yes")
                                              UI.ClickButton(f, "Initialize")
                                              UI.ClickButton(f, "Cancel")
                                          End Sub)
                   Assert.Equal("STA-Output-In2", shown)
                   Assert.Equal(0, Status(Helper, Function(b) b(1130) = 0)(1130))
               End Sub)
    End Sub

    <Fact>
    Public Sub TimeSetsTheClockManuallyFromThePcAndByNtpAndShowsTheNtpSettingsAgain()
        UI.Run(Sub()
                   ' With a block full of zeros the module's clock holds no usable date. The
                   ' assert below shows the picker then opens on today's date.
                   LoadStatus(New Byte(2047) {})                              ' the module's clock reads day 0, month 0
                   Dim picked As Date
                   Open(SDI_Main.Btn_Time, Sub(f)
                                               picked = CType(f, FrmTIME).dateTimeModule.Value
                                               UI.ClickButton(f, "Cancel")
                                           End Sub)
                   Assert.Equal(Now.Date, picked.Date)
                   LoadStatus(Status(Helper, Function(b) True))
                   Dim manual As Byte() = Nothing, fromPc As Byte() = Nothing
                   Open(SDI_Main.Btn_Time, Sub(f)
                                               Dim t As FrmTIME = CType(f, FrmTIME)
                                               ' The date 2031-05-06 is expected to arrive as {31,
                                               ' 5, 6}: the two-digit year, the month and the day,
                                               ' each at its own offset.
                                               t.dateTimeModule.Value = New Date(2031, 5, 6, 7, 8, 9)
                                               UI.ClickButton(t, "Apply")
                                               manual = Status(Helper, Function(b) b(790) = 31)
                                               ' Queued for the message that Set PC Time shows.
                                               UI.AnswerMessage("OK")
                                               UI.ClickButton(t, "Set PC Time")
                                               ' Waits for the two-digit year of the PC clock,
                                               ' computed as Now.Year Mod 100.
                                               fromPc = Status(Helper, Function(b) b(790) = Now.Year Mod 100)
                                               t.cbSynchronizeWithNTP.Checked = True
                                               ' The offset goes out as one byte; "+9H" is expected
                                               ' as 33 in the check below.
                                               t.Cmb_NTP_Offset.SelectedItem = "+9H"
                                               t.nudIP1.Value = 10
                                               t.nudIP4.Value = 5
                                               UI.ClickButton(t, "OK")
                                           End Sub)
                   Assert.Equal({31, 5, 6}, At(manual, 790, 789, 787))
                   Assert.Equal(Now.Year Mod 100, fromPc(790))
                   Dim ntp As Byte() = Status(Helper, Function(b) b(1907) = 1 AndAlso b(1152) = 10)
                   Assert.Equal({1, 33, 10, 5}, At(ntp, 1907, 1908, 1152, 1155))
                   ' Loading the NTP block lets the reopened dialog prove it reads its NTP fields
                   ' back from the module.
                   LoadStatus(ntp)
                   Dim sync As Boolean, offset As String = Nothing, ip As Decimal
                   Open(SDI_Main.Btn_Time, Sub(f)
                                               Dim t As FrmTIME = CType(f, FrmTIME)
                                               sync = t.cbSynchronizeWithNTP.Checked
                                               offset = t.Cmb_NTP_Offset.Text
                                               ip = t.nudIP4.Value
                                               UI.ClickButton(t, "Cancel")
                                           End Sub)
                   Assert.True(sync)
                   Assert.Equal("+9H", offset)
                   Assert.Equal(5D, ip)
               End Sub)
    End Sub

    <Fact>
    Public Sub LogSetupSendsTheModeKeepsTheMaximumInTheIniAndShowsThemAgain()
        UI.Run(Sub()
                   LoadStatus(Status(Helper, Function(b) True))
                   ' no trigger mask stored yet: the default (SELECT, OUT and IN errors) is shown
                   If File.Exists(IniFile) Then File.WriteAllLines(IniFile, File.ReadAllLines(IniFile).Where(Function(l) Not l.StartsWith("LogEventTrgBuff")))
                   Dim modeShown As String = Nothing, inErrorShown As Boolean
                   Open(SDI_Main.Btn_LogSet, Sub(f)
                                                 ' Read before anything is changed, so it shows the
                                                 ' default trigger mask used when none is stored.
                                                 inErrorShown = LogSetup.Chk_Trg_IN_Error.Checked
                                                 LogSetup.Chk_TimeMode.Checked = True
                                                 LogSetup.nudTimeStep.Value = 5
                                                 LogSetup.Txt_MaxLogEvent.Text = "500"
                                                 ' OK sends the mode and step to the helper. It keeps
                                                 ' the maximum in the INI file instead.
                                                 UI.ClickButton(f, "OK")
                                                 ' read before the window's 20 ms poll shows the old status again
                                                 modeShown = SDI_Main.Lbl_LogMode.Text
                                             End Sub)
                   Dim sent As Byte() = Status(Helper, Function(b) b(1905) = 1 AndAlso b(1910) = 5)
                   Assert.Equal({1, 5}, At(sent, 1905, 1910))
                   ' The maximum is read from the INI file, not from the mapping: it is a setting
                   ' of the program.
                   Assert.Equal("500", GetIni("DLG_TF", "MaxLogEvent", "", IniFile))
                   Assert.True(inErrorShown)
                   ' OK stored the default mask the dialog had shown, so the key removed before
                   ' opening exists again.
                   Assert.Equal("15", GetIni("DLG_TF", "LogEventTrgBuff", "", IniFile))
                   Assert.Equal("- Time Mode -", modeShown)
                   LoadStatus(sent)
                   Dim timeMode As Boolean, stepShown As Decimal, maxShown As String = Nothing
                   Open(SDI_Main.Btn_LogSet, Sub(f)
                                                 timeMode = LogSetup.Chk_TimeMode.Checked
                                                 stepShown = LogSetup.nudTimeStep.Value
                                                 maxShown = LogSetup.Txt_MaxLogEvent.Text
                                                 LogSetup.Chk_EventMode.Checked = True
                                                 UI.ClickButton(f, "OK")
                                             End Sub)
                   Assert.True(timeMode)
                   Assert.Equal(5D, stepShown)
                   Assert.Equal("500", maxShown)
                   ' Choosing Event mode and pressing OK brings the byte back to 0.
                   Assert.Equal(0, Status(Helper, Function(b) b(1905) = 0)(1905))
               End Sub)
    End Sub

    <Fact>
    Public Sub LogSetupRefusesAMaximumOutside100To10000()
        UI.Run(Sub()
                   ' Setting both the current and the previous maximum makes the dialog open on
                   ' "300". A refused entry has to restore that value.
                   MaxLogEvent = 300
                   Old_MaxLogEvent = 300
                   Dim message As Func(Of String) = Nothing, kept As String = Nothing
                   Open(SDI_Main.Btn_LogSet, Sub(f)
                                                 LogSetup.Txt_MaxLogEvent.Text = "99"
                                                 ' AnswerMessage returns a function that yields the
                                                 ' message text once the box has been answered.
                                                 message = UI.AnswerMessage("OK")
                                                 UI.ClickButton(f, "OK")
                                                 ' After the refused OK the dialog is still open and
                                                 ' the field has gone back to the stored value. It is
                                                 ' read before Cancel.
                                                 kept = LogSetup.Txt_MaxLogEvent.Text
                                                 UI.ClickButton(f, "Cancel")
                                             End Sub)
                   Assert.StartsWith("[Input Error] Maximum LOGs", message())
                   Assert.Equal("300", kept)
                   ' The refused input did not change the program's maximum either.
                   Assert.Equal(300, MaxLogEvent)
               End Sub)
    End Sub

    <Fact>
    Public Sub EthernetShowsTheModulesAddressAndSendsTheNewOne()
        UI.Run(Sub()
                   ' This snapshot is the reference: the dialog must show its address byte.
                   Dim before As Byte() = Status(Helper, Function(b) True)
                   LoadStatus(before)
                   Dim shown As Decimal
                   Open(SDI_Main.Btn_Ethernet, Sub(f)
                                                   shown = CType(f, FrmEthernet).IpAdr4.Value
                                                   CType(f, FrmEthernet).IpAdr4.Value = 99
                                                   CType(f, FrmEthernet).DefaultGw4.Value = 254
                                                   UI.ClickButton(f, "OK")
                                               End Sub)
                   ' CDec matches NumericUpDown.Value, which is a Decimal.
                   Assert.Equal(CDec(before(1143)), shown)
                   Dim sent As Byte() = Status(Helper, Function(b) b(1143) = 99 AndAlso b(1151) = 254)
                   Assert.Equal({99, 254}, At(sent, 1143, 1151))
                   LoadStatus(sent)
                   Open(SDI_Main.Btn_Ethernet, Sub(f)
                                                   shown = CType(f, FrmEthernet).IpAdr4.Value
                                                   UI.ClickButton(f, "Cancel")
                                               End Sub)
                   Assert.Equal(99D, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub SystemFactoryInitAndRebootGoOutOnlyAfterYes()
        UI.Run(Sub()
                   ' First moves this byte away from 21, so the factory init's reset to 21 can be
                   ' seen.
                   Send("SETUP,119,99")
                   Status(Helper, Function(b) b(1143) = 99)
                   Dim afterNo As Byte() = Nothing, afterInit As Byte() = Nothing, rebooting As Byte() = Nothing
                   Open(SDI_Main.Btn_system, Sub(f)
                                                 UI.AnswerMessage("No")
                                                 UI.ClickButton(f, "Factory Init")
                                                 UI.AnswerMessage("No")
                                                 UI.ClickButton(f, "Reboot")
                                                 ' After two "No" answers, the pause and snapshot
                                                 ' must still show a DATA block and 99, meaning
                                                 ' neither Factory Init nor Reboot went out.
                                                 Threading.Thread.Sleep(300)
                                                 afterNo = Status(Helper, Function(b) True)
                                                 UI.AnswerMessage("Yes")
                                                 UI.ClickButton(f, "Factory Init")
                                                 afterInit = Status(Helper, Function(b) b(1143) = 21)
                                                 UI.AnswerMessage("Yes")
                                                 UI.ClickButton(f, "Reboot")
                                                 ' While the helper reboots, byte 0 reads 0.
                                                 rebooting = Status(Helper, Function(b) b(0) = 0)
                                                 UI.ClickButton(f, "Cancel")
                                             End Sub)
                   Assert.Equal({AscW("D"c), 99}, At(afterNo, 0, 1143))
                   Assert.Equal(21, afterInit(1143))
                   Assert.Equal(0, rebooting(0))
                   ' Waits for DATA again so later tests in the class find the helper running. The
                   ' wait does not fail if DATA never comes.
                   Status(Helper, Function(b) b(0) = AscW("D"c))                ' back up
               End Sub)
    End Sub

    <Fact>
    Public Sub VersionShowsTheModulesFirmwareAndTheProgramsVersion()
        UI.Run(Sub()
                   LoadStatus(Status(Helper, Function(b) True))
                   Dim firmware As String = Nothing, program As String = Nothing
                   Open(SDI_Main.Btn_Version, Sub(f)
                                                  firmware = CType(f, FrmVersion).Lbl_SoftwareVersion.Text
                                                  program = CType(f, FrmVersion).lbl_GUIVersion.Text
                                                  UI.ClickButton(f, "OK")
                                              End Sub)
                   Assert.Equal("01.00 ", firmware)                              ' BCD 01 00, suffix " "
                   ' The program's own version is only checked for its form, two digits, a dot,
                   ' two digits.
                   Assert.Matches("^\d\d\.\d\d$", program)
               End Sub)
    End Sub

    <Fact>
    Public Sub CloseIsRefusedWhileLoggingAndEndsTheHelperUnlessViewModulesIsOpen()
        ' A second helper with its own address and name, so ending it cannot touch the fixture's
        ' helper.
        Dim p As Process = StartHelper("127.0.0.22", "DLX(TF)")
        ' Invoking OnClosing runs the window's closing code without the test closing the window
        ' itself.
        Dim closing As MethodInfo = GetType(Form).GetMethod("OnClosing", BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            UI.Run(Sub()
                       ' Switches the window to the second helper. The next test's constructor
                       ' sets the name back.
                       BasIniFunc.WindowName = "DLX(TF)"
                       GUI_Connect_OK = 0
                       Logging_On = 1
                       Dim message As Func(Of String) = UI.AnswerMessage("OK")
                       Dim e As New CancelEventArgs
                       ' With logging on, the closing code cancels and shows the message checked
                       ' below.
                       closing.Invoke(SDI_Main, {e})
                       Assert.True(e.Cancel)
                       Assert.Equal("Log recording is active. Please stop recording before exiting.", message())
                       Logging_On = 0
                       ' While a form titled "View Modules" is open, closing must leave the helper
                       ' running.
                       Using view As New Form With {.Text = "View Modules"}
                           view.Show()
                           ' Lets the new form finish showing before the closing code runs.
                           Application.DoEvents()
                           closing.Invoke(SDI_Main, {New CancelEventArgs})
                       End Using
                       Application.DoEvents()
                       ' WaitForExit(300) returning False means the helper was still running after
                       ' 300 ms.
                       Assert.False(p.WaitForExit(300))
                       closing.Invoke(SDI_Main, {New CancelEventArgs})
                       ' Without the View Modules form, closing ends the helper within 3 s.
                       Assert.True(p.WaitForExit(3000))
                   End Sub)
        Finally
            ' Resets logging and stops the second helper even when an assert fails, so later tests
            ' neither see logging on nor find a leftover mapping.
            Logging_On = 0
            StopHelper(p, "DLX(TF)")
        End Try
    End Sub
End Class
