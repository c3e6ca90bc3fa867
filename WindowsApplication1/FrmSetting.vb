' Settings dialog that mirrors a device's configuration. InitGUI reads the shared Data_Byte array
' from index 1040 upward, clamps the values and loads them into the controls. UpdateInitData
' writes the control states back into Init_Byte, and MakeUpdateCommands turns those into
' "SETUP,index,value" lines that SendStringDataMain sends. Every Init_Byte index n used here pairs
' with Data_Byte index n + 1024; for example, Init_Byte(42) and Data_Byte(1066) both hold the low
' byte of the auto-return time. FirstOutput1 carries the last loaded or saved Output1 choice
' between calls so that switching bypass on can restore it.
Imports VB = Microsoft.VisualBasic
Public Class FrmSetting
    ''' <summary>
    ''' Holds 0 for IN1 and 1 for IN2. InitGUI and UpdateInitData set it, and
    ''' BypassMode_ON_CheckedChanged reads it to restore the Output1 radio button.
    ''' </summary>
    Dim FirstOutput1 As Integer
    ''' <summary>
    ''' Format codes 11 to 13 have no FormatMode list entry, so the list index skips them and codes
    ''' above 13 sit FORMAT_APPEND_VALUE places lower in the list.
    ''' </summary>
    Private Const FORMAT_1080_25PSF As Integer = 11
    Private Const FORMAT_1080_2997PSF As Integer = 12
    Private Const FORMAT_1080_30PSF As Integer = 13

    '送られてくるデータから除算した値です。
    Private Const FORMAT_APPEND_VALUE As Integer = 3

    ''' <summary>
    ''' The controls are filled from Data_Byte each time the form loads.
    ''' </summary>
    Private Sub FrmSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call InitGUI()

    End Sub

    ''' <summary>
    ''' Reads Data_Byte and fills every control. It also runs again after a reset, so it must set
    ''' each control explicitly rather than rely on designer defaults.
    ''' </summary>
    Private Sub InitGUI()
        ' Each combo box gets a valid selection first. The data-driven SelectedIndex assignments
        ' below are not clamped, so a byte beyond a list's item count makes the setter throw
        ' ArgumentOutOfRangeException.
        FormatMode.SelectedIndex = 0
        ReferenceSelect.SelectedIndex = 0
        DelayDetectSelect.SelectedIndex = 0
        AudioMode.SelectedIndex = 0

        ' The shared flag stays 0 while the controls are being populated and becomes 1 only after
        ' the last control is set.
        Setting_Init_OK = 0

        '-------------------------------------------
        ' Function Mode
        '-------------------------------------------
        If Data_Byte(1040) = 0 Then
            FunctionMode_Auto.Checked = True
        Else
            FunctionMode_Manual.Checked = True
        End If

        ''Auto Mode Select
        AutoModeSelect.SelectedIndex = Data_Byte(1041)

        ''Bypass Mode
        If Data_Byte(1124) <> 0 Then                              ''OFF
            BypassMode_OFF.Checked = True
            Output1Select_IN1.Enabled = True
            Output1Select_IN2.Enabled = True

        Else                                                    ''ON
            BypassMode_ON.Checked = True
            Output1Select_IN1.Enabled = False
            Output1Select_IN2.Enabled = False
        End If

        ''Auto Return
        If Data_Byte(1065) = 0 Then                               ''ON
            AutoReturn_Mode_ON.Checked = True
        Else                                                    ''OFF
            AutoReturn_Mode_OFF.Checked = True
        End If

        If Data_Byte(1068) = 0 Then                               ''IN1
            AutoReturn_ParityIN_IN1.Checked = True
        Else                                                    ''IN2
            AutoReturn_ParityIN_IN2.Checked = True
        End If

        Dim TempWord As Integer
        ' The value is a little-endian 16-bit word with its low byte at 1066. For example, bytes
        ' 44 and 1 give 1*256+44 = 300. It is clamped to 1..600 before it reaches the control.
        TempWord = (CInt(Data_Byte(1067)) * 256) + Data_Byte(1066)
        If TempWord < 1 Then TempWord = 1
        If TempWord > 600 Then TempWord = 600

        AutoReturn_Time.Value = TempWord

        ''Output1 Select
        If Data_Byte(1122) = 0 Then                               ''IN1
            Output1Select_IN1.Checked = True
            FirstOutput1 = 0
        Else                                                    ''IN2
            Output1Select_IN2.Checked = True
            FirstOutput1 = 1
        End If

        ''Output2 Select
        If Data_Byte(1123) = 0 Then                               ''IN1
            Output2Select_IN1.Checked = True
        ElseIf Data_Byte(1123) = 1 Then                           ''IN2
            Output2Select_IN2.Checked = True
        ElseIf Data_Byte(1123) = 2 Then                           ''OUT1
            Output2Select_OUT1.Checked = True
        End If

        ''Delay Time Input1 Frame
        Dim DelayTimeInput1Frame As Integer
        ' The frame delay is clamped to 1..21, so a zero byte shows as 1.
        DelayTimeInput1Frame = Data_Byte(1042)                            ''1 to 21
        If (DelayTimeInput1Frame < 1) Then DelayTimeInput1Frame = 1
        If (DelayTimeInput1Frame > 21) Then DelayTimeInput1Frame = 21


        DelayTime_Input1_Frame.Value = DelayTimeInput1Frame

        ''Delay Time Input2 Frame
        Dim DelayTimeInput2Frame As Integer
        DelayTimeInput2Frame = Data_Byte(1043)                            ''1 to 21
        If (DelayTimeInput2Frame < 1) Then DelayTimeInput2Frame = 1
        If (DelayTimeInput2Frame > 21) Then DelayTimeInput2Frame = 21

        DelayTime_Input2_Frame.Value = DelayTimeInput2Frame

        ''Delay Time Input1 Line
        Dim DelayTimeInput1Line As Integer
        ' Little-endian word at 1044/1045, clamped to 20..1125.
        DelayTimeInput1Line = (CInt(Data_Byte(1045)) * 256) + Data_Byte(1044)
        If (DelayTimeInput1Line < 20) Then DelayTimeInput1Line = 20
        If (DelayTimeInput1Line > 1125) Then DelayTimeInput1Line = 1125

        DelayTime_Input1_Line.Value = DelayTimeInput1Line

        ''Delay Time Input2 Line
        Dim DelayTimeInput2Line As Integer
        DelayTimeInput2Line = (CInt(Data_Byte(1047)) * 256) + Data_Byte(1046)
        If (DelayTimeInput2Line < 20) Then DelayTimeInput2Line = 20
        If (DelayTimeInput2Line > 1125) Then DelayTimeInput2Line = 1125

        DelayTime_Input2_Line.Value = DelayTimeInput2Line

        ''Format Mode(CC) / Format Mode(Arrival)

        Dim TempByte As Byte

        ' Codes 0..10 map straight to the list index, and codes above 13 move down by 3. Codes
        ' 11..13 fall back to index 0. For example, code 14 gives index 11 and code 12 gives index
        ' 0.
        TempByte = Data_Byte(1048)
        If TempByte < FORMAT_1080_25PSF Then
            FormatMode.SelectedIndex = TempByte
        ElseIf TempByte > FORMAT_1080_30PSF Then
            FormatMode.SelectedIndex = TempByte - FORMAT_APPEND_VALUE
        Else
            FormatMode.SelectedIndex = 0
        End If

        ''Format Mode Detect Time
        Dim FormatModeDetectTime As Integer
        ' There is no clamp here. A byte outside the NumericUpDown's Minimum..Maximum makes the
        ' Value setter throw.
        FormatModeDetectTime = Data_Byte(1049)
        FormatMode_DetectTime.Value = FormatModeDetectTime

        ''Audio Reference Select
        ReferenceSelect.SelectedIndex = Data_Byte(1054)

        ''Delay Detect Select
        DelayDetectSelect.SelectedIndex = Data_Byte(1062)

        ''Priority Error Switch
        If Data_Byte(1069) = 0 Then
            PriorityErrorSwitch_Video.Checked = True
        Else
            PriorityErrorSwitch_Audio.Checked = True
        End If

        ''Audio Mode(CC) / Audio Mode(Arrival)
        AudioMode.SelectedIndex = Data_Byte(1050)


        ''Audio Mode Detect Time
        Dim AudioModeDetectTime As Integer
        ' There is no clamp here either, so the same out-of-range throw applies.
        AudioModeDetectTime = Data_Byte(1051)
        AudioMode_DetectTime.Value = AudioModeDetectTime

        ''Audio Mode SRC
        If Data_Byte(1052) = 0 Then
            AudioMode_SRC_ON.Checked = True
        Else
            AudioMode_SRC_OFF.Checked = True
        End If

        ''Audio Mode Fader
        If Data_Byte(1053) = 0 Then
            AudioMode_Fader_ON.Checked = True
        Else
            AudioMode_Fader_OFF.Checked = True
        End If

        ''FS Mode
        If Data_Byte(1063) = 0 Then
            FS_ON.Checked = True
        Else
            FS_OFF.Checked = True
        End If

        ''SW Delay Mode
        If Data_Byte(1064) = 0 Then
            SWDelayMode_Normal.Checked = True
        Else
            SWDelayMode_Fast.Checked = True
        End If

        ''Error Output Mode Mode
        If Data_Byte(1055) = 0 Then
            ErrorOutputMode_Mode_Freeze.Checked = True
        Else
            ErrorOutputMode_Mode_Color.Checked = True
        End If

        ''Error Output Mode Color Y / Cb / Cr
        Dim ColorY As Integer
        ' Each colour component is a little-endian word clamped to 4..1019. The same rule applies
        ' to Cb at 1058/1059 and to Cr at 1060/1061.
        ColorY = (CInt(Data_Byte(1057)) * 256) + Data_Byte(1056)
        If (ColorY < 4) Then ColorY = 4
        If (ColorY > 1019) Then ColorY = 1019

        Dim ColorCb As Integer
        ColorCb = (CInt(Data_Byte(1059)) * 256) + Data_Byte(1058)
        If (ColorCb < 4) Then ColorCb = 4
        If (ColorCb > 1019) Then ColorCb = 1019

        Dim ColorCr As Integer
        ColorCr = (CInt(Data_Byte(1061)) * 256) + Data_Byte(1060)
        If (ColorCr < 4) Then ColorCr = 4
        If (ColorCr > 1019) Then ColorCr = 1019

        ErrorOutputMode_Color_Y.Value = ColorY
        ErrorOutputMode_Color_Cb.Value = ColorCb
        ErrorOutputMode_Color_Cr.Value = ColorCr

        ' Raised only after every control holds device data, so an exception above leaves it at 0.
        Setting_Init_OK = 1
    End Sub

    Private Sub Setting_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' A modal dialog is only hidden by its close anyway; cancelling it would leave its owner
        ' disabled under Mono.
        If Me.Modal Then Exit Sub
        ' A non-modal close is cancelled and the form is hidden instead, so the same instance and
        ' its control states survive for the next Show.
        e.Cancel = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Copies the controls into Init_Byte, then builds and sends the full command block before
    ''' closing. Close only hides the form when it is non-modal.
    ''' </summary>
    Private Sub Btn_Setting_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Setting_OK.Click
        ' データの更新
        Call UpdateInitData()
        Dim stCommands As String
        stCommands = MakeUpdateCommands()
        Call SendStringDataMain(stCommands, WindowName)

        Close()

    End Sub
    ''' <summary>
    ''' Same sequence as OK, except the dialog stays open.
    ''' </summary>
    Private Sub Btn_Setting_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Setting_Apply.Click

        'データの更新
        Call UpdateInitData()

        Dim stCommands As String
        stCommands = MakeUpdateCommands()
        Call SendStringDataMain(stCommands, WindowName)

    End Sub

    Private Sub Btn_Setting_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Setting_Cancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Asks for confirmation with No as the default button. It then sends SETTING_INIT, waits and
    ''' reloads the controls from Data_Byte.
    ''' </summary>
    Private Sub Btn_Init_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Init.Click
        Dim ResultButton As Windows.Forms.DialogResult

        '-------------------------------------------
        'マルチランゲージ対応(日本語・英語)
        '-------------------------------------------
        Dim stMultiLanguage(1) As String
        stMultiLanguage(0) = "Settingの全ての設定を初期化しますか?"
        stMultiLanguage(1) = "Are you sure you want to reset all settings on the Setting screen?"
        ResultButton = MsgBoxMultiLanguage(stMultiLanguage, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
        If ResultButton = Windows.Forms.DialogResult.No Then Exit Sub

        ' Lets pending window messages run, such as repainting the area under the closed message
        ' box, before the blocking send and sleep.
        Application.DoEvents()

        Dim stCommands As String
        stCommands = "SETTING_INIT" + vbCrLf
        Call SendStringDataMain(stCommands, WindowName)

        ' A fixed 200 ms pause on the UI thread. InitGUI shows whatever Data_Byte holds after it,
        ' even if the device's reply has not yet arrived.
        System.Threading.Thread.Sleep(200) '全データが反映されるまで待つ

        Call InitGUI()

    End Sub

    ''' <summary>
    ''' The inverse of InitGUI. Each control is written to Init_Byte at its Data_Byte index minus
    ''' 1024. Data_Byte itself is not touched.
    ''' </summary>
    Private Sub UpdateInitData()
        '-------------------------------------------
        ' Function Mode
        '-------------------------------------------
        ''FunctionMode
        If FunctionMode_Auto.Checked = True Then
            Init_Byte(16) = 0
        Else
            Init_Byte(16) = 1
        End If

        ''Auto Mode Select
        Init_Byte(17) = AutoModeSelect.SelectedIndex

        ''Bypass Mode
        If BypassMode_ON.Checked = True Then
            Init_Byte(100) = 0
        Else
            Init_Byte(100) = 1
        End If

        ''AutoReturn Mode
        If AutoReturn_Mode_ON.Checked = True Then
            Init_Byte(41) = 0
        Else
            Init_Byte(41) = 1
        End If

        ''AutoReturn In Parity
        If AutoReturn_ParityIN_IN1.Checked = True Then
            Init_Byte(44) = 0
        Else
            Init_Byte(44) = 1
        End If

        ''AutoReturn Time
        Init_Byte(42) = (AutoReturn_Time.Value) And &HFF
        Init_Byte(43) = ((AutoReturn_Time.Value) And &HFF00) >> 8

        ''Output1 Select
        If Output1Select_IN1.Checked = True Then
            Init_Byte(98) = 0
            ' FirstOutput1 follows the saved choice, so bypass ON later restores this selection.
            FirstOutput1 = 0
        Else
            Init_Byte(98) = 1
            FirstOutput1 = 1
        End If

        ''Output2 Select
        If Output2Select_IN1.Checked = True Then
            Init_Byte(99) = 0
        ElseIf Output2Select_IN2.Checked = True Then
            Init_Byte(99) = 1
        ElseIf Output2Select_OUT1.Checked = True Then
            Init_Byte(99) = 2
        End If

        ''Delay Time Input1 Frame
        Init_Byte(18) = DelayTime_Input1_Frame.Value

        ''Delay Time Input2 Frame
        Init_Byte(19) = DelayTime_Input2_Frame.Value

        ''Delay Time Input1 Line
        Init_Byte(20) = (DelayTime_Input1_Line.Value) And &HFF
        Init_Byte(21) = ((DelayTime_Input1_Line.Value) And &HFF00) >> 8

        ''Delay Time Input2 Line
        Init_Byte(22) = (DelayTime_Input2_Line.Value) And &HFF
        Init_Byte(23) = ((DelayTime_Input2_Line.Value) And &HFF00) >> 8

        ''Format Mode(CC) / Format Mode(Arrival)
        If FormatMode.SelectedIndex < FORMAT_1080_25PSF Then
            Init_Byte(24) = FormatMode.SelectedIndex
        Else
            Init_Byte(24) = FormatMode.SelectedIndex + FORMAT_APPEND_VALUE
        End If

        ''Format Mode Detect Time
        Init_Byte(25) = FormatMode_DetectTime.Value

        ''Audio Reference Select
        Init_Byte(30) = ReferenceSelect.SelectedIndex

        ''Delay Detect Select
        Init_Byte(38) = DelayDetectSelect.SelectedIndex

        ''Priority Error Switch
        If PriorityErrorSwitch_Video.Checked = True Then
            Init_Byte(45) = 0   '動画優先
        Else
            Init_Byte(45) = 1   '音声優先
        End If

        ''Audio Mode(CC) / Audio Mode(Arrival)
        Init_Byte(26) = AudioMode.SelectedIndex

        ''Audio Mode Detect Time
        Init_Byte(27) = AudioMode_DetectTime.Value

        ''Audio Mode SRC
        If AudioMode_SRC_ON.Checked = True Then
            Init_Byte(28) = 0
        Else
            Init_Byte(28) = 1
        End If

        ''Audio Mode Fader
        If AudioMode_Fader_ON.Checked = True Then
            Init_Byte(29) = 0
        Else
            Init_Byte(29) = 1
        End If

        ''FS Mode
        If FS_ON.Checked = True Then
            Init_Byte(39) = 0
        Else
            Init_Byte(39) = 1
        End If

        ''SW Delay Mode
        If SWDelayMode_Normal.Checked = True Then
            Init_Byte(40) = 0
        Else
            Init_Byte(40) = 1
        End If

        ''Error Output Mode Mode
        If ErrorOutputMode_Mode_Freeze.Checked = True Then
            Init_Byte(31) = 0
        Else
            Init_Byte(31) = 1
        End If

        ''Error Output Mode Color Y
        Init_Byte(32) = (ErrorOutputMode_Color_Y.Value) And &HFF
        Init_Byte(33) = ((ErrorOutputMode_Color_Y.Value) And &HFF00) >> 8

        ''Error Output Mode Color Cb
        Init_Byte(34) = (ErrorOutputMode_Color_Cb.Value) And &HFF
        Init_Byte(35) = ((ErrorOutputMode_Color_Cb.Value) And &HFF00) >> 8

        ''Error Output Mode Color Cr
        Init_Byte(36) = (ErrorOutputMode_Color_Cr.Value) And &HFF
        Init_Byte(37) = ((ErrorOutputMode_Color_Cr.Value) And &HFF00) >> 8
    End Sub

    ' 送信するバイトデータをもとに、コマンドを作成する
    Private Function MakeUpdateCommands() As String
        ' Builds one CRLF-terminated "SETUP,index,value" line per byte, with the index and value
        ' in decimal, for example "SETUP,42,44".
        Dim stCommands As String = ""

        Dim ByteIndex As Integer
        ' &H10 to &H2D covers indices 16..45 inclusive, which gives 30 lines and every setting
        ' except Output1, Output2 and bypass.
        For ByteIndex = &H10 To &H2D
            stCommands &= "SETUP," + ByteIndex.ToString + "," + Init_Byte(ByteIndex).ToString + vbCrLf
        Next

        'マニュアル時処理
        If Init_Byte(100) <> 0 Then 'マニュアル
            ' The Output1 line is sent only when bypass is OFF, and it goes before the bypass line
            ' itself.
            stCommands &= "SETUP,98," + Init_Byte(98).ToString + vbCrLf
        End If

        ' Output2 and the bypass mode are always sent last, in this order.
        stCommands &= "SETUP,99," + Init_Byte(99).ToString + vbCrLf

        stCommands &= "SETUP,100," + Init_Byte(100).ToString + vbCrLf


        Return stCommands
    End Function

    ''' <summary>
    ''' Sends LOG_RESET only after a Yes/No confirmation whose default button is No.
    ''' </summary>
    Private Sub Btn_LOG_Memory_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LOG_Memory_Clear.Click
        Dim ResultButton As Windows.Forms.DialogResult


        '-------------------------------------------
        'マルチランゲージ対応(日本語・英語)
        '-------------------------------------------
        Dim stMultiLanguage(1) As String
        stMultiLanguage(0) = "ログをクリアします。よろしいですか？"
        stMultiLanguage(1) = "Are you sure you want to clear the logs?"
        ResultButton = MsgBoxMultiLanguage(stMultiLanguage, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
        If ResultButton = Windows.Forms.DialogResult.No Then Exit Sub

        Call SendStringDataMain("LOG_RESET" + vbCrLf, WindowName)
    End Sub

    ''' <summary>
    ''' Runs whenever BypassMode_ON's checked state changes, not only when it becomes checked. Each
    ''' time, it restores the Output1 radio button from FirstOutput1 and disables both Output1
    ''' buttons.
    ''' </summary>
    Private Sub BypassMode_ON_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BypassMode_ON.CheckedChanged
        If FirstOutput1 = 0 Then
            Output1Select_IN1.Checked = True
        Else
            Output1Select_IN2.Checked = True
        End If
        Output1Select_IN1.Enabled = False
        Output1Select_IN2.Enabled = False


    End Sub

    ''' <summary>
    ''' Only re-enables the Output1 buttons. The current Output1 selection is left as it is.
    ''' </summary>
    Private Sub BypassMode_OFF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BypassMode_OFF.CheckedChanged
        Output1Select_IN1.Enabled = True
        Output1Select_IN2.Enabled = True

    End Sub
End Class
