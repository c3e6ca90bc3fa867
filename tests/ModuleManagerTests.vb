''' <summary>
''' Runs the manager against its real settings folder. One test deletes Setting.xml so the manager
''' starts with no frames, adds a frame and then a module through their dialogs, disposes the
''' manager and expects a second one to read both back. The other test sets FrameInfos directly and
''' drives AddFrameDialog to check its refusals, and that a frame being edited may keep its own
''' name.
''' </summary>
Public Class ModuleManagerTests

    ''' <summary>
    ''' This is the same folder that SettingFile uses in ManagerJobTests: two levels above the
    ''' per-user application data folder, then "Changeover Switcher GUI".
    ''' </summary>
    Private Shared Function SettingFolder() As String
        Dim path As String = Application.UserAppDataPath
        Return IO.Path.Combine(IO.Path.GetDirectoryName(IO.Path.GetDirectoryName(path)), "Changeover Switcher GUI")
    End Function

    Private Shared Function OpenManager() As FrmStart
        Dim manager As New FrmStart
        BasStart_Main.MainForm = manager
        manager.Show()
        Return manager
    End Function

    <Fact>
    Public Sub FrameAndModuleAddedThroughTheDialogsAreReadBackAfterARestart()
        UI.Run(Sub()
                   ' Removing Setting.xml makes the first manager start with no frames.
                   ' File.Delete does nothing if the file is absent.
                   IO.File.Delete(IO.Path.Combine(SettingFolder(), "Setting.xml"))
                   Dim manager As FrmStart = OpenManager()
                   UI.WhenShown(Sub(dlg)
                                    CType(dlg, AddFrameDialog).tbFrameName.Text = "F1"
                                    UI.ClickButton(dlg, "OK")
                                End Sub)
                   manager.btnAddFrame.PerformClick()
                   UI.WhenShown(Sub(dlg)
                                    Dim m As AddModule = CType(dlg, AddModule)
                                    m.tbModuleName.Text = "M1"
                                    m.nudIP1.Value = 127 : m.nudIP2.Value = 0 : m.nudIP3.Value = 0 : m.nudIP4.Value = 1
                                    UI.ClickButton(dlg, "OK")
                                End Sub)
                   manager.btnAddModule.PerformClick()
                   manager.Dispose()

                   ' A new manager has to find F1 and M1 in the saved file, so both adds must
                   ' already be saved by the time the first manager is disposed.
                   Dim again As FrmStart = OpenManager()
                   Assert.Equal(1, again.TreeView_FrameAndModules.Nodes.Count)
                   Assert.Equal("F1", again.TreeView_FrameAndModules.Nodes(0).Text)
                   Assert.Equal("M1", again.TreeView_FrameAndModules.Nodes(0).Nodes(0).Text)
                   Assert.Equal("127.0.0.1", again.FrameInfos(0).modules(0).IPAddress)
                   ' The type is never set in the dialog, so 1 is expected to be what the dialog
                   ' saves when the type is left alone.
                   Assert.Equal(1, again.FrameInfos(0).modules(0).type)
                   again.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub FrameDialogRefusesAnEmptyOrDuplicateName()
        UI.Run(Sub()
                   Dim manager As FrmStart = OpenManager()
                   ' FrameInfos is replaced in memory rather than read from Setting.xml, so the
                   ' duplicate check sees only F1.
                   manager.FrameInfos = New FrmStart.FrameInfo() {New FrmStart.FrameInfo With {.name = "F1"}}
                   ' CurrentIndex 1 is past the only frame, so no frame is being edited, and both
                   ' the empty name and then F1 are refused.
                   Dim dlg As New AddFrameDialog With {.CurrentIndex = 1}
                   dlg.Show()
                   Dim message = UI.AnswerMessage("OK")
                   dlg.Button_OK.PerformClick()
                   Assert.Equal("Please enter the frame name.", message())
                   dlg.tbFrameName.Text = "F1"
                   message = UI.AnswerMessage("OK")
                   dlg.Button_OK.PerformClick()
                   Assert.Equal("This frame name is already in use. Please choose another one.", message())
                   Assert.Equal(DialogResult.None, dlg.DialogResult)
                   ' Editing frame 0 keeps its own name.
                   dlg.CurrentIndex = 0
                   dlg.Button_OK.PerformClick()
                   Assert.Equal(DialogResult.OK, dlg.DialogResult)
                   manager.Dispose()
               End Sub)
    End Sub
End Class
