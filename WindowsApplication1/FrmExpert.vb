' Settings and status form for a device with two inputs, IN1 and IN2, whose values go out as text
' through SendStringDataMain together with WindowName. OK and Apply both send the string built by
' Exp_Set. OK and Cancel then call Close, but EXP_Closing turns that into a hide, so the instance
' and its control values survive between uses. Key filters limit the PID boxes to hex digits and
' the other numeric boxes to decimal digits. A polling timer drives ExpStatus, which turns three
' status bytes from BufStatus_CS5 into a formatted rate, and then InsErrCount. Paired ON/OFF
' handlers set the IN1_/IN2_ flags and enable or grey out their controls.
Option Compare Text

''' <summary>
''' フレームの初期化クラス.
''' </summary>
Partial Public Class FrmExpert

    ''' <summary>
    ''' フレームロード処理
    ''' </summary>
    Private Sub EXP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' Runs when the Load event fires, before the form is first shown; because closing only
        ' hides the form, later re-shows do not raise Load again.
        Call Exp_Init()

    End Sub

    ''' <summary>
    ''' クロースボタンを非表示に
    ''' </summary>
    Private Sub EXP_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
        Handles MyBase.Closing
        ' Cancelling the close and hiding keeps this instance alive; without it the form would be
        ' disposed and could not be shown again.
        e.Cancel = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' OK ボタン押下処理
    ''' </summary>
    Private Sub Btn_Exp_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Btn_Exp_OK.Click

        ' デバイスへ設定値を送信
        SendStringDataMain(Exp_Set(), WindowName)
        ' フォームを閉じる
        Me.Close()

    End Sub

    ''' <summary>
    ''' Apply ボタン押下処理
    ''' </summary>
    Private Sub Btn_Exp_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Btn_Exp_Apply.Click

        ' デバイスへ設定値を送信
        SendStringDataMain(Exp_Set(), WindowName)

    End Sub

    ''' <summary>
    ''' Cancel ボタン押下処理
    ''' </summary>
    ''' <remarks>キャンセルボタンクリック時処理</remarks>
    Private Sub Btn_Exp_Cansel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles Btn_Exp_Cansel.Click

        ' Nothing is sent to the device; the form is only hidden, so edits that were not applied
        ' stay in the controls.
        Me.Close()

    End Sub


    ''' <summary>
    ''' Allows hex input only: 0-9, a-f, A-F and backspace; any other key is marked handled and is
    ''' not inserted into the box.
    ''' </summary>
    Private Sub Txt_MarkPID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles Txt_MarkPID.KeyPress

        ' 数字(０～９)、(小文字)a～f、(大文字)Ａ～Ｆとバックスペースのみ
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack And _
            (e.KeyChar < "a"c Or e.KeyChar > "f"c) And _
            (e.KeyChar < "A"c Or e.KeyChar > "F"c) Then
            'それ以外の時は、イベントをキャンセルする
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same hex-only filter as Txt_MarkPID, applied to the other PID box.
    ''' </summary>
    Private Sub Txt_DelPID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles Txt_DelPID.KeyPress

        ' 数字(０～９)、(小文字)a～f、(大文字)Ａ～Ｆとバックスペースのみ
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack And _
            (e.KeyChar < "a"c Or e.KeyChar > "f"c) And _
            (e.KeyChar < "A"c Or e.KeyChar > "F"c) Then
            'それ以外の時は、イベントをキャンセルする
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Decimal digits and backspace only; other keys are dropped. The four threshold boxes below
    ''' use the same rule.
    ''' </summary>
    Private Sub Txt_DJ_Fil_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles Txt_DJ_Fil.KeyPress

        ' 数字(０～９)とバックスペースのみ
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack Then
            'それ以外の時は、イベントをキャンセルする
            e.Handled = True
        End If

    End Sub

    Private Sub Txt_IN1_Del_CntThrsh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles Txt_IN1_Del_CntThrsh.KeyPress

        ' 数字(０～９)とバックスペースのみ
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack Then
            'それ以外の時は、イベントをキャンセルする
            e.Handled = True
        End If

    End Sub
    Private Sub Txt_IN2_Del_CntThrsh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles Txt_IN2_Del_CntThrsh.KeyPress

        ' 数字(０～９)とバックスペースのみ
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack Then
            'それ以外の時は、イベントをキャンセルする
            e.Handled = True
        End If

    End Sub

    Private Sub Txt_IN1_Mark_CntThrsh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles Txt_IN1_Mark_CntThrsh.KeyPress

        ' 数字(０～９)とバックスペースのみ
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack Then
            'それ以外の時は、イベントをキャンセルする
            e.Handled = True
        End If

    End Sub
    Private Sub Txt_IN2_Mark_CntThrsh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles Txt_IN2_Mark_CntThrsh.KeyPress

        ' 数字(０～９)とバックスペースのみ
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack Then
            'それ以外の時は、イベントをキャンセルする
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' On each tick the status rate is refreshed first, then the error counts.
    ''' </summary>
    Private Sub Poling_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Poling_Timer.Tick

        Call ExpStatus()
        Call InsErrCount()

    End Sub

    ''' <summary>
    ''' Builds a 27 MHz tick count from status bytes 35, 36 and 37 and turns it into a rate.
    ''' Example: bytes 0, 16, 0 give 4096 ticks, 4096/27e6 s = 151.704 µs, and 1504/151.704 = 9.914.
    ''' </summary>
    Public Sub ExpStatus()

        Dim pcr_flg As Integer
        Dim Batrate As Double

        Dim pcr_int As Double
        Dim pcr_ext As Double
        Dim pcr_msb As Double
        Dim pcr As Double
        Dim pcr_ns As Double
        Dim pcr_m As Double
        Dim pcr_rate As String


        ' PCR値の計算(形式に注意)
        pcr_int = Val(BufStatus_CS5(0, 35))              '35:PCR_[7:0]
        ' Byte 36 is the high byte of the low 16 bits, so it is weighted by 256.
        pcr_ext = Val(BufStatus_CS5(0, 36)) * 256        '36:PCR_[15:8]
        ' If bit 7 of byte 37 is set, pcr_flg becomes 1 and only the low seven bits are scaled.
        ' For example, 0x81 gives (129-128)*65535/1000 = 65.535 ticks.
        If (BufStatus_CS5(0, 37) And &H80) = &H80 Then   '37:PCR_MSB
            pcr_msb = (Val(BufStatus_CS5(0, 37) - 128) * 65535) / 1000
            pcr_flg = 1
        Else
            pcr_msb = (Val(BufStatus_CS5(0, 37)) * 65535) / 1000
            pcr_flg = 0
        End If

        '27MHz クロック単位
        pcr = (pcr_int + pcr_ext + pcr_msb)
        pcr_ns = pcr * (1 / 27000000)
        pcr_m = pcr_ns * 1000000

        ' The numerator is 1632 (204 × 8) when IN1_PKT204H is set, otherwise 1504 (188 × 8). With
        ' 151.704 µs the 1632 branch gives about 10.758.
        If IN1_PKT204H Then
            ' If all three bytes are zero, pcr_m is 0 and this Double division yields infinity
            ' instead of throwing.
            Batrate = 1632 / pcr_m
        Else
            Batrate = 1504 / pcr_m
        End If

        ' Rounds to three decimals using the current culture's number format.
        pcr_rate = Format(Batrate, "0.000")

    End Sub
    Public Sub InsErrCount()

    End Sub

    ''' <summary>
    ''' Sets IN1_Del_On to 1, enables the PID and threshold groups and draws the count LED opaque
    ''' with a black border. The handler runs on every checked-state change, whether the box becomes
    ''' checked or unchecked.
    ''' </summary>
    Private Sub Chk_IN1_DelON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_IN1_DelON.CheckedChanged

        IN1_Del_On = 1
        Grp_IN1_Del_PID.Enabled = True
        Grp_IN1_Del_Tresh.Enabled = True
        Led_IN1_Del_Count.BackStyle = PowerPacks.BackStyle.Opaque
        Led_IN1_Del_Count.BorderColor = Color.Black

    End Sub

    ''' <summary>
    ''' Mirror of the ON handler: clears the flag, disables both groups and makes the LED
    ''' transparent with a light grey border.
    ''' </summary>
    Private Sub Chk_IN1_DelOFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_IN1_DelOFF.CheckedChanged

        IN1_Del_On = 0
        Grp_IN1_Del_PID.Enabled = False
        Grp_IN1_Del_Tresh.Enabled = False
        Led_IN1_Del_Count.BackStyle = PowerPacks.BackStyle.Transparent
        Led_IN1_Del_Count.BorderColor = Color.LightGray


    End Sub

    ''' <summary>
    ''' Same pattern as the IN1 delete pair, applied to the IN1 mark flag, its groups and its LED.
    ''' </summary>
    Private Sub Chk_IN1_MarkON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_IN1_MarkON.CheckedChanged

        IN1_Mark_On = 1
        Grp_IN1_Mark_PID.Enabled = True
        Grp_IN1_Mark_Tresh.Enabled = True
        Led_IN1_Mark_Count.BackStyle = PowerPacks.BackStyle.Opaque
        Led_IN1_Mark_Count.BorderColor = Color.Black
    End Sub

    Private Sub Chk_IN1_MarkOFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_IN1_MarkOFF.CheckedChanged

        IN1_Mark_On = 0
        Grp_IN1_Mark_PID.Enabled = False
        Grp_IN1_Mark_Tresh.Enabled = False
        Led_IN1_Mark_Count.BackStyle = PowerPacks.BackStyle.Transparent
        Led_IN1_Mark_Count.BorderColor = Color.LightGray

    End Sub

    ''' <summary>
    ''' Same pattern for IN2 delete; each input keeps its own flag, groups and LED.
    ''' </summary>
    Private Sub Chk_IN2_DelON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_IN2_DelON.CheckedChanged

        IN2_Del_On = 1
        Grp_IN2_Del_PID.Enabled = True
        Grp_IN2_Del_Tresh.Enabled = True

        Led_IN2_Del_Count.BackStyle = PowerPacks.BackStyle.Opaque
        Led_IN2_Del_Count.BorderColor = Color.Black


    End Sub

    Private Sub Chk_IN2_DelOFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_IN2_DelOFF.CheckedChanged

        IN2_Del_On = 0
        Grp_IN2_Del_PID.Enabled = False
        Grp_IN2_Del_Tresh.Enabled = False

        Led_IN2_Del_Count.BackStyle = PowerPacks.BackStyle.Transparent
        Led_IN2_Del_Count.BorderColor = Color.LightGray


    End Sub

    ''' <summary>
    ''' Same pattern for IN2 mark.
    ''' </summary>
    Private Sub Chk_IN2_MarkON_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_IN2_MarkON.CheckedChanged


        IN2_Mark_On = 1
        Grp_IN2_Mark_PID.Enabled = True
        Grp_IN2_Mark_Tresh.Enabled = True

        Led_IN2_Mark_Count.BackStyle = PowerPacks.BackStyle.Opaque
        Led_IN2_Mark_Count.BorderColor = Color.Black


    End Sub

    Private Sub Chk_IN2_MarkOFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_IN2_MarkOFF.CheckedChanged

        IN2_Mark_On = 0
        Grp_IN2_Mark_PID.Enabled = False
        Grp_IN2_Mark_Tresh.Enabled = False

        Led_IN2_Mark_Count.BackStyle = PowerPacks.BackStyle.Transparent
        Led_IN2_Mark_Count.BorderColor = Color.LightGray


    End Sub

    ''' <summary>
    ''' Sends a fixed CRLF-terminated reset command for IN1 directly, without Exp_Set and without
    ''' closing the form.
    ''' </summary>
    Private Sub Btn_IN1_CntReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_IN1_CntReset.Click
        SendStringDataMain("DJ_COUNT_RESET_IN1" + vbCrLf, WindowName)
    End Sub

    Private Sub Btn_IN2_CntReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_IN2_CntReset.Click


        ' IN2 counterpart of the IN1 reset; only the command text differs.
        SendStringDataMain("DJ_COUNT_RESET_IN2" + vbCrLf, WindowName)
    End Sub

End Class
