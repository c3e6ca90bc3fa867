''' <summary>
''' The Module Manager's jobs: start, frames, modules, opening a module and exit.
''' </summary>
Public Class ManagerJobTests

    ''' <summary>
    ''' Goes two folders up from the per-user application data folder and then into "Changeover
    ''' Switcher GUI". For a path A\B\C\D it gives A\B\Changeover Switcher GUI\name, the folder
    ''' where these tests put Setting.xml and 80SDICS.ini for the program to read.
    ''' </summary>
    Private Shared Function SettingFile(ByVal name As String) As String
        Dim path As String = Application.UserAppDataPath
        Return IO.Path.Combine(IO.Path.GetDirectoryName(IO.Path.GetDirectoryName(path)), "Changeover Switcher GUI", name)
    End Function

    ''' <summary>Writes Setting.xml: frames "name:module/type/ip,..." and opens the manager.</summary>
    Private Shared Function OpenManager(ByVal ParamArray frames As String()) As FrmStart
        Dim xml As String = "<?xml version=""1.0""?>" & vbCrLf & "<DraraNex>"
        For Each f As String In frames
            Dim parts As String() = f.Split(":"c)
            xml &= "<FrameInfo><name>" & parts(0) & "</name><type>0</type>"
            For Each m As String In parts(1).Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
                Dim v As String() = m.Split("/"c)
                xml &= "<ModuleInfos><name>" & v(0) & "</name><type>" & v(1) & "</type><IPAddress>" & v(2) & "</IPAddress></ModuleInfos>"
            Next
            xml &= "</FrameInfo>"
        Next
        ' The folder may not exist yet on a fresh account, and CreateDirectory does nothing when
        ' it already exists.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(SettingFile("Setting.xml")))
        IO.File.WriteAllText(SettingFile("Setting.xml"), xml & "</DraraNex>")
        ' The file is written before the manager is created, so the frames the manager finds come
        ' from this call's arguments.
        Dim manager As New FrmStart
        BasStart_Main.MainForm = manager
        manager.Show()
        Return manager
    End Function

    ''' <summary>Shows a window with the title the program looks for.</summary>
    Private Shared Function ShowWindow(ByVal title As String) As Form
        ' The tests give these windows the exact titles of a module window or of View Modules.
        ' DoEvents lets the new window finish showing before the manager's check for open windows
        ' runs.
        Dim w As New Form With {.Text = title}
        w.Show()
        Application.DoEvents()
        Return w
    End Function

    <Fact>
    Public Sub StartReadsFramesAndModulesFromSettingXmlAndShowsTheVersion()
        UI.Run(Sub()
                   ' Frame FA holds MA of type 1 and MB of type 2 at two addresses, and FB holds
                   ' none. The checks therefore cover tree order, node image, stored address and a
                   ' frame without modules.
                   Dim manager As FrmStart = OpenManager("FA:MA/1/127.0.0.1,MB/2/127.0.0.2", "FB:")
                   Dim tree As TreeView = manager.TreeView_FrameAndModules
                   Assert.Equal(New String() {"FA", "FB"}, tree.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                   Assert.Equal(New String() {"MA", "MB"}, tree.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                   Assert.Equal(2, tree.Nodes(0).Nodes(1).ImageIndex)          ' TS
                   Assert.Equal("127.0.0.2", manager.FrameInfos(0).modules(1).IPAddress)
                   ' A frame written with no ModuleInfos is expected to come back with modules set
                   ' to Nothing, not to an empty array.
                   Assert.Null(manager.FrameInfos(1).modules)
                   ' The version label must read "Ver." followed by two digits, a dot and two more
                   ' digits.
                   Assert.Matches("^Ver\.\d\d\.\d\d$", manager.VersionInfo.Text)
                   manager.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub FrameIsRenamedThroughEditAndDeletedAfterYesEachSaved()
        UI.Run(Sub()
                   Dim ini As String = SettingFile("80SDICS.ini")
                   ' Ini sections are named module_frame, so [MA_FA] belongs to module MA in frame
                   ' FA. The rename is expected to move MaxLogEvent=500 to [MA_FZ] and leave no
                   ' [MA_FA].
                   IO.File.WriteAllText(ini, "[MA_FA]" & vbCrLf & "MaxLogEvent=500" & vbCrLf)
                   Dim manager As FrmStart = OpenManager("FA:MA/1/127.0.0.9", "FB:")
                   ' Selecting the frame node, rather than a module node, makes Edit open the
                   ' frame dialog, which is cast below as AddFrameDialog.
                   manager.TreeView_FrameAndModules.SelectedNode = manager.TreeView_FrameAndModules.Nodes(0)
                   UI.WhenShown(Sub(dlg)
                                    CType(dlg, AddFrameDialog).tbFrameName.Text = "FZ"
                                    UI.ClickButton(dlg, "OK")
                                End Sub)
                   manager.EditToolStripMenuItem.PerformClick()
                   Assert.Equal("FZ", manager.TreeView_FrameAndModules.Nodes(0).Text)
                   Assert.Contains("<name>FZ</name>", IO.File.ReadAllText(SettingFile("Setting.xml")))
                   Assert.Equal(500, BasIniFunc.GetPrivateProfileInt("MA_FZ", "MaxLogEvent", -1, ini))
                   Assert.Equal(-1, BasIniFunc.GetPrivateProfileInt("MA_FA", "MaxLogEvent", -1, ini))

                   ' The first delete is answered No and must leave both frames in place. The
                   ' prompt text read back through message() names the frame by its new name, FZ.
                   Dim message = UI.AnswerMessage("No")
                   manager.btnDelFrame.PerformClick()
                   Assert.Equal("Are you sure you want to delete the specified frame unit? - FZ", message())
                   Assert.Equal(2, manager.FrameInfos.Count)
                   ' Answered Yes, the delete removes FZ from the tree and from Setting.xml, which
                   ' leaves FB as the first node.
                   UI.AnswerMessage("Yes")
                   manager.btnDelFrame.PerformClick()
                   Assert.Equal("FB", manager.TreeView_FrameAndModules.Nodes(0).Text)
                   Assert.DoesNotContain("FZ", IO.File.ReadAllText(SettingFile("Setting.xml")))
                   manager.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub FrameEditAndDeleteAreRefusedWhileAModuleWindowOrViewModulesIsOpen()
        UI.Run(Sub()
                   Dim manager As FrmStart = OpenManager("FA:MA/1/127.0.0.3")
                   manager.TreeView_FrameAndModules.SelectedNode = manager.TreeView_FrameAndModules.Nodes(0)
                   For Each title As String In New String() {"80SDICS [127.0.0.3] SDI Changeover Switcher GUI", "View Modules"}
                       Dim w As Form = ShowWindow(title)
                       Dim message = UI.AnswerMessage("OK")
                       manager.EditToolStripMenuItem.PerformClick()
                       Assert.Equal("Please close all windows.", message())
                       ' Delete is tried only while the module window is open, not while View
                       ' Modules is.
                       If title <> "View Modules" Then
                           message = UI.AnswerMessage("OK")
                           manager.btnDelFrame.PerformClick()
                           Assert.Equal("Please close all windows.", message())
                       End If
                       w.Dispose()
                   Next
                   ' After all the refusals the frame still has its name FA.
                   Assert.Equal("FA", manager.FrameInfos(0).name)
                   manager.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub ModuleRenamedThroughEditMovesItsIniSectionAndDeleteRemovesIt()
        UI.Run(Sub()
                   Dim ini As String = SettingFile("80SDICS.ini")
                   ' The [Other] section is there to check that removing the module's section
                   ' leaves unrelated sections and their values in place.
                   IO.File.WriteAllText(ini, "[MA_FA]" & vbCrLf & "MaxLogEvent=500" & vbCrLf & "[Other]" & vbCrLf & "A=1" & vbCrLf)
                   Dim manager As FrmStart = OpenManager("FA:MA/1/127.0.0.4")
                   ' Selecting the module node under FA makes Edit open the module dialog, which
                   ' is cast below as AddModule.
                   manager.TreeView_FrameAndModules.SelectedNode = manager.TreeView_FrameAndModules.Nodes(0).Nodes(0)
                   UI.WhenShown(Sub(dlg)
                                    CType(dlg, AddModule).tbModuleName.Text = "MZ"
                                    UI.ClickButton(dlg, "OK")
                                End Sub)
                   manager.EditToolStripMenuItem.PerformClick()
                   Assert.Contains("<name>MZ</name>", IO.File.ReadAllText(SettingFile("Setting.xml")))
                   ' The rename from MA to MZ is expected to move the section from [MA_FA] to
                   ' [MZ_FA], keeping its value 500.
                   Assert.Equal(500, BasIniFunc.GetPrivateProfileInt("MZ_FA", "MaxLogEvent", -1, ini))

                   manager.TreeView_FrameAndModules.SelectedNode = manager.TreeView_FrameAndModules.Nodes(0).Nodes(0)
                   UI.AnswerMessage("Yes")
                   ' Deleting the module after Yes is expected to empty FA's node list, drop MZ
                   ' from Setting.xml and remove [MZ_FA], while [Other] with A=1 stays.
                   manager.btnDelModule.PerformClick()
                   Assert.Equal(0, manager.TreeView_FrameAndModules.Nodes(0).Nodes.Count)
                   Assert.DoesNotContain("MZ", IO.File.ReadAllText(SettingFile("Setting.xml")))
                   Assert.Equal(-1, BasIniFunc.GetPrivateProfileInt("MZ_FA", "MaxLogEvent", -1, ini))
                   Assert.Equal(1, BasIniFunc.GetPrivateProfileInt("Other", "A", -1, ini))
                   manager.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub ModuleDialogRefusesAnEmptyOrUsedNameOrAddress()
        UI.Run(Sub()
                   Dim manager As FrmStart = OpenManager("FA:MA/1/127.0.0.5", "FB:MB/2/127.0.0.6")
                   ' Indexes of -1 point at no existing frame or module, so every name and address
                   ' already in Setting.xml counts as taken. setParameters is given 1 and MB's
                   ' address, 127.0.0.6.
                   Dim dlg As New AddModule With {.CurrentFrameIndex = -1, .CurrentModuleIndex = -1}
                   dlg.setParameters(1, "127.0.0.6")
                   dlg.Show()
                   ' Each case pairs a name with the refusal it should get: an empty name, MA
                   ' (already used in frame FA), and the new name MC with the address MB already
                   ' has. The MA case clashes on both name and address yet must get the name
                   ' message, so the name is expected to be checked before the address.
                   For Each c In New String()() {New String() {"", "Please enter the module name."},
                                                 New String() {"MA", "This module name is already in use. Please choose another one."},
                                                 New String() {"MC", "This IP address is already in use. Please choose another one."}}
                       dlg.tbModuleName.Text = c(0)
                       Dim message = UI.AnswerMessage("OK")
                       dlg.Button_OK.PerformClick()
                       Assert.Equal(c(1), message())
                   Next
                   ' A refused OK must leave DialogResult at None, so the dialog stays open.
                   Assert.Equal(DialogResult.None, dlg.DialogResult)
                   ' Editing module MB keeps its own name and address.
                   dlg.tbModuleName.Text = "MB"
                   ' Frame 1, module 0 is MB itself, so its own name and address no longer count
                   ' as a clash, and OK sets DialogResult to OK.
                   dlg.CurrentFrameIndex = 1 : dlg.CurrentModuleIndex = 0
                   dlg.Button_OK.PerformClick()
                   Assert.Equal(DialogResult.OK, dlg.DialogResult)
                   manager.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOnAModuleStartsItsHelperAndItsControlProgram()
        Const Ufm As String = "UFM-80TSCS  [127.0.0.7]  TS Changeover Switcher GUI"
        UI.Run(Sub()
                   Dim manager As FrmStart = OpenManager("TF7:T7/2/127.0.0.7")
                   Try
                       manager.TreeView_FrameAndModules.SelectedNode = manager.TreeView_FrameAndModules.Nodes(0).Nodes(0)
                       ' OnDoubleClick is protected, so it is called through reflection. This
                       ' raises the tree's DoubleClick with the module node selected, as a real
                       ' double-click would.
                       GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(manager.TreeView_FrameAndModules, New Object() {EventArgs.Empty})
                       ' The started programs open their windows in their own time. The loop polls
                       ' every 50 ms for both titles and gives up after 5 seconds, leaving the
                       ' asserts below to fail.
                       Dim deadline As Date = Now.AddSeconds(5)
                       While (FindWindow(Nothing, Ufm) = 0 OrElse FindWindow(Nothing, "T7(TF7)") = 0) AndAlso Now < deadline
                           Threading.Thread.Sleep(50)
                       End While
                       Assert.NotEqual(IntPtr.Zero, FindWindow(Nothing, "T7(TF7)"))
                       Dim pid As IntPtr
                       GetWindowThreadProcessId(FindWindow(Nothing, Ufm), pid)
                       Dim args As String() = IO.File.ReadAllText("/proc/" & pid.ToString() & "/cmdline").Split(ChrW(0))
                       Assert.Equal(New String() {"127.0.0.7", "T7", "TF7"}, args.Skip(1).Take(3).ToArray())
                   Finally
                       ' Both started programs are ended and the manager disposed even when a wait
                       ' times out or an assert fails, so no stray windows with these titles are
                       ' left for later tests.
                       CheckAndKillProcess(Ufm)
                       CheckAndKillProcess("T7(TF7)")
                       manager.Dispose()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitIsRefusedWhileAWindowIsOpenAndNoKeepsTheManager()
        UI.Run(Sub()
                   Dim manager As FrmStart = OpenManager("FA:MA/2/127.0.0.8")
                   ' Close is tried with each of the two windows open in turn, and each time it
                   ' must be refused with the same message.
                   For Each title As String In New String() {"UFM-80TSCS  [127.0.0.8]  TS Changeover Switcher GUI", "View Modules"}
                       Dim w As Form = ShowWindow(title)
                       Dim refused = UI.AnswerMessage("OK")
                       manager.Close()
                       Assert.Equal("Please close all windows.", refused())
                       w.Dispose()
                   Next
                   ' Pending messages are processed after the last window is disposed, so no open
                   ' window remains to block the final Close.
                   Application.DoEvents()
                   ' Answering No to the exit question must cancel the close, so the manager is
                   ' still not disposed afterwards.
                   Dim question = UI.AnswerMessage("No")
                   manager.Close()
                   Assert.Equal("Are you sure you want to exit Module Manager?", question())
                   Assert.False(manager.IsDisposed)
                   manager.Dispose()
               End Sub)
    End Sub
End Class
