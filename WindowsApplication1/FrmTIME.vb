' Shows and edits the device clock settings held in BasStart_Main. On load it fills the controls
' from the Data_Byte table and the Str_TimeView fields. On OK or Apply it turns them into text
' command lines sent through SendStringDataMain. A checkbox chooses between sending a fixed time
' with RTC_SET and turning on NTP with a server address and hour offset, and its CheckedChanged
' handler switches which group of controls is enabled. A separate button sends the PC's current
' time at once.
Option Compare Text
Option Explicit On

Public Class FrmTIME
    Private Sub TIME_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intDisplay As Integer
        Dim TimeNum As Integer

        Cmb_NTP_Offset.Items.Clear()

        ' A nonzero byte 1907 means NTP is on, and setting Checked raises
        ' cbSynchronizeWithNTP_CheckedChanged, which enables the NTP fields. When the box stays
        ' unchecked no event fires, so the else branch disables those fields directly.
        If (BasStart_Main.Data_Byte(1907) <> CByte(0)) Then
            cbSynchronizeWithNTP.Checked = True
        Else
            Cmb_NTP_Offset.Enabled = (False)
            nudIP1.Enabled = (False)
            nudIP2.Enabled = (False)
            nudIP3.Enabled = (False)
            nudIP4.Enabled = (False)
        End If

        ' The list is built in a fixed order, with +24H at index 0, 0H at index 24 and -24H at
        ' index 48, and the index arithmetic below relies on that order.
        For TimeNum = 24 To 1 Step -1
            Cmb_NTP_Offset.Items.Add("+" + TimeNum.ToString + _
                               "H")
        Next

        Cmb_NTP_Offset.Items.Add("0H")

        For TimeNum = -1 To -24 Step -1
            Cmb_NTP_Offset.Items.Add((TimeNum).ToString + "H")
        Next TimeNum

        intDisplay = BasStart_Main.Data_Byte(1908)

        If intDisplay > 48 Then
            intDisplay = 48
        End If
        ' Byte 1908 holds the offset plus 24, capped at 48 so the index stays within the 49
        ' entries. For example, 33 gives index 15, which is +9H, and 24 gives index 24, which is
        ' 0H.
        Cmb_NTP_Offset.SelectedIndex = 48 - (CInt(intDisplay))

        ' Each octet is capped at 255 before it is assigned, because a NumericUpDown throws when
        ' Value is set outside its Minimum to Maximum range.
        intDisplay = BasStart_Main.Data_Byte(1152)
        If intDisplay > 255 Then
            intDisplay = 255
        End If
        nudIP1.Value = intDisplay

        intDisplay = BasStart_Main.Data_Byte(1153)
        If intDisplay > 255 Then
            intDisplay = 255
        End If
        nudIP2.Value = intDisplay

        intDisplay = BasStart_Main.Data_Byte(1154)
        If intDisplay > 255 Then
            intDisplay = 255
        End If
        nudIP3.Value = intDisplay

        intDisplay = BasStart_Main.Data_Byte(1155)
        If intDisplay > 255 Then
            intDisplay = 255
        End If
        nudIP4.Value = intDisplay

        ' The joined string is converted using the current culture. A combination that does not
        ' parse, such as a zero day or month from the module's clock, leaves the picker as it is.
        Dim strDateTime As String = BasStart_Main.Str_TimeViewYear & _
                                           "/" & BasStart_Main.Str_TimeViewMonth & _
                                           "/" & BasStart_Main.Str_TimeViewDay & _
                                           " " & BasStart_Main.Str_TimeViewHour & _
                                           ":" & BasStart_Main.Str_TimeViewMinuts & _
                                           ":" & BasStart_Main.Str_TimeViewSecond
        If IsDate(strDateTime) Then dateTimeModule.Value = CDate(strDateTime)
    End Sub

    Private Sub TIME_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' A modal dialog is only hidden by its close anyway; cancelling it would leave its owner
        ' disabled under Mono.
        If Me.Modal Then Exit Sub
        ' Cancelling the close and hiding the form keeps this instance and its control values, so
        ' it can be shown again.
        e.Cancel = True
        Me.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim TimeChange As String

        ' The picker is set first so that its displayed Text, in whatever format the picker uses,
        ' becomes the payload. The RTC_SET line is sent whether or not the NTP checkbox is ticked.
        Me.dateTimeModule.Value = Now

        TimeChange = dateTimeModule.Text

        ' Date, space and time separators all become commas, so text shaped like Y/M/D h:m:s goes
        ' out as Y,M,D,h,m,s.
        TimeChange = TimeChange.Replace("/", ",")
        TimeChange = TimeChange.Replace(" ", ",")
        TimeChange = TimeChange.Replace(":", ",")

        SendStringDataMain("RTC_SET, " & TimeChange & _
                                vbNewLine, WindowName)

        ' The array holds the Japanese and English wording of the same message, and
        ' MsgBoxMultiLanguage is given both.
        MsgBoxMultiLanguage(New String() {"PCの時刻を取得しました", "Device time has been set to the PC time."}, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

    End Sub

    Private Sub Btn_TimeSet_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_TimeSet_OK.Click
        ' Sending happens before Close, and for a non-modal instance Close only hides the form
        ' through TIME_Closing.
        SendTimeSettings()
        Me.Close()
    End Sub

    Private Sub Btn_TimeSet_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_TimeSet_Apply.Click
        SendTimeSettings()
    End Sub

    ''' <summary>
    ''' Builds all command lines into one string so that a single SendStringDataMain call carries
    ''' them. Setting 251 is the NTP flag: it is sent as 0 together with a manual RTC_SET, or as 1
    ''' together with the server octets in settings 128 to 131 and the offset in 252.
    ''' </summary>
    Private Sub SendTimeSettings()
        Dim SendData As String

        If Not cbSynchronizeWithNTP.Checked Then
            Dim TimeChange As String

            TimeChange = dateTimeModule.Text.ToString

            TimeChange = TimeChange.Replace("/", ",")
            TimeChange = TimeChange.Replace(" ", ",")
            TimeChange = TimeChange.Replace(":", ",")

            SendData = "RTC_SET, " & TimeChange & vbNewLine

            SendData &= "SETUP,251," & "0" & vbNewLine
        Else
            SendData = "SETUP,251," & "1" & vbNewLine
            SendData = SendData & "SETUP,128," & nudIP1.Value.ToString & vbNewLine
            SendData = SendData & "SETUP,129," & nudIP2.Value.ToString & vbNewLine
            SendData = SendData & "SETUP,130," & nudIP3.Value.ToString & vbNewLine
            SendData = SendData & "SETUP,131," & nudIP4.Value.ToString & vbNewLine
            ' The offset goes out as the selected label text, for example +9H or 0H.
            SendData = SendData & "SETUP,252," & Cmb_NTP_Offset.SelectedItem & vbNewLine
        End If

        SendStringDataMain(SendData, WindowName)
    End Sub

    ''' <summary>
    ''' Closes without sending, so edits made since the last Apply are not transmitted. A hidden
    ''' instance still shows those edits when it is displayed again, since Load does not run a
    ''' second time.
    ''' </summary>
    Private Sub Btn_TimeSet_Cansel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_TimeSet_Cansel.Click
        Me.Close()
    End Sub

    Private Sub Btn_NTP_OFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cmb_NTP_Offset.Enabled = (False)
        Button1.Enabled = (True)
    End Sub

    Private Sub Txt_Time0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "."c Then
            e.Handled = True    '数字とバックスペースと.以外を無効にする
        End If
    End Sub

    Private Sub Txt_Time1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "."c Then
            e.Handled = True    '数字とバックスペースと.以外を無効にする
        End If
    End Sub

    Private Sub Txt_Time2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "."c Then
            e.Handled = True    '数字とバックスペースと.以外を無効にする
        End If
    End Sub

    Private Sub Txt_Time3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "."c Then
            e.Handled = True    '数字とバックスペースと.以外を無効にする
        End If
    End Sub

    Private Sub Txt_Time4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "."c Then
            e.Handled = True    '数字とバックスペースと.以外を無効にする
        End If
    End Sub

    Private Sub Txt_Time5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "."c Then
            e.Handled = True    '数字とバックスペースと.以外を無効にする
        End If
    End Sub

    Private Sub cbSynchronizeWithNTP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSynchronizeWithNTP.CheckedChanged
        ' NTP and manual time exclude each other: checking the box locks the picker and unlocks
        ' the offset and address fields, and unchecking it does the reverse.
        If cbSynchronizeWithNTP.Checked Then
            dateTimeModule.Enabled = (False)
            Cmb_NTP_Offset.Enabled = (True)
            nudIP1.Enabled = (True)
            nudIP2.Enabled = (True)
            nudIP3.Enabled = (True)
            nudIP4.Enabled = (True)
        Else
            dateTimeModule.Enabled = (True)
            Cmb_NTP_Offset.Enabled = (False)
            nudIP1.Enabled = (False)
            nudIP2.Enabled = (False)
            nudIP3.Enabled = (False)
            nudIP4.Enabled = (False)
        End If
    End Sub
End Class
