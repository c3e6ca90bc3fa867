' Lays out one child form per entry in watchModuleInfos as a grid of 286 by 246 tiles when the
' form loads, using WatchSDI for Type 1 and WatchTS for any other Type, and handing each its IP
' address, module name and frame name. When the form is closed it closes each tile and looks up a
' window whose title is built from the matching entry. If no such window exists, it calls
' CheckAndKillProcess with "ModuleName(FrameName)". It then re-enables MainForm's frame and module
' buttons. watchModuleInfos must be set before Load runs.
Partial Public Class TileModules
    Public Structure WatchModuleInfo
        Public Type As Integer          'SDI or TS
        Public IPAddress As String
        Public ModuleName As String
        Public FrameName As String
    End Structure

    ''' <summary>
    ''' Array order sets each tile's grid position, and the same index i is used into this array
    ''' when the form closes.
    ''' </summary>
    Public watchModuleInfos() As WatchModuleInfo

    Private Sub TileModules_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns per row: Width/286 is rounded to an Integer, then one is subtracted, e.g. Width
        ' 1200 gives 4.196, which rounds to 4, leaving 3 columns; a result of 0 makes the Mod
        ' below fail.
        Dim maxNumPerRowOnTheBoard As Integer = Me.Width / 286 - 1
        Dim watchSDI As WatchSDI
        Dim watchTS As WatchTS

        For i As Integer = 0 To watchModuleInfos.Count - 1
            If watchModuleInfos(i).Type = 1 Then
                watchSDI = New WatchSDI()
                watchSDI.TopLevel = False
                ' With 3 columns, index 5 goes to column 5 Mod 3 = 2 and row Floor(5/3) = 1,
                ' giving the point (572, 246).
                watchSDI.Location = New System.Drawing.Point((i Mod maxNumPerRowOnTheBoard) * 286, Math.Floor(i / maxNumPerRowOnTheBoard) * 246)
                watchSDI.IPAddress = watchModuleInfos(i).IPAddress
                watchSDI.ModuleName = watchModuleInfos(i).ModuleName
                watchSDI.FrameName = watchModuleInfos(i).FrameName
                Me.Controls.Add(watchSDI)
                watchSDI.Show()
                watchSDI.BringToFront()
            Else
                watchTS = New WatchTS()
                watchTS.TopLevel = False
                watchTS.Location = New System.Drawing.Point((i Mod maxNumPerRowOnTheBoard) * 286, Math.Floor(i / maxNumPerRowOnTheBoard) * 246)
                watchTS.IPAddress = watchModuleInfos(i).IPAddress
                watchTS.ModuleName = watchModuleInfos(i).ModuleName
                watchTS.FrameName = watchModuleInfos(i).FrameName
                Me.Controls.Add(watchTS)
                watchTS.Show()
                watchTS.BringToFront()
            End If
        Next

        Me.BringToFront()
        Me.Activate()
    End Sub

    Private Sub TileModules_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Hide()
        ' The bound is read once, and each pass always acts on Controls item 0 while i walks
        ' watchModuleInfos.
        For i = 0 To Me.Controls.Count - 1
            Dim moduleGUIFormTitle As String
            Dim moduleGUIFormHwnd As IntPtr
            If watchModuleInfos(i).Type = 1 Then
                moduleGUIFormTitle = "80SDICS [" + watchModuleInfos(i).IPAddress + "] SDI Changeover Switcher GUI"
            Else
                moduleGUIFormTitle = "UFM-80TSCS  [" + watchModuleInfos(i).IPAddress + "]  TS Changeover Switcher GUI"
            End If

            If Me.Controls.Item(0).GetType() Is GetType(WatchSDI) Then
                Dim watchSDI As WatchSDI = Me.Controls.Item(0)
                watchSDI.Close()
            Else
                Dim watchTS As WatchTS = Me.Controls.Item(0)
                watchTS.Close()
            End If

            moduleGUIFormHwnd = FindWindow(vbNullString, moduleGUIFormTitle)
            ' A zero handle means FindWindow matched no window title.
            If moduleGUIFormHwnd = 0 Then
                Dim processName As String = watchModuleInfos(i).ModuleName + "(" + watchModuleInfos(i).FrameName + ")"
                CheckAndKillProcess(processName)
            End If
        Next
        MainForm.btnDelFrame.Enabled = True
        MainForm.btnAddFrame.Enabled = True
        MainForm.btnAddModule.Enabled = True
        MainForm.btnDelModule.Enabled = True
    End Sub
End Class
