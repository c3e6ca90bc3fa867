Imports System.Reflection
Imports System.Threading

''' <summary>
''' View Modules and the module setting import/export of the Module Manager, run against the
''' helpers the program itself starts (out/SocketMain.exe): frame WF with the SDI module WS1 and
''' the TS module WT1.
''' </summary>
Public Class ViewAndSettingTests

    ''' <summary>
    ''' The same title names the helper's window, for FindWindow and CheckAndKillProcess, and with
    ''' "FM" appended it names its mapping under /dev/shm.
    ''' </summary>
    Private Const SdiTitle As String = "WS1(WF)"
    Private Const TsTitle As String = "WT1(WF)"

    Private Shared Function OpenManager() As FrmStart
        Dim path As String = Application.UserAppDataPath
        ' UserAppDataPath ends in the product and version folders, so two GetDirectoryName calls
        ' step up to their parent, and the settings folder is created beside them.
        Dim folder As String = IO.Path.Combine(IO.Path.GetDirectoryName(IO.Path.GetDirectoryName(path)), "Changeover Switcher GUI")
        IO.Directory.CreateDirectory(folder)
        ' Setting.xml describes one frame, WF, with WS1 as type 1 and WT1 as type 2. Later
        ' assertions expect an exported SDI file to carry Module_Type 1.
        IO.File.WriteAllText(IO.Path.Combine(folder, "Setting.xml"),
            "<DraraNex><FrameInfo><name>WF</name><type>0</type>" &
            "<ModuleInfos><name>WS1</name><type>1</type><IPAddress>127.0.0.41</IPAddress></ModuleInfos>" &
            "<ModuleInfos><name>WT1</name><type>2</type><IPAddress>127.0.0.42</IPAddress></ModuleInfos>" &
            "</FrameInfo></DraraNex>")
        ' The variable is set before the manager is created, with the same address that WT1 has in
        ' Setting.xml.
        Environment.SetEnvironmentVariable("SOCKETMAIN_TS_IPS", "127.0.0.42")
        Dim manager As New FrmStart
        ' MainForm is assigned before Show, so code that reaches the manager through BasStart_Main
        ' finds this instance.
        BasStart_Main.MainForm = manager
        manager.Show()
        Return manager
    End Function

    ''' <summary>
    ''' This is called from each test's Finally, so helpers left running by a failed assertion do
    ''' not carry over into the next test.
    ''' </summary>
    Private Shared Sub EndHelpers()
        BasStart_Main.CheckAndKillProcess(SdiTitle)
        BasStart_Main.CheckAndKillProcess(TsTitle)
    End Sub

    ''' <summary>Status byte of a helper's mapping (stubs/win32/win32stub.h).</summary>
    Private Shared Function Status(ByVal title As String, ByVal offset As Integer) As Integer
        ' FileShare.ReadWrite lets the file open while the helper keeps its mapping open. ReadByte
        ' returns -1 if the offset is past the end of the file.
        Using f As New IO.FileStream("/dev/shm/w32fm." & title & "FM", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
            f.Position = offset
            Return f.ReadByte()
        End Using
    End Function

    ''' <summary>Keeps the UI running until the condition holds, for at most 3 s.</summary>
    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        ' The method returns False instead of throwing, so the calling Assert.True reports the
        ' failure. DoEvents is needed because this runs on the UI thread, and updates posted to
        ' the forms would otherwise never run while the loop waits.
        Dim until As Date = Now.AddSeconds(3)
        While Not condition()
            If Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return True
    End Function

    ''' <summary>
    ''' Runs a Setting menu item on a module, answers its file dialog (Mono's) with the file name
    ''' and then, when asked, the message box that follows; returns that message's text.
    ''' </summary>
    Private Shared Function RunMenu(ByVal manager As FrmStart, ByVal moduleIndex As Integer, ByVal item As ToolStripMenuItem, ByVal dialog As FileDialog, ByVal fileName As String, Optional ByVal answerMessage As Boolean = False) As Func(Of String)
        Dim message As Func(Of String) = Nothing
        ' Selecting a child of the frame node chooses the target module; these tests use index 0
        ' for WS1 and 1 for WT1.
        manager.TreeView_FrameAndModules.SelectedNode = manager.TreeView_FrameAndModules.Nodes(0).Nodes(moduleIndex)
        ' The handler is registered before the click because the menu item opens a modal dialog,
        ' and PerformClick does not return until the timer-driven handler has filled in and
        ' confirmed the dialog.
        UI.WhenShown(Sub(form)
                         ' AnswerMessage is registered inside the dialog handler, so it counts the
                         ' dialog as already open and waits for the message box that follows.
                         ' Because the modal dialog closes before PerformClick returns, message is
                         ' already assigned when RunMenu returns; it stays Nothing unless
                         ' answerMessage is True.
                         If answerMessage Then message = UI.AnswerMessage("OK")
                         UI.PickFile(dialog, fileName)
                     End Sub)
        item.PerformClick()
        Return message
    End Function

    <Fact>
    Public Sub ViewModulesShowsEachModuleLiveAndSelectsItsInput()
        UI.Run(Sub()
                   Dim manager As FrmStart = OpenManager()
                   Try
                       manager.BtnShowWatchDlg.PerformClick()
                       Dim view As TileModules = Application.OpenForms.OfType(Of TileModules)().Single()
                       Dim sdi As WatchSDI = view.Controls.OfType(Of WatchSDI)().Single()
                       Dim ts As WatchTS = view.Controls.OfType(Of WatchTS)().Single()
                       Assert.False(sdi.Bounds.IntersectsWith(ts.Bounds))
                       Assert.False(manager.btnAddModule.Enabled)
                       ' Both helpers start with IN1 selected.
                       Assert.True(WaitFor(Function() sdi.Btn_IN1.BackColor = Drawing.Color.Lime AndAlso ts.Btn_IN1.BackColor = Drawing.Color.Lime))

                       ' The SDI button is driven through Control's protected OnMouseDown via
                       ' reflection, while the TS button is clicked.
                       GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(sdi.Btn_IN2, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
                       ts.Btn_IN2.PerformClick()
                       Assert.True(WaitFor(Function() sdi.Btn_IN2.BackColor = Drawing.Color.Lime AndAlso ts.Btn_IN2.BackColor = Drawing.Color.Lime))
                       ' Bit 0 of byte 115 in the SDI mapping is the same IN2 flag that
                       ' SdiWindowTests sets in its status block.
                       Assert.Equal(1, Status(SdiTitle, 115) And 1)
                       Assert.Equal(1, Status(TsTitle, 16))
                       ' Bypass with In2 selected blinks In2, not In1.
                       SendStringDataMain("SETUP,100,0" & vbCrLf, SdiTitle)
                       Assert.True(WaitFor(Function() sdi.IN2_BP_BlinkTimer.Enabled AndAlso Not sdi.IN1_BP_BlinkTimer.Enabled))

                       ' A second View only brings the open one to the front.
                       manager.BtnShowWatchDlg.PerformClick()
                       Assert.Single(Application.OpenForms.OfType(Of TileModules)())

                       ' Closing ends the helpers: neither module has its window open.
                       view.Close()
                       ' FindWindow returns IntPtr.Zero once no window carries the title, so both
                       ' helpers' windows must be gone within 3 s.
                       Assert.True(WaitFor(Function() BasStart_Main.FindWindow(Nothing, SdiTitle) = IntPtr.Zero AndAlso BasStart_Main.FindWindow(Nothing, TsTitle) = IntPtr.Zero))
                       Assert.True(manager.btnAddModule.Enabled)
                   Finally
                       EndHelpers()
                       manager.Dispose()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingExportWritesTheModuleAndImportSendsFilesToSdiAndTs()
        Dim sdiFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "ViewAndSettingTests-sdi.ini")
        Dim tsFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "ViewAndSettingTests-ts.ini")
        ' Old files are deleted first, so an export that writes nothing cannot pass on values left
        ' by an earlier run.
        IO.File.Delete(sdiFile)
        IO.File.Delete(tsFile)
        UI.Run(Sub()
                   Dim manager As FrmStart = OpenManager()
                   Try
                       RunMenu(manager, 0, manager.ExportToolStripMenuItem, manager.SaveFileDialog1, sdiFile)
                       Assert.Equal(1, SettingImportExport.GetIniInt("Common", "Module_Type", sdiFile))
                       Assert.Equal(1, SettingImportExport.GetIniInt("SDI_Common", "FunctionMode", sdiFile))  ' the helper's Manual

                       ' The exported file is edited in place and then imported, so the values
                       ' sent to the helper are known.
                       SettingImportExport.WriteIniInt("SDI_GPI", "GPI01_1", 3, sdiFile)
                       SettingImportExport.WriteIniInt("SDI_Time", "Offset", 9, sdiFile)
                       RunMenu(manager, 0, manager.ImportToolStripMenuItem, manager.OpenFileDialog1, sdiFile)
                       ' 1024 + &H66 = 1126 is the status offset at which the test expects the
                       ' imported GPI01_1 value of 3.
                       Assert.True(WaitFor(Function() Status(SdiTitle, 1024 + &H66) = 3))
                       ' The offset comes back as it was imported.
                       IO.File.Delete(sdiFile & "2")
                       RunMenu(manager, 0, manager.ExportToolStripMenuItem, manager.SaveFileDialog1, sdiFile & "2")
                       Assert.Equal(9, SettingImportExport.GetIniInt("SDI_Time", "Offset", sdiFile & "2"))

                       ' The TS file is built from scratch with only a type and one GPI value.
                       SettingImportExport.WriteIniInt("Common", "Module_Type", 2, tsFile)
                       SettingImportExport.WriteIniInt("TS_GPI", "GPI1", 513, tsFile)
                       RunMenu(manager, 1, manager.ImportToolStripMenuItem, manager.OpenFileDialog1, tsFile)
                       ' 513 = 2 * 256 + 1 arrives low byte first: 1 at offset 1024 + 57 and 2 at
                       ' offset 1024 + 58.
                       Assert.True(WaitFor(Function() Status(TsTitle, 1024 + 57) = 1 AndAlso Status(TsTitle, 1024 + 58) = 2))
                   Finally
                       EndHelpers()
                       manager.Dispose()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingImportRefusesAFileOfAnotherModuleTypeAndTheNextExportReadsItsOwnModule()
        Dim sdiFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "ViewAndSettingTests-refused.ini")
        IO.File.Delete(sdiFile)
        UI.Run(Sub()
                   Dim manager As FrmStart = OpenManager()
                   Try
                       ' The file says Module_Type 1 but is imported into the module at index 1,
                       ' so the test expects a refusal naming TS.
                       SettingImportExport.WriteIniInt("Common", "Module_Type", 1, sdiFile)
                       Dim message = RunMenu(manager, 1, manager.ImportToolStripMenuItem, manager.OpenFileDialog1, sdiFile, True)
                       Assert.Equal("Select setting file for TS", message())

                       ' A file without [Common] Module_Type fits no module.
                       SettingImportExport.WritePrivateProfileString("Common", "Module_Type", "", sdiFile)
                       message = RunMenu(manager, 0, manager.ImportToolStripMenuItem, manager.OpenFileDialog1, sdiFile, True)
                       Assert.Equal("Select setting file for SDI", message())

                       ' After two refused imports, an export from the first module must still
                       ' read that module's own FunctionMode.
                       IO.File.Delete(sdiFile)
                       RunMenu(manager, 0, manager.ExportToolStripMenuItem, manager.SaveFileDialog1, sdiFile)
                       Assert.Equal(1, SettingImportExport.GetIniInt("SDI_Common", "FunctionMode", sdiFile))
                   Finally
                       EndHelpers()
                       manager.Dispose()
                   End Try
               End Sub)
    End Sub
End Class
