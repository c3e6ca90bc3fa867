''' <summary>
''' Edits the IP address, subnet mask and gateway settings kept in shared module state. On load it
''' rebuilds the mask and gateway as dotted strings from eight consecutive entries of
''' BufStatus_CS5_Other and shows them. The default check box swaps in fixed values and disables
''' slots 1 to 3; unchecking it restores slot 0's address, the mask, the gateway and the selected
''' slot. The slot radio buttons keep UserIP_Chk_NOW in step with the selection. OK copies the mask
''' and gateway text back to MY_SM and MY_GW, records DefaultIP_Set and calls INI_Write before
''' hiding the form.
''' </summary>
Public Class FrmIP
    '#########################################################
    ' Create  2011/01/12
    '#########################################################
    Private Sub FrmIP_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        IP.Txt_My_SM.Enabled = True
        IP.Txt_My_GW.Enabled = True

        'サブネットマスクの取得
        Dim i As Integer
        Dim Bufc As String = ""
        Dim BufCnt As String = ""

        ' Cleared first because MY_SM is shared state and the loop only appends to it.
        MY_SM = ""
        For i = 0 To 3
            Bufc = BufStatus_CS5_Other(1095 + i)   'サブネットマスク
            If i <> 3 Then
                MY_SM = MY_SM & Bufc & "."
            Else
                MY_SM = MY_SM & Bufc
            End If
        Next

        MY_GW = ""
        For i = 0 To 3
            ' The gateway octets follow directly at entries 1099 to 1102 and are joined the same
            ' way.
            BufCnt = BufStatus_CS5_Other(1099 + i)   'ゲートウェイ
            If i <> 3 Then
                MY_GW = MY_GW & BufCnt & "."
            Else
                MY_GW = MY_GW & BufCnt
            End If
        Next
        IP.Txt_My_SM.Text = MY_SM
        IP.Txt_My_GW.Text = MY_GW

        ' The ping result indicator starts hidden on each load.
        IP.Led_Ping_OK.Visible = False
        IP.Lbl_Ping_OK.Visible = False

    End Sub

    Private Sub Btn_Ping_ON_Click_1(sender As Object, e As EventArgs) Handles Btn_Ping_ON.Click
        IP_PING_Check()
    End Sub

    Private Sub Chk_Default_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Default.CheckedChanged

        If Chk_Default.Checked = True Then
            IP.Txt_IP_ADR0.Text = "192.168.1.100"
            IP.Txt_My_SM.Text = "255.255.255.0"
            IP.Txt_My_GW.Text = "0.0.0.0"
            ' Setting Checked in code does not raise the Click handlers below, so UserIP_Chk_NOW
            ' keeps the slot chosen before and unchecking can select it again.
            IP.Btn_IP_ADR0.Checked = True
            IP.Btn_IP_ADR1.Enabled = False
            IP.Btn_IP_ADR2.Enabled = False
            IP.Btn_IP_ADR3.Enabled = False
            IP.Txt_IP_ADR1.Enabled = False
            IP.Txt_IP_ADR2.Enabled = False
            IP.Txt_IP_ADR3.Enabled = False
        Else
            ' Only slot 0's text was overwritten by the defaults, so only it is restored, together
            ' with the mask and gateway last loaded or saved.
            IP.Txt_IP_ADR0.Text = UserIP_Adr(0)
            IP.Txt_My_SM.Text = MY_SM
            IP.Txt_My_GW.Text = MY_GW
            IP.Btn_IP_ADR1.Enabled = True
            IP.Btn_IP_ADR2.Enabled = True
            IP.Btn_IP_ADR3.Enabled = True
            IP.Txt_IP_ADR1.Enabled = True
            IP.Txt_IP_ADR2.Enabled = True
            IP.Txt_IP_ADR3.Enabled = True
            ' Any value other than 0, 1 or 2 selects slot 3.
            If UserIP_Chk_NOW = 0 Then
                IP.Btn_IP_ADR0.Checked = True
            ElseIf UserIP_Chk_NOW = 1 Then
                IP.Btn_IP_ADR1.Checked = True
            ElseIf UserIP_Chk_NOW = 2 Then
                IP.Btn_IP_ADR2.Checked = True
            Else
                IP.Btn_IP_ADR3.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A close by the user is cancelled and the form is only hidden, so its controls and any typed
    ''' values survive to the next show, and Load does not run again.
    ''' </summary>
    Private Sub FrmIP_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If

    End Sub

    Private Sub Btn_IP_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_IP_Cancel.Click
        Me.Visible = False
    End Sub

    Private Sub Btn_IP_OK_Click(sender As Object, e As EventArgs) Handles Btn_IP_OK.Click
        Dim result As Integer

        result = MsgBox("Change the IP Address？", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, "Change the IP Address")

        ' Cancel leaves MY_SM, MY_GW and the settings file unchanged.
        If result = MsgBoxResult.Cancel Then Exit Sub

        MY_SM = IP.Txt_My_SM.Text       'サブネットマスク
        MY_GW = IP.Txt_My_GW.Text       'ゲートウェイ

        System.Windows.Forms.Application.DoEvents()

        ' All shared values are assigned before INI_Write, so they are current when it runs.
        DefaultIP_Set = IP.Chk_Default.Checked      '初期値にするかしないか判定

        INI_Write()

        Me.Visible = False

    End Sub

    ''' <summary>
    ''' The Checked test means the slot index only changes when this button ends up selected after
    ''' the click.
    ''' </summary>
    Private Sub Btn_IP_ADR0_Click(sender As Object, e As EventArgs) Handles Btn_IP_ADR0.Click
        If IP.Btn_IP_ADR0.Checked = True Then
            UserIP_Chk_NOW = 0
        End If
    End Sub

    Private Sub Btn_IP_ADR1_Click(sender As Object, e As EventArgs) Handles Btn_IP_ADR1.Click
        If IP.Btn_IP_ADR1.Checked = True Then
            UserIP_Chk_NOW = 1
        End If
    End Sub

    Private Sub Btn_IP_ADR2_Click(sender As Object, e As EventArgs) Handles Btn_IP_ADR2.Click
        If IP.Btn_IP_ADR2.Checked = True Then
            UserIP_Chk_NOW = 2
        End If
    End Sub

    Private Sub Btn_IP_ADR3_Click(sender As Object, e As EventArgs) Handles Btn_IP_ADR3.Click
        If IP.Btn_IP_ADR3.Checked = True Then
            UserIP_Chk_NOW = 3
        End If
    End Sub

    ''' <summary>
    ''' Every address, mask and gateway box uses the same key filter, KeyPress_OnlyIP.
    ''' </summary>
    Private Sub Txt_IP_ADR0_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_IP_ADR0.KeyPress
        KeyPress_OnlyIP(e)
    End Sub

    Private Sub Txt_IP_ADR1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_IP_ADR1.KeyPress
        KeyPress_OnlyIP(e)
    End Sub

    Private Sub Txt_IP_ADR2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_IP_ADR2.KeyPress
        KeyPress_OnlyIP(e)
    End Sub

    Private Sub Txt_IP_ADR3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_IP_ADR3.KeyPress
        KeyPress_OnlyIP(e)
    End Sub

    Private Sub Txt_My_SM_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_My_SM.KeyPress
        KeyPress_OnlyIP(e)
    End Sub

    Private Sub Txt_My_GW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_My_GW.KeyPress
        KeyPress_OnlyIP(e)
    End Sub
End Class
