' Manages a saved list of frames, each holding modules with a name, type and IP address, and shows
' it as a two-level tree. In that tree a top-level node's index equals its frame's index in
' FrameInfos, and a child node's index equals its module's index. Load reads the XML settings file
' into FrameInfos and then builds the tree; each add, delete or edit changes the array and the
' tree together and then rewrites the whole XML file. Module settings live in per-type INI files,
' one copy in a folder derived from the user data path and one in the executable's folder, under
' sections named module_frame, so renames and deletions touch both copies. Edits and deletions are
' refused while a matching module window or the View Modules window is open, and the title
' module(frame) identifies each module's socket app for starting and stopping.
Imports System.Xml
Imports System.IO

Public Class FrmStart

    ''' <summary>
    ''' Holds only the file name; the folder is recomputed from UserAppDataPath each time the file
    ''' is read or written.
    ''' </summary>
    Private Const XMLsettingFile As String = "Setting.xml"

    ''' <summary>
    ''' One module. Type 1 selects the first per-type INI file and executable, and other values
    ''' select the second. Type is also used as the module's image index in the tree.
    ''' </summary>
    Public Structure ModuleInfos
        Dim name As String
        Dim type As Integer
        Dim IPAddress As String
    End Structure
    ''' <summary>
    ''' One frame. This form sets type to 0 when adding or editing, and modules stays Nothing until
    ''' the first module is added or loaded.
    ''' </summary>
    Public Structure FrameInfo
        Dim name As String
        Dim type As Integer
        Dim modules() As ModuleInfos
    End Structure
    ''' <summary>
    ''' Stays Nothing until a frame is loaded or added, and becomes an empty array once the last
    ''' frame is deleted, so callers check both IsNothing and Count = 0.
    ''' </summary>
    Public FrameInfos() As FrameInfo

    Private Sub FrmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False

        ' The array must be filled before InitFrameAndModuleTreeView, which builds nodes only from
        ' FrameInfos.
        Call LoadFrameAndModuleInformation()

        TreeView_FrameAndModules.ImageList = ImageList_FrameAndModule
        TreeView_FrameAndModules.SelectedImageIndex = 0

        Call InitFrameAndModuleTreeView()

        Dim iPos As Integer
        Dim iNextPos As Integer
        Dim sTmp As String
        iPos = Application.ProductVersion.IndexOf(".")
        sTmp = Application.ProductVersion.Substring(0, iPos)
        If sTmp.Length = 1 Then
            sTmp = "0" + sTmp
        End If
        VersionInfo.Text = "Ver." + sTmp

        iNextPos = Application.ProductVersion.IndexOf(".", iPos + 1)
        sTmp = Application.ProductVersion.Substring(iPos + 1, iNextPos - iPos - 1)
        If sTmp.Length = 1 Then
            sTmp = "0" + sTmp
        End If
        VersionInfo.Text = VersionInfo.Text + "." + sTmp

    End Sub

    ''' <summary>
    ''' Closing goes ahead only after a Yes, where End ends the process at once; every other outcome
    ''' sets e.Cancel. When modules exist, open module windows or the View Modules window block the
    ''' close before the question is asked.
    ''' </summary>
    Private Sub FrmStart_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        ' No frame was ever loaded or added, so there are no module windows to check and nothing
        ' to stop; only confirm.
        If IsNothing(FrameInfos) Then
            Dim res As Object = MsgBoxMultiLanguage(New String() {"Module Managerを終了します。よろしいですか？", "Are you sure you want to exit Module Manager?"}, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
            If res = MsgBoxResult.Yes Then
                End
            Else
                e.Cancel = True
                Exit Sub
            End If
        End If

        ' Same question when every frame has been deleted, which leaves an empty array rather than
        ' Nothing.
        If FrameInfos.Count = 0 Then
            Dim res As Object = MsgBoxMultiLanguage(New String() {"Module Managerを終了します。よろしいですか？", "Are you sure you want to exit Module Manager?"}, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
            If res = MsgBoxResult.Yes Then
                End
            Else
                e.Cancel = True
                Exit Sub
            End If
        End If

        Dim i As Integer
        Dim j As Integer
        Dim hWindow As Object
        Dim WindowName As String = ""

        For i = 0 To FrameInfos.Count - 1
            If Not FrameInfos(i).modules Is Nothing Then
                For j = 0 To FrameInfos(i).modules.Count - 1
                    If FrameInfos(i).modules(j).type = 1 Then
                        ' The title is built from type and IP address; FindWindow compares the
                        ' whole title, so the different spacing in the two formats must be kept
                        ' exactly as written.
                        WindowName = "80SDICS " & "[" & FrameInfos(i).modules(j).IPAddress & "]" & " SDI Changeover Switcher GUI"
                    Else
                        WindowName = "UFM-80TSCS " & " [" & FrameInfos(i).modules(j).IPAddress & "] " & " TS Changeover Switcher GUI"
                    End If
                    hWindow = FindWindow(Nothing, WindowName)
                    ' A zero handle means no window with that title exists.
                    If Not hWindow = 0 Then
                        MsgBoxMultiLanguage(New String() {"ウィンドウを全て閉じてください。", "Please close all windows."}, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        e.Cancel = True
                        Return
                    End If
                Next
            End If
        Next

        ' The View Modules window also blocks closing.
        hWindow = FindWindow(Nothing, "View Modules")
        If Not hWindow = 0 Then
            MsgBoxMultiLanguage(New String() {"ウィンドウを全て閉じてください。", "Please close all windows."}, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            e.Cancel = True
            Exit Sub
        End If

        ' Only this path stops the per-module processes before ending, because the earlier paths
        ' have no modules.
        Dim res2 As Object = MsgBoxMultiLanguage(New String() {"Module Managerを終了します。よろしいですか？", "Are you sure you want to exit Module Manager?"}, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
        If res2 = MsgBoxResult.Yes Then
            EndSocketMainPrograms()
            End
        End If

        ' Reached on No: the form stays open.
        e.Cancel = True
    End Sub

    Private Sub BtnAddFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFrame.Click

        ' CurrentIndex tells the dialog which slot the new frame will take: the current frame
        ' count, or 0 while the array is still Nothing.
        Dim addFrame As New AddFrameDialog
        If IsNothing(FrameInfos) Then
            addFrame.CurrentIndex = 0
        Else
            addFrame.CurrentIndex = FrameInfos.Count
        End If
        Dim result As DialogResult = addFrame.ShowDialog()

        If result = System.Windows.Forms.DialogResult.OK Then
            If IsNothing(FrameInfos) Then
                ' ReDim Preserve on Nothing creates a one-element array; otherwise raising the
                ' upper bound to the old count adds one slot at the end, so 3 frames become
                ' indexes 0 to 3.
                ReDim Preserve FrameInfos(0)
            Else
                ReDim Preserve FrameInfos(FrameInfos.Count)
            End If
            Dim i As Integer = FrameInfos.Count - 1
            FrameInfos(i).name = addFrame.tbFrameName.Text
            FrameInfos(i).type = 0

            ' Appending the node last matches the new last array slot, keeping node index equal to
            ' array index.
            Dim new_node As New TreeNode(addFrame.tbFrameName.Text)
            TreeView_FrameAndModules.Nodes.Add(new_node)

            TreeView_FrameAndModules.SelectedNode = new_node
            TreeView_FrameAndModules.Focus()
            Call SaveFrameAndModuleInformation()
        End If
    End Sub

    Private Sub BtnDelFrame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelFrame.Click
        ' Only a top-level (frame) node is deleted here.
        If (TreeView_FrameAndModules.SelectedNode Is Nothing) OrElse (TreeView_FrameAndModules.SelectedNode.Parent IsNot Nothing) Then Exit Sub

        ' The node's index is the frame's position in FrameInfos.
        Dim i As Integer = TreeView_FrameAndModules.SelectedNode.Index
        Dim j As Integer
        Dim hWindow As IntPtr
        Dim WindowName As String = ""

        ' Deletion is blocked while any window of this frame's modules is open.
        If Not FrameInfos(i).modules Is Nothing Then
            For j = 0 To FrameInfos(i).modules.Count - 1
                If FrameInfos(i).modules(j).type = 1 Then
                    WindowName = "80SDICS " & "[" & FrameInfos(i).modules(j).IPAddress & "]" & " SDI Changeover Switcher GUI"
                Else
                    WindowName = "UFM-80TSCS " & " [" & FrameInfos(i).modules(j).IPAddress & "] " & " TS Changeover Switcher GUI"
                End If

                hWindow = FindWindow(Nothing, WindowName)
                If Not hWindow = 0 Then
                    MsgBoxMultiLanguage(New String() {"ウィンドウを全て閉じてください。", "Please close all windows."}, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                    Exit Sub
                End If
            Next
        End If


        ' Only an explicit No aborts; Yes continues to the deletion.
        Dim res As Object = MsgBoxMultiLanguage(New String() {"指定されたフレームを削除しますか? - " & FrameInfos(i).name, "Are you sure you want to delete the specified frame unit? - " & FrameInfos(i).name}, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
        If res = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Each module's INI section, named module_frame, is removed from both INI locations while
        ' the frame's name is still available.
        If Not FrameInfos(i).modules Is Nothing Then
            For j = 0 To FrameInfos(i).modules.Count - 1
                DeleteModuleIniSetting(FrameInfos(i).modules(j).type, FrameInfos(i).modules(j).name & "_" & FrameInfos(i).name)
            Next
        End If

        ' Shifts later frames down one slot; deleting index 1 of 4 copies elements 2 and 3 into
        ' slots 1 and 2, leaving a duplicate in slot 3 that the ReDim below drops.
        Array.Copy(FrameInfos, i + 1, FrameInfos, i, FrameInfos.Count - i - 1)

        ' Upper bound Count - 2 drops the last slot; with one frame left this is -1, which gives
        ' an empty array rather than Nothing.
        ReDim Preserve FrameInfos(FrameInfos.Count - 2)
        ' Removing the node renumbers the following siblings the same way the array shift did, so
        ' indexes stay aligned.
        TreeView_FrameAndModules.SelectedNode.Remove()
        Call SaveFrameAndModuleInformation()
    End Sub

    Private Sub BtnAddModule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddModule.Click
        ' The module goes to the selected frame, or to the parent frame when a module node is
        ' selected.
        If TreeView_FrameAndModules.SelectedNode Is Nothing Then Exit Sub

        Dim frameNode As TreeNode
        If TreeView_FrameAndModules.SelectedNode.Parent Is Nothing Then
            frameNode = TreeView_FrameAndModules.SelectedNode
        Else
            frameNode = TreeView_FrameAndModules.SelectedNode.Parent
        End If

        Dim moduleDialog As New AddModule
        ' The dialog starts with type 1 and a default IP, and both indexes are -1, unlike the edit
        ' path, which passes the module's real position.
        moduleDialog.setParameters(1, "192.168.1.100")
        moduleDialog.CurrentFrameIndex = -1
        moduleDialog.CurrentModuleIndex = -1
        Dim result As DialogResult = moduleDialog.ShowDialog()

        If result = System.Windows.Forms.DialogResult.OK Then
            ' A frame's module array grows like FrameInfos: from Nothing to one element, or by one
            ' slot at the end.
            If FrameInfos(frameNode.Index).modules Is Nothing Then
                ReDim Preserve FrameInfos(frameNode.Index).modules(0)
            Else
                ReDim Preserve FrameInfos(frameNode.Index).modules(FrameInfos(frameNode.Index).modules.Length)
            End If
            ' The new module sits in the last slot, matching the node appended to the end of the
            ' frame's children below.
            Dim i As Integer = FrameInfos(frameNode.Index).modules.Length - 1
            FrameInfos(frameNode.Index).modules(i).name = moduleDialog.tbModuleName.Text
            FrameInfos(frameNode.Index).modules(i).IPAddress = moduleDialog.IPAddress
            FrameInfos(frameNode.Index).modules(i).type = moduleDialog.TypeVal

            Dim typeVal As Integer = moduleDialog.TypeVal

            ' The type value serves as both normal and selected image index, so the image list
            ' order follows type values.
            Dim new_node As New TreeNode(moduleDialog.tbModuleName.Text, typeVal, typeVal)
            frameNode.Nodes.Add(new_node)

            Call frameNode.ExpandAll()

            TreeView_FrameAndModules.SelectedNode = new_node
            TreeView_FrameAndModules.Focus()
            Call SaveFrameAndModuleInformation()
        End If
    End Sub

    Private Sub BtnDelModule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelModule.Click
        ' Only a child (module) node is deleted here.
        If (TreeView_FrameAndModules.SelectedNode Is Nothing) OrElse (TreeView_FrameAndModules.SelectedNode.Parent Is Nothing) Then Exit Sub

        Dim frameNode As TreeNode = TreeView_FrameAndModules.SelectedNode.Parent
        Dim res As Object
        ' The child index is the module's position in its frame's module array.
        Dim idx As Integer = TreeView_FrameAndModules.SelectedNode.Index
        Dim WindowName As String = ""
        ' Same title rule as elsewhere; an open window for this module blocks deletion.
        If FrameInfos(frameNode.Index).modules(idx).type = 1 Then
            WindowName = "80SDICS " & "[" & FrameInfos(frameNode.Index).modules(idx).IPAddress & "]" & " SDI Changeover Switcher GUI"
        Else
            WindowName = "UFM-80TSCS " & " [" & FrameInfos(frameNode.Index).modules(idx).IPAddress & "] " & " TS Changeover Switcher GUI"
        End If
        Dim hWindow As IntPtr = FindWindow(Nothing, WindowName)
        If Not hWindow = 0 Then
            MsgBoxMultiLanguage(New String() {"ウィンドウを全て閉じてください。", "Please close all windows."}, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        res = MsgBoxMultiLanguage(New String() {"指定されたモジュールを削除しますか? - " & FrameInfos(frameNode.Index).modules(idx).name, "Are you sure you want to delete the specified module unit? - " & FrameInfos(frameNode.Index).modules(idx).name}, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
        If res = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The section is removed before the shift, while the module and frame names can still be
        ' read at idx.
        DeleteModuleIniSetting(FrameInfos(frameNode.Index).modules(idx).type, FrameInfos(frameNode.Index).modules(idx).name & "_" & FrameInfos(frameNode.Index).name)

        ' Same left shift and trim as frame deletion, applied to this frame's module array;
        ' removing its only module leaves an empty array.
        Array.Copy(FrameInfos(frameNode.Index).modules, idx + 1, FrameInfos(frameNode.Index).modules, idx, FrameInfos(frameNode.Index).modules.Count - idx - 1)

        ReDim Preserve FrameInfos(frameNode.Index).modules(FrameInfos(frameNode.Index).modules.Count - 2)
        TreeView_FrameAndModules.SelectedNode.Remove()
        Call SaveFrameAndModuleInformation()
    End Sub

    ''' <summary>
    ''' Rewrites the whole XML file from FrameInfos each time. The layout written here (frame name
    ''' and type, then each ModuleInfos with name, type and IPAddress) is the order
    ''' LoadFrameAndModuleInformation relies on.
    ''' </summary>
    Private Sub SaveFrameAndModuleInformation()

        ' Two trailing path segments are dropped: for X\A\B\C the last separator precedes C and
        ' the one before it precedes B, so the substring keeps X\A\ and the settings folder is
        ' placed there.
        Dim file_path As String = System.Windows.Forms.Application.UserAppDataPath
        Dim idx As Integer = file_path.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
        idx = file_path.LastIndexOf(System.IO.Path.DirectorySeparatorChar, idx - 1)
        file_path = file_path.Substring(0, idx + 1) & "Changeover Switcher GUI" & "\"
        ' CreateDirectory does nothing when the folder already exists, so it runs on every save.
        System.IO.Directory.CreateDirectory(file_path)
        file_path = file_path & XMLsettingFile
        ' The writer creates or truncates the file at once and, with no encoding given, writes
        ' UTF-8.
        Dim xmlTWriter As New XmlTextWriter(file_path, Nothing)
        Dim i As Integer, j As Integer
        Try

            ' Nothing to write when no frame has been loaded or added.
            If IsNothing(FrameInfos) Then
                xmlTWriter.Close()
                Exit Sub
            End If

            xmlTWriter.WriteStartDocument()
            ' Indentation is written by hand; the reader ignores it because it arrives as
            ' whitespace nodes, not text nodes.
            xmlTWriter.WriteWhitespace(vbCrLf)
            xmlTWriter.WriteStartElement("DraraNex")

            For i = 0 To FrameInfos.Count - 1
                xmlTWriter.WriteWhitespace(vbCrLf + vbTab)
                xmlTWriter.WriteStartElement("FrameInfo")
                xmlTWriter.WriteWhitespace(vbCrLf + vbTab + vbTab)
                xmlTWriter.WriteElementString("name", FrameInfos(i).name)
                xmlTWriter.WriteWhitespace(vbCrLf + vbTab + vbTab)
                ' The integer type is passed where a string is expected and converted implicitly.
                xmlTWriter.WriteElementString("type", FrameInfos(i).type)
                xmlTWriter.WriteWhitespace(vbCrLf + vbTab + vbTab)
                ' Frames without modules get no ModuleInfos elements.
                If Not IsNothing(FrameInfos(i).modules) Then
                    For j = 0 To FrameInfos(i).modules.Count - 1
                        xmlTWriter.WriteStartElement("ModuleInfos")
                        xmlTWriter.WriteWhitespace(vbCrLf + vbTab + vbTab + vbTab)
                        xmlTWriter.WriteElementString("name", FrameInfos(i).modules(j).name)
                        xmlTWriter.WriteWhitespace(vbCrLf + vbTab + vbTab + vbTab)
                        xmlTWriter.WriteElementString("type", FrameInfos(i).modules(j).type)
                        xmlTWriter.WriteWhitespace(vbCrLf + vbTab + vbTab + vbTab)
                        xmlTWriter.WriteElementString("IPAddress", FrameInfos(i).modules(j).IPAddress)
                        xmlTWriter.WriteWhitespace(vbCrLf + vbTab + vbTab)
                        xmlTWriter.WriteEndElement()
                        xmlTWriter.WriteWhitespace(vbCrLf + vbTab)
                    Next
                End If
                xmlTWriter.WriteEndElement()
            Next

            xmlTWriter.WriteWhitespace(vbCrLf)
            xmlTWriter.WriteEndElement()

        Finally
            ' EndDocument closes any element still open before the writer is closed.
            xmlTWriter.WriteEndDocument()
            xmlTWriter.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Parses with a small state machine. FrameInfo records whether the reader is inside a frame
    ''' (1) or a module (2), InfoType records which field element was opened last, and each text
    ''' node is stored in the field that the two select.
    ''' </summary>
    Private Sub LoadFrameAndModuleInformation()
        Dim file_path As String = System.Windows.Forms.Application.UserAppDataPath
        Dim idx As Integer = file_path.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
        idx = file_path.LastIndexOf(System.IO.Path.DirectorySeparatorChar, idx - 1)
        file_path = file_path.Substring(0, idx + 1) & "Changeover Switcher GUI" & "\" & XMLsettingFile
        ' With no file yet, FrameInfos stays Nothing.
        If Not System.IO.File.Exists(file_path) Then Exit Sub

        Try
            Dim xmlReader As New XmlTextReader(file_path)
            ' Without a resolver, external references in the file are not fetched.
            xmlReader.XmlResolver = Nothing
            Dim FrameInfo As Integer = 0
            Dim InfoType As Integer = 0
            Dim FrameNo As Integer = 0
            Dim ModuleNo As Integer = 0
            While xmlReader.Read()
                Select Case xmlReader.NodeType
                    Case XmlNodeType.Element
                        If xmlReader.Name = "FrameInfo" Then
                            FrameInfo = 1
                            ' Each FrameInfo start grows FrameInfos to index FrameNo, which the
                            ' previous frame's end set to the current count, so frames append in
                            ' file order; ModuleNo restarts at 0.
                            ReDim Preserve FrameInfos(FrameNo)
                            ModuleNo = 0
                        ElseIf xmlReader.Name = "ModuleInfos" Then
                            FrameInfo = 2
                            ' Grows the current frame's module array so index ModuleNo exists.
                            ReDim Preserve FrameInfos(FrameNo).modules(ModuleNo)
                        ElseIf xmlReader.Name = "name" Then
                            InfoType = 1
                        ElseIf xmlReader.Name = "type" Then
                            InfoType = 2
                        ElseIf xmlReader.Name = "IPAddress" Then
                            InfoType = 3
                        End If
                    Case XmlNodeType.Text
                        ' Frame fields are stored only while FrameInfo is 1. After a ModuleInfos
                        ' opens, the flag stays 2 until the next frame starts, so frame name and
                        ' type must come before the modules, as Save writes them.
                        If FrameInfo = 1 Then
                            If InfoType = 1 Then
                                FrameInfos(FrameNo).name = xmlReader.Value
                            ElseIf InfoType = 2 Then
                                ' The text is converted to Integer implicitly.
                                FrameInfos(FrameNo).type = xmlReader.Value
                            End If
                        ElseIf FrameInfo = 2 Then
                            If InfoType = 1 Then
                                FrameInfos(FrameNo).modules(ModuleNo).name = xmlReader.Value
                            ElseIf InfoType = 2 Then
                                FrameInfos(FrameNo).modules(ModuleNo).type = xmlReader.Value
                            ElseIf InfoType = 3 Then
                                FrameInfos(FrameNo).modules(ModuleNo).IPAddress = xmlReader.Value
                            End If
                        End If
                    ' Closing tags move the indexes on: after frame k ends, FrameNo becomes k+1;
                    ' after a module ends, ModuleNo becomes the module count, which is the next
                    ' free slot.
                    Case XmlNodeType.EndElement
                        If xmlReader.Name = "FrameInfo" Then
                            FrameNo = FrameInfos.Count
                        ElseIf xmlReader.Name = "ModuleInfos" Then
                            ModuleNo = FrameInfos(FrameNo).modules.Count
                        End If
                End Select
            End While
            xmlReader.Close()
        Catch fileNotFoundEx As IO.FileNotFoundException

        Catch fileOtherEx As IO.IOException

        End Try

    End Sub

    Private Sub InitFrameAndModuleTreeView()
        ' Nothing to show when no settings were loaded.
        If IsNothing(FrameInfos) Then Exit Sub

        Dim i As Integer, j As Integer
        ' One top-level node per frame in array order, with its modules as children in array
        ' order, so node indexes match array indexes; frames that have modules are expanded.
        For i = 0 To FrameInfos.Count - 1
            Dim new_node As New TreeNode(FrameInfos(i).name)
            TreeView_FrameAndModules.Nodes.Add(new_node)

            If Not FrameInfos(i).modules Is Nothing Then
                For j = 0 To FrameInfos(i).modules.Count - 1
                    Dim typeVal As Integer = FrameInfos(i).modules(j).type
                    Dim module_node As New TreeNode(FrameInfos(i).modules(j).name, typeVal, typeVal)
                    new_node.Nodes.Add(module_node)
                Next
                Call new_node.ExpandAll()
            End If
        Next
    End Sub

    Private Sub TreeView_FrameAndModules_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeView_FrameAndModules.DoubleClick
        ' Only module nodes react; the frame and module are found from the parent's index and the
        ' node's own index.
        If TreeView_FrameAndModules.SelectedNode Is Nothing OrElse TreeView_FrameAndModules.SelectedNode.Parent Is Nothing Then Exit Sub

        Dim frame_idx As Integer = TreeView_FrameAndModules.SelectedNode.Parent.Index
        Dim module_idx As Integer = TreeView_FrameAndModules.SelectedNode.Index
        Dim type As Integer = FrameInfos(frame_idx).modules(module_idx).type
        Dim ipAddr As String = FrameInfos(frame_idx).modules(module_idx).IPAddress
        Dim module_name As String = FrameInfos(frame_idx).modules(module_idx).name
        Dim frame_name As String = FrameInfos(frame_idx).name
        Dim hWindow As IntPtr
        ' The title module(frame), e.g. M1(F1), identifies this module's socket app.
        ' ExecuteSocketMainApp is called only when FindWindow finds no window with that title.
        hWindow = FindWindow(Nothing, module_name & "(" & frame_name & ")")
        If hWindow = 0 Then
            ExecuteSocketMainApp(ipAddr, module_name & "(" & frame_name & ")")
        End If
        Dim theProcess As New Process
        ' Types 1 and 2 choose the executable; any other type returns without starting it, after
        ' the socket app call above has already run.
        Select Case type
            Case 1 'SDI
                theProcess.StartInfo.FileName = "80SDICS.exe"
            Case 2 'TS
                theProcess.StartInfo.FileName = "UFM-80TSCS.exe"
            Case Else
                Exit Sub
        End Select
        Try
            ' Arguments are the IP address followed by module and frame names in double quotes, so
            ' a module named M 1 in frame F1 gives the IP, then "M 1", then "F1", and a name with
            ' spaces arrives as one argument.
            theProcess.StartInfo.Arguments = ipAddr & " """ & module_name & """ """ & frame_name & """"
            ' Any failure to start, such as the executable not being found, is swallowed without a
            ' message.
            theProcess.Start()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TreeView_FrameAndModules_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView_FrameAndModules.MouseClick
        ' A right-click first selects the node under the cursor, so the menu handlers, which read
        ' SelectedNode, act on the clicked node.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Right
                Dim trPoint As Point = TreeView_FrameAndModules.PointToClient(Cursor.Position)
                Dim myNode As TreeNode = TreeView_FrameAndModules.GetNodeAt(trPoint)
                If myNode Is Nothing Then
                    Exit Sub
                End If

                TreeView_FrameAndModules.SelectedNode = myNode
                If myNode.Parent Is Nothing Then
                    contextMenuRightClick.Items(2).Enabled = False                 'Framenode cant open dialog
                Else
                    contextMenuRightClick.Items(2).Enabled = True
                End If
                contextMenuRightClick.Show()
        End Select

    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click

        ' Edits the selected frame (select_type 0) or module (select_type 1); each branch refuses
        ' while a related module window or the View Modules window is open.
        If Me.TreeView_FrameAndModules.SelectedNode Is Nothing Then Exit Sub

        Dim select_type As Integer
        Dim frameNode As TreeNode
        Dim moduleNode As TreeNode
        If TreeView_FrameAndModules.SelectedNode.Parent Is Nothing Then
            select_type = 0 'frame select
            frameNode = TreeView_FrameAndModules.SelectedNode
            moduleNode = Nothing
        Else
            select_type = 1 'module select
            frameNode = TreeView_FrameAndModules.SelectedNode.Parent
            moduleNode = TreeView_FrameAndModules.SelectedNode
        End If
        Dim selectNode As TreeNode = TreeView_FrameAndModules.SelectedNode
        Dim res As Object

        If select_type = 0 Then
            Dim i As Integer, hWindow As IntPtr
            Dim WindowName As String = ""

            ' These checks run only for a frame that has modules. The View Modules check sits
            ' inside the loop, so for a frame with no modules it is not made.
            If Not FrameInfos(frameNode.Index).modules Is Nothing Then
                For i = 0 To FrameInfos(frameNode.Index).modules.Count - 1
                    If FrameInfos(frameNode.Index).modules(i).type = 1 Then
                        WindowName = "80SDICS " & "[" & FrameInfos(frameNode.Index).modules(i).IPAddress & "]" & " SDI Changeover Switcher GUI"
                    Else
                        WindowName = "UFM-80TSCS " & " [" & FrameInfos(frameNode.Index).modules(i).IPAddress & "] " & " TS Changeover Switcher GUI"
                    End If
                    hWindow = FindWindow(Nothing, WindowName)
                    If Not hWindow = 0 Then
                        MsgBoxMultiLanguage(New String() {"ウィンドウを全て閉じてください。", "Please close all windows."}, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If


                    hWindow = FindWindow(Nothing, "View Modules")
                    If Not hWindow = 0 Then
                        MsgBoxMultiLanguage(New String() {"ウィンドウを全て閉じてください。", "Please close all windows."}, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If

                Next
            End If


            Dim addFrame As New AddFrameDialog
            addFrame.tbFrameName.Text = FrameInfos(frameNode.Index).name
            addFrame.CurrentIndex = frameNode.Index
            res = addFrame.ShowDialog()
            If res = System.Windows.Forms.DialogResult.OK Then

                Dim moduleModuleName As String

                ' Processes and INI sections are handled before FrameInfos receives the new name,
                ' because the process title and the old section name are both built from the
                ' current frame name.
                If Not FrameInfos(frameNode.Index).modules Is Nothing Then
                    For i = 0 To FrameInfos(frameNode.Index).modules.Count - 1
                        moduleModuleName = FrameInfos(frameNode.Index).modules(i).name & "(" & FrameInfos(frameNode.Index).name & ")"
                        Call CheckAndKillProcess(moduleModuleName)
                        ' The module's settings move to the section under the new frame name.
                        RenameSectionName(FrameInfos(frameNode.Index).modules(i).type, FrameInfos(frameNode.Index).modules(i).name & "_" & FrameInfos(frameNode.Index).name, FrameInfos(frameNode.Index).modules(i).name & "_" & addFrame.tbFrameName.Text)
                    Next
                End If

                ' Array, node text and XML file are updated only after the INI sections have been
                ' moved.
                FrameInfos(frameNode.Index).name = addFrame.tbFrameName.Text
                FrameInfos(frameNode.Index).type = 0

                frameNode.Text = addFrame.tbFrameName.Text

                Call SaveFrameAndModuleInformation()

                '再度フォーカスから選択し直さないと色が変わらない
                TreeView_FrameAndModules.SelectedNode = selectNode
            End If
        Else
            Dim hWindow As IntPtr
            Dim moduleModuleName As String
            Dim WindowName As String = ""

            ' Same title rule as elsewhere, for the single selected module.
            If FrameInfos(frameNode.Index).modules(moduleNode.Index).type = 1 Then
                WindowName = "80SDICS " & "[" & FrameInfos(frameNode.Index).modules(moduleNode.Index).IPAddress & "]" & " SDI Changeover Switcher GUI"
            Else
                WindowName = "UFM-80TSCS " & " [" & FrameInfos(frameNode.Index).modules(moduleNode.Index).IPAddress & "] " & " TS Changeover Switcher GUI"
            End If
            hWindow = FindWindow(Nothing, WindowName)
            If Not hWindow = 0 Then
                MsgBoxMultiLanguage(New String() {"ウィンドウを全て閉じてください。", "Please close all windows."}, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If

            hWindow = FindWindow(Nothing, "View Modules")
            If Not hWindow = 0 Then
                MsgBoxMultiLanguage(New String() {"ウィンドウを全て閉じてください。", "Please close all windows."}, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If


            Dim moduleDialog As New AddModule
            moduleDialog.tbModuleName.Text = FrameInfos(frameNode.Index).modules(moduleNode.Index).name
            Dim typeVal As Integer = FrameInfos(frameNode.Index).modules(moduleNode.Index).type
            Dim ipAddress As String = FrameInfos(frameNode.Index).modules(moduleNode.Index).IPAddress
            ' The dialog is filled with the current values and told the module's real position.
            moduleDialog.setParameters(typeVal, ipAddress)
            moduleDialog.CurrentFrameIndex = frameNode.Index
            moduleDialog.CurrentModuleIndex = moduleNode.Index
            res = moduleDialog.ShowDialog()
            If res = System.Windows.Forms.DialogResult.OK Then
                ' The process title uses the module's old name and frame, read before the array is
                ' updated.
                moduleModuleName = FrameInfos(frameNode.Index).modules(moduleNode.Index).name & "(" & FrameInfos(frameNode.Index).name & ")"
                Call CheckAndKillProcess(moduleModuleName)

                Dim oldType As Integer = FrameInfos(frameNode.Index).modules(moduleNode.Index).type
                Dim oldSectionName As String = FrameInfos(frameNode.Index).modules(moduleNode.Index).name & "_" & FrameInfos(frameNode.Index).name
                ' A changed type means the settings belong in the other type's INI file, so the
                ' old section is only deleted. With the same type, the section header is renamed
                ' in place.
                If oldType <> moduleDialog.TypeVal Then
                    DeleteModuleIniSetting(oldType, oldSectionName)
                Else
                    Dim newSectionName As String = moduleDialog.tbModuleName.Text & "_" & FrameInfos(frameNode.Index).name
                    RenameSectionName(oldType, oldSectionName, newSectionName)
                    ' When the name changed, the section left under the old name is deleted after
                    ' the rename.
                    If oldSectionName <> newSectionName Then
                        DeleteModuleIniSetting(oldType, oldSectionName)
                    End If
                End If

                FrameInfos(frameNode.Index).modules(moduleNode.Index).name = moduleDialog.tbModuleName.Text
                FrameInfos(frameNode.Index).modules(moduleNode.Index).IPAddress = moduleDialog.IPAddress
                FrameInfos(frameNode.Index).modules(moduleNode.Index).type = moduleDialog.TypeVal
                typeVal = moduleDialog.TypeVal
                moduleNode.Text = moduleDialog.tbModuleName.Text          'used in all case

                ' The node is removed and a new one inserted at the same index so its images
                ' follow the possibly changed type while the index stays in step with the array.
                Dim nodeIndex As Integer = moduleNode.Index
                frameNode.Nodes(nodeIndex).Remove()
                Dim module_node As New TreeNode(moduleDialog.tbModuleName.Text, typeVal, typeVal)
                frameNode.Nodes.Insert(nodeIndex, module_node)

                ' Saved before reselecting so the XML file matches the array even if the selection
                ' change raises events.
                Call SaveFrameAndModuleInformation()

                TreeView_FrameAndModules.SelectedNode = module_node
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rewrites one INI file line by line, replacing every line that contains [Old] anywhere with
    ''' exactly [New]. Because the match is a substring, text around the header on that line is
    ''' dropped. The file is held in memory and written back in the system default ANSI encoding,
    ''' each line ending in Environment.NewLine; a missing file is left alone.
    ''' </summary>
    Private Sub OpenINIAndRewriteSectionName(ByRef INIFileName As String, ByRef OldSectionName As String, ByRef NewSectionName As String)
        If Not System.IO.File.Exists(INIFileName) Then Exit Sub

        Dim inFile As New System.IO.StreamReader(INIFileName, System.Text.Encoding.Default)
        Dim newSetting As String = String.Empty
        While inFile.Peek >= 0
            Dim s As String = inFile.ReadLine
            If s.IndexOf("[" & OldSectionName & "]") >= 0 Then
                s = "[" & NewSectionName & "]"
            End If
            newSetting &= s & System.Environment.NewLine
        End While
        inFile.Close()
        ' The reader is closed before the writer reopens the same path with append set to False,
        ' which overwrites it.
        Dim outFile As New System.IO.StreamWriter(INIFileName, False, System.Text.Encoding.Default)
        outFile.Write(newSetting)
        outFile.Close()

    End Sub

    ''' <summary>
    ''' Applies the same section rename to both copies of the type's INI file: first the folder
    ''' derived from UserAppDataPath, then the executable's folder. Type 1 picks the first file name
    ''' and any other type the second.
    ''' </summary>
    Private Sub RenameSectionName(ByVal Type As Integer, ByRef OldSectionName As String, ByRef NewSectionName As String)
        Dim file_path As String = System.Windows.Forms.Application.UserAppDataPath
        Dim idx As Integer = file_path.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
        idx = file_path.LastIndexOf(System.IO.Path.DirectorySeparatorChar, idx - 1)
        file_path = file_path.Substring(0, idx + 1) & "Changeover Switcher GUI" & "\"
        If Type = 1 Then
            file_path &= "80SDICS.ini"
        Else
            file_path &= "UFM-80TSCS.ini"
        End If
        OpenINIAndRewriteSectionName(file_path, OldSectionName, NewSectionName)

        file_path = Me.GetAppPath() + "\"
        If Type = 1 Then
            file_path &= "80SDICS.ini"
        Else
            file_path &= "UFM-80TSCS.ini"
        End If
        OpenINIAndRewriteSectionName(file_path, OldSectionName, NewSectionName)
    End Sub

    Private Sub BtnShowWatchDlg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnShowWatchDlg.Click

        Dim ViewModule As New TileModules

        ' No overview is built when there are no frames.
        If IsNothing(FrameInfos) Then Exit Sub
        If FrameInfos.Count = 0 Then Exit Sub

        Dim hWindow As IntPtr
        ' If a window titled View Modules already exists, it is brought to the front instead of
        ' opening a second one.
        hWindow = FindWindow(Nothing, "View Modules")
        '作成したウィンドウのハンドル(hWnd)が0かどうかをチェックします。
        '0でない場合、ウィンドウは存在しています。
        If Not hWindow = 0 Then
            SetForegroundWindow(hWindow)
            Exit Sub
        End If

        Dim no As Integer = 0
        Dim i As Integer
        Dim j As Integer
        ' Flattens every frame's modules into one list in tree order: with 2 modules in frame 0
        ' and 1 in frame 1, entries 0 and 1 come from frame 0 and entry 2 from frame 1.
        ' ExecuteSocketMainApp is called for each with the same module(frame) title used
        ' elsewhere.
        For i = 0 To FrameInfos.Count - 1
            If Not FrameInfos(i).modules Is Nothing Then
                For j = 0 To FrameInfos(i).modules.Count - 1
                    ReDim Preserve ViewModule.watchModuleInfos(no)
                    ViewModule.watchModuleInfos(no).Type = FrameInfos(i).modules(j).type
                    ViewModule.watchModuleInfos(no).IPAddress = FrameInfos(i).modules(j).IPAddress
                    ViewModule.watchModuleInfos(no).ModuleName = FrameInfos(i).modules(j).name
                    ViewModule.watchModuleInfos(no).FrameName = FrameInfos(i).name
                    Call ExecuteSocketMainApp(FrameInfos(i).modules(j).IPAddress, FrameInfos(i).modules(j).name & "(" & FrameInfos(i).name & ")")
                    no += 1
                Next
            End If
        Next

        ' Frames exist but none has modules, so no overview is shown.
        If ViewModule.watchModuleInfos Is Nothing Then
            Exit Sub
        End If
        If ViewModule.watchModuleInfos.Count = 0 Then
            Exit Sub
        End If

        ViewModule.Show()

        ' The four buttons that change frames and modules are disabled once the overview is shown.
        btnDelFrame.Enabled = False
        btnAddFrame.Enabled = False
        btnAddModule.Enabled = False
        btnDelModule.Enabled = False

    End Sub

    ''' <summary>
    ''' Calls CheckAndKillProcess with the module(frame) title for every module of every frame.
    ''' </summary>
    Private Sub EndSocketMainPrograms()
        Dim i As Integer
        Dim j As Integer

        If IsNothing(FrameInfos) Then Exit Sub
        If FrameInfos.Count = 0 Then Exit Sub

        For i = 0 To FrameInfos.Count - 1
            If Not FrameInfos(i).modules Is Nothing Then
                For j = 0 To FrameInfos(i).modules.Count - 1
                    Dim writableModuleName As String
                    writableModuleName = FrameInfos(i).modules(j).name & "(" & FrameInfos(i).name & ")"
                    Call CheckAndKillProcess(writableModuleName)

                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reports the selected module's type and title through the ByRef arguments; when a frame is
    ''' selected they stay -1 and empty. SelectedNode must not be Nothing. The socket app is started
    ''' only when no window with that title exists.
    ''' </summary>
    Private Sub ExecuteSocketMain(ByRef type As Integer, ByRef TitleName As String)
        type = -1
        TitleName = ""

        If TreeView_FrameAndModules.SelectedNode.Parent Is Nothing Then Exit Sub

        Dim frame_idx As Integer = TreeView_FrameAndModules.SelectedNode.Parent.Index
        Dim module_idx As Integer = TreeView_FrameAndModules.SelectedNode.Index
        type = FrameInfos(frame_idx).modules(module_idx).type
        Dim ipAddr As String = FrameInfos(frame_idx).modules(module_idx).IPAddress
        Dim module_name As String = FrameInfos(frame_idx).modules(module_idx).name
        Dim frame_name As String = FrameInfos(frame_idx).name
        TitleName = module_name & "(" & frame_name & ")"
        Dim hWindow As IntPtr
        hWindow = FindWindow(Nothing, TitleName)
        If hWindow = 0 Then
            ExecuteSocketMainApp(ipAddr, TitleName)
        End If
    End Sub
    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click

        ' Import and export share this flow: resolve the selected module, then call
        ' InitImportExport with its title, then call ExitImportExport on every path that follows.
        With OpenFileDialog1
            .Filter = "INI file(*.ini)|*.ini|All file(*.*)|*.*"
            .DefaultExt = ".ini"
        End With

        Dim res As DialogResult
        res = OpenFileDialog1.ShowDialog()
        If Not res = Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Dim type As Integer
        Dim type_val As Integer
        Dim TitleName As String = ""

        Call ExecuteSocketMain(type, TitleName)
        Call InitImportExport(TitleName)

        ' Module_Type in the Common section identifies the file's kind, and -1 comes back when it
        ' is absent, which fails both checks below.
        type_val = BasIniFunc.GetPrivateProfileInt("Common", "Module_Type", -1, OpenFileDialog1.FileName)
        ' Type 1 requires a type 1 file; any other selected type, including -1 from a frame
        ' selection, requires a type 2 file.
        If type = 1 Then
            If Not type_val = 1 Then
                MsgBox("Select setting file for SDI")
                Call ExitImportExport()
                Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor
            ' Each part of the file is sent in turn under the selected module's title.
            Call SendSDICommonSettingData(OpenFileDialog1.FileName, TitleName)
            Call SendSDIErrorSettingData(OpenFileDialog1.FileName, TitleName)
            Call SendSDIGPISettingData(OpenFileDialog1.FileName, TitleName)
            Call SendSDITimeSettingData(OpenFileDialog1.FileName, TitleName)
            Call SendSDILogModeData(OpenFileDialog1.FileName, TitleName)
            Cursor.Current = Cursors.Default
        Else
            If Not type_val = 2 Then
                MsgBox("Select setting file for TS")
                Call ExitImportExport()
                Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor
            Call SendTSCommonSettingData(OpenFileDialog1.FileName, TitleName)
            Threading.Thread.Sleep(200)    'TS power on process is longer than SDI power on. So need to wait for TS power ON.
            Call SendTSExpertSettingData(OpenFileDialog1.FileName, TitleName)
            Threading.Thread.Sleep(200)
            Call SendTSErrorSettingData(OpenFileDialog1.FileName, TitleName)
            Threading.Thread.Sleep(200)
            Call SendTSGPISettingData(OpenFileDialog1.FileName, TitleName)
            Threading.Thread.Sleep(200)
            Call SendTSTimeSettingData(OpenFileDialog1.FileName, TitleName)
            Cursor.Current = Cursors.Default
        End If
        Call ExitImportExport()
    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        With SaveFileDialog1
            .Filter = "INI file(*.ini)|*.ini|All file(*.*)|*.*"
            .DefaultExt = ".ini"
        End With

        Dim res As DialogResult
        res = SaveFileDialog1.ShowDialog()
        If Not res = Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor

        Dim type As Integer
        Dim TitleName As String = ""
        Call ExecuteSocketMain(type, TitleName)
        Call InitImportExport(TitleName)

        ' Deleting first means the file holds only the values written now, with no keys left from
        ' an older file.
        If IO.File.Exists(SaveFileDialog1.FileName) Then
            IO.File.Delete(SaveFileDialog1.FileName)
        End If
        ' Type -1 from a frame selection falls into the second branch.
        If type = 1 Then
            Call SaveSDICommonSettingData(SaveFileDialog1.FileName)
            Call SaveSDIErrorSettingData(SaveFileDialog1.FileName)
            Call SaveSDIGPISettingData(SaveFileDialog1.FileName)
            Call SaveSDITimeSettingData(SaveFileDialog1.FileName)
            Call SaveSDILogModeData(SaveFileDialog1.FileName)
        Else
            Call SaveTSCommonSettingData(SaveFileDialog1.FileName)
            Call SaveTSErrorSettingData(SaveFileDialog1.FileName)
            Call SaveTSExpertSettingData(SaveFileDialog1.FileName)
            Call SaveTSGPISettingData(SaveFileDialog1.FileName)
            Call SaveTSTimeSettingData(SaveFileDialog1.FileName)
        End If
        Call ExitImportExport()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Removes a module's section from both copies of the type's INI file. Passing Nothing for both
    ''' key and value asks the Windows profile API to delete the whole section.
    ''' </summary>
    Private Sub DeleteModuleIniSetting(ByVal type As Integer, ByRef SectionName As String)
        Dim ini_file As String = System.Windows.Forms.Application.UserAppDataPath
        Dim idx As Integer = ini_file.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
        idx = ini_file.LastIndexOf(System.IO.Path.DirectorySeparatorChar, idx - 1)
        ini_file = ini_file.Substring(0, idx + 1) & "Changeover Switcher GUI" & "\"
        If type = 1 Then  'SDI
            ini_file = ini_file & "80SDICS.ini"
        Else              'TS
            ini_file = ini_file & "UFM-80TSCS.ini"
        End If

        BasIniFunc.WritePrivateProfileString(SectionName, Nothing, Nothing, ini_file)

        ini_file = Me.GetAppPath() + "\"

        If type = 1 Then  'SDI
            ini_file = ini_file & "80SDICS.ini"
        Else              'TS
            ini_file = ini_file & "UFM-80TSCS.ini"
        End If

        BasIniFunc.WritePrivateProfileString(SectionName, Nothing, Nothing, ini_file)
    End Sub

    ''' <summary>
    ''' Directory of the running assembly, used as the second INI location.
    ''' </summary>
    Public Function GetAppPath() As String
        Return IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function
End Class
