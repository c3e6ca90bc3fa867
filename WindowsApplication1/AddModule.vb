Imports System.Net.Sockets
Imports System.Threading

Public Class AddModule

    Public IPAddress As String
    Public TypeVal As Integer
    ''' <summary>
    ''' Together with CurrentModuleIndex, this marks the one entry the duplicate checks skip. Both
    ''' start at 0, so frame 0, module 0 is skipped unless the caller sets other indices.
    ''' </summary>
    Public CurrentFrameIndex As Integer
    Public CurrentModuleIndex As Integer
    ''' <summary>
    ''' Holds up to 2048 bytes and is shared by both reads in CheckModuleType.
    ''' </summary>
    Private ReceiveBuffer(2047) As Byte
    ''' <summary>
    ''' Created once per form instance and closed at the end of CheckModuleType.
    ''' </summary>
    Private objSck As New TcpClient
    Private objStm As NetworkStream
    ''' <summary>
    ''' Fills the type list and the four address boxes from a dotted address. Each part runs from
    ''' just after one dot to the next dot, and the last part runs to the end of the string.
    ''' </summary>
    Public Sub setParameters(ByVal type As Integer, ByVal ipaddress As String)
        ' Type is 1-based, the reverse of the mapping in Button_OK_Click.
        ComboBox_ModuleType.SelectedIndex = type - 1

        Dim index1 As Integer
        Dim index2 As Integer

        index1 = 0
        index2 = ipaddress.IndexOf(".")

        Dim Str_P1 As String
        Dim Int_P1 As Integer
        Dim Flag_P1 As Boolean
        Str_P1 = ipaddress.Substring(index1, index2 - index1)
        ' A part that does not parse sets its box to 0 and stops, leaving the later boxes at their
        ' earlier values.
        Flag_P1 = Int32.TryParse(Str_P1, Int_P1)
        nudIP1.Value = Int_P1

        If Flag_P1 = False Then
            Exit Sub
        End If

        index1 = index2 + 1
        ' If the string has too few dots, IndexOf returns -1, so the length passed to Substring
        ' goes negative and Substring throws.
        index2 = ipaddress.IndexOf(".", index1)

        Dim Str_P2 As String
        Dim Int_P2 As Integer
        Dim Flag_P2 As Boolean
        Str_P2 = ipaddress.Substring(index1, index2 - index1)
        Flag_P2 = Int32.TryParse(Str_P2, Int_P2)
        nudIP2.Value = Int_P2

        If Flag_P2 = False Then
            Exit Sub
        End If

        index1 = index2 + 1
        index2 = ipaddress.IndexOf(".", index1)

        Dim Str_P3 As String
        Dim Int_P3 As Integer
        Dim Flag_P3 As Boolean
        Str_P3 = ipaddress.Substring(index1, index2 - index1)
        Flag_P3 = Int32.TryParse(Str_P3, Int_P3)
        nudIP3.Value = Int_P3

        If Flag_P3 = False Then
            Exit Sub
        End If

        index1 = index2 + 1
        index2 = ipaddress.Length

        Dim Str_P4 As String
        Dim Int_P4 As Integer
        Dim Flag_P4 As Boolean
        Str_P4 = ipaddress.Substring(index1, index2 - index1)
        Flag_P4 = Int32.TryParse(Str_P4, Int_P4)
        nudIP4.Value = Int_P4

        If Flag_P4 = False Then
            Exit Sub
        End If
    End Sub

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click

        ' An empty name is rejected before any address is built or compared.
        If tbModuleName.Text.Length = 0 Then

            Dim messages_py(1) As String
            messages_py(0) = "モジュール名を入力してください"
            messages_py(1) = "Please enter the module name."
            MsgBoxMultiLanguage(messages_py, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        Me.IPAddress = nudIP1.Value.ToString + "." + nudIP2.Value.ToString + "." + nudIP3.Value.ToString + "." + nudIP4.Value.ToString

        '★★★★★　追加時にチェック：登録済み名称が使われていればチェック★★★★★
        '★★★★★　追加時にチェック：登録済みIPアドレスが使われていればチェック★★★★★

        Dim NowADDModuleName As String
        Dim NowADDModuleIP As String

        Dim IndexOfFrame As Integer
        Dim IndexOfModule As Integer

        NowADDModuleName = tbModuleName.Text
        NowADDModuleIP = IPAddress

        ' Every module of every frame is compared, checking its name first and then its address.
        ' The first match shows a message and stops, so the dialog stays open.
        For IndexOfFrame = 0 To BasStart_Main.MainForm.FrameInfos.Count - 1
            ' Frames with no module list are skipped.
            If Not (BasStart_Main.MainForm.FrameInfos(IndexOfFrame).modules Is Nothing) Then
                For IndexOfModule = 0 To BasStart_Main.MainForm.FrameInfos(IndexOfFrame).modules.Count - 1
                    ' Skips the entry being edited, so a module keeps its own name and address
                    ' without tripping the duplicate checks.
                    If (IndexOfFrame = Me.CurrentFrameIndex) And (IndexOfModule = Me.CurrentModuleIndex) Then

                    Else

                        If NowADDModuleName = BasStart_Main.MainForm.FrameInfos(IndexOfFrame).modules(IndexOfModule).name Then

                            Dim messages_py(1) As String
                            messages_py(0) = "指定されたモジュール名は登録済みです。別のモジュール名を入力してください"
                            messages_py(1) = "This module name is already in use. Please choose another one."
                            MsgBoxMultiLanguage(messages_py, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                            Exit Sub
                        End If

                        If NowADDModuleIP = BasStart_Main.MainForm.FrameInfos(IndexOfFrame).modules(IndexOfModule).IPAddress Then
                            Dim messages_py(1) As String
                            messages_py(0) = "指定されたIPアドレスは登録済みです。別のIPアドレスを入力してください"
                            messages_py(1) = "This IP address is already in use. Please choose another one."
                            MsgBoxMultiLanguage(messages_py, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                            Exit Sub
                        End If


                    End If

                Next
            End If
        Next

        ' Maps the list position back to a 1-based type: SDI gives 1, TS gives 2, and no selection
        ' gives 0.
        Me.TypeVal = ComboBox_ModuleType.SelectedIndex + 1

        ' The caller of ShowDialog reads this result and then picks up IPAddress and TypeVal.
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        ' Cancel leaves TypeVal as it was. IPAddress may still hold a value from an earlier
        ' rejected OK.
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AddModule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Connects to port 8210 at the given address and reads up to two chunks, keeping only the
    ''' second. It returns the byte at offset 1917 when that chunk starts with "DATA".
    ''' </summary>
    Private Function CheckModuleType(ByVal IPAddress As String) As Integer

        Dim ModuleType As Integer

        ' Returned unchanged when nothing arrives within the waits or the header does not match.
        ModuleType = 0       '0は不明

        ' If the connection fails, the exception leaves this function before the close calls below
        ' run.
        objSck.Connect(IPAddress, 8210)
        objStm = objSck.GetStream


        ' Waits half a second so the device can send data before Available is checked.
        Thread.Sleep(500)
        If objSck.Available > 0 Then

            ' The contents of this first chunk are not examined.
            objStm.Read(ReceiveBuffer, 0, 2048)

            Thread.Sleep(10)

            If objSck.Available > 0 Then
                ' The second read overwrites the buffer from the start, so only this chunk is
                ' checked.
                Dim BytesRead As Integer = objStm.Read(ReceiveBuffer, 0, 2048)

                ' Only the length test short-circuits, and the four letter tests are all
                ' evaluated. For example, a 2048-byte read starting with "DATA" returns the byte
                ' value at offset 1917, which is in the range 0 to 255.
                If BytesRead > 1917 AndAlso ReceiveBuffer(0) = Asc("D") And ReceiveBuffer(1) = Asc("A") And ReceiveBuffer(2) = Asc("T") And ReceiveBuffer(3) = Asc("A") Then
                    ' Reads offset 1917, which falls inside the 2048-byte buffer.
                    ModuleType = ReceiveBuffer(1916 + 1)
                End If

            End If
        End If

        ' Closes the stream and then the client, whether or not a type was found.
        objStm.Close()
        objSck.Close()

        Return ModuleType
    End Function

End Class
