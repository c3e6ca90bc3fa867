' Lets the user set the direction (input or output) and a function index for each of seven GPI
' channels, each stored as a two-byte pair. On load, InitGUI unpacks the pairs from
' BasStart_Main.Data_Byte, starting at 1126, into a direction checkbox and a combo selection per
' channel. It also seeds SelectedFunctionIN and SelectedFunctionOUT, which hold the chosen index
' for both directions of every channel. The checkbox handlers refill each combo from these arrays,
' and the combo handlers write the user's choice back into them. OK and Apply pack the arrays and
' checkboxes into BasStart_Main.Init_Byte 102 to 115 and send them as SETUP lines, while
' Initialize sends GPIO_INIT and reloads the screen.
Imports System.Threading

Public Class FrmGPI
    ''' <summary>
    ''' Input-function index for channels 1 to 7 at slots 0 to 6. The output index is kept alongside
    ''' it, so switching a channel's direction brings back that direction's earlier choice, and
    ''' MakeGPISettingData packs both values whichever direction is checked.
    ''' </summary>
    Dim SelectedFunctionIN(6) As Integer
    ''' <summary>
    ''' Output-function index for channels 1 to 7 at slots 0 to 6, filled and used the same way as
    ''' SelectedFunctionIN.
    ''' </summary>
    Dim SelectedFunctionOUT(6) As Integer

    Private Sub GPI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Called before InitGUI, so it runs before the GPI byte pairs are read from Data_Byte.
        BusGpioFunc.GPIO_Init()
        Call InitGUI()
    End Sub

    ''' <summary>
    ''' Reads seven byte pairs, low byte at 1126 + 2k and high byte at 1127 + 2k for channel k + 1.
    ''' In the low byte, bit 0 is the direction (0 = input) and bits 2 to 7 are the low six bits of
    ''' the input index. In the high byte, bit 0 is bit 6 of the input index and bits 1 to 7 are the
    ''' output index.
    ''' </summary>
    Private Sub InitGUI()

        Dim GPI_Func1 As Integer
        Dim FuncIN As Integer
        Dim FuncOUT As Integer

        GPI_Func1 = BasStart_Main.Data_Byte(1127)
        ' Worked example: low = 13 and high = 7 give FuncIN = (13 >> 2) + (1 << 6) = 3 + 64 = 67
        ' and FuncOUT = (7 And 254) >> 1 = 3; bit 0 of 13 is 1, so the output checkbox is chosen.
        FuncIN = (BasStart_Main.Data_Byte(1126) >> 2) + ((GPI_Func1 And 1) << 6)
        FuncOUT = (BasStart_Main.Data_Byte(1127) And 254) >> 1

        ' Setting Checked to True raises CheckedChanged only when the value actually changes; that
        ' handler refills the combo for the new direction before SelectedIndex is set on the next
        ' line.
        If (BasStart_Main.Data_Byte(1126) And 1) = 0 Then
            Me.Chk_GPI_IN1.Checked = True
            Me.Cmb_GPI_Func1.SelectedIndex = FuncIN
        Else
            Me.Chk_GPI_OUT1.Checked = True
            Me.Cmb_GPI_Func1.SelectedIndex = FuncOUT
        End If
        ' These are stored after the combo is set, so they replace anything the combo and checkbox
        ' handlers wrote into the arrays while the selection was changing.
        SelectedFunctionIN(0) = FuncIN
        SelectedFunctionOUT(0) = FuncOUT

        ' Same decoding for channel 2 at bytes 1128 and 1129. Each later channel moves on by two
        ' bytes, ending with channel 7 at 1138 and 1139.
        GPI_Func1 = BasStart_Main.Data_Byte(1129)
        FuncIN = (BasStart_Main.Data_Byte(1128) >> 2) + ((GPI_Func1 And 1) << 6)
        FuncOUT = (BasStart_Main.Data_Byte(1129) And 254) >> 1

        If (BasStart_Main.Data_Byte(1128) And 1) = 0 Then
            Me.Chk_GPI_IN2.Checked = True
            Me.Cmb_GPI_Func2.SelectedIndex = FuncIN
        Else
            Me.Chk_GPI_OUT2.Checked = True
            Me.Cmb_GPI_Func2.SelectedIndex = FuncOUT
        End If
        SelectedFunctionIN(1) = FuncIN
        SelectedFunctionOUT(1) = FuncOUT

        GPI_Func1 = BasStart_Main.Data_Byte(1131)
        FuncIN = (BasStart_Main.Data_Byte(1130) >> 2) + ((GPI_Func1 And 1) << 6)
        FuncOUT = (BasStart_Main.Data_Byte(1131) And 254) >> 1

        If (BasStart_Main.Data_Byte(1130) And 1) = 0 Then
            Me.Chk_GPI_IN3.Checked = True
            Me.Cmb_GPI_Func3.SelectedIndex = FuncIN
        Else
            Me.Chk_GPI_OUT3.Checked = True
            Me.Cmb_GPI_Func3.SelectedIndex = FuncOUT
        End If
        SelectedFunctionIN(2) = FuncIN
        SelectedFunctionOUT(2) = FuncOUT

        GPI_Func1 = BasStart_Main.Data_Byte(1133)
        FuncIN = (BasStart_Main.Data_Byte(1132) >> 2) + ((GPI_Func1 And 1) << 6)
        FuncOUT = (BasStart_Main.Data_Byte(1133) And 254) >> 1

        If (BasStart_Main.Data_Byte(1132) And 1) = 0 Then
            Me.Chk_GPI_IN4.Checked = True
            Me.Cmb_GPI_Func4.SelectedIndex = FuncIN
        Else
            Me.Chk_GPI_OUT4.Checked = True
            Me.Cmb_GPI_Func4.SelectedIndex = FuncOUT
        End If
        SelectedFunctionIN(3) = FuncIN
        SelectedFunctionOUT(3) = FuncOUT

        GPI_Func1 = BasStart_Main.Data_Byte(1135)
        FuncIN = (BasStart_Main.Data_Byte(1134) >> 2) + ((GPI_Func1 And 1) << 6)
        FuncOUT = (BasStart_Main.Data_Byte(1135) And 254) >> 1

        If (BasStart_Main.Data_Byte(1134) And 1) = 0 Then
            Me.Chk_GPI_IN5.Checked = True
            Me.Cmb_GPI_Func5.SelectedIndex = FuncIN
        Else
            Me.Chk_GPI_OUT5.Checked = True
            Me.Cmb_GPI_Func5.SelectedIndex = FuncOUT
        End If
        SelectedFunctionIN(4) = FuncIN
        SelectedFunctionOUT(4) = FuncOUT

        GPI_Func1 = BasStart_Main.Data_Byte(1137)
        FuncIN = (BasStart_Main.Data_Byte(1136) >> 2) + ((GPI_Func1 And 1) << 6)
        FuncOUT = (BasStart_Main.Data_Byte(1137) And 254) >> 1

        If (BasStart_Main.Data_Byte(1136) And 1) = 0 Then
            Me.Chk_GPI_IN6.Checked = True
            Me.Cmb_GPI_Func6.SelectedIndex = FuncIN
        Else
            Me.Chk_GPI_OUT6.Checked = True
            Me.Cmb_GPI_Func6.SelectedIndex = FuncOUT
        End If
        SelectedFunctionIN(5) = FuncIN
        SelectedFunctionOUT(5) = FuncOUT

        GPI_Func1 = BasStart_Main.Data_Byte(1139)
        FuncIN = (BasStart_Main.Data_Byte(1138) >> 2) + ((GPI_Func1 And 1) << 6)
        FuncOUT = (BasStart_Main.Data_Byte(1139) And 254) >> 1

        If (BasStart_Main.Data_Byte(1138) And 1) = 0 Then
            Me.Chk_GPI_IN7.Checked = True
            Me.Cmb_GPI_Func7.SelectedIndex = FuncIN
        Else
            Me.Chk_GPI_OUT7.Checked = True
            Me.Cmb_GPI_Func7.SelectedIndex = FuncOUT
        End If
        SelectedFunctionIN(6) = FuncIN
        SelectedFunctionOUT(6) = FuncOUT

    End Sub

    ''' <summary>
    ''' When the form is not modal, the close is turned into a hide. The form object and its
    ''' selections survive, so it can be shown again with the same state.
    ''' </summary>
    Private Sub GPI_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' A modal dialog is only hidden by its close anyway; cancelling it would leave its owner
        ' disabled under Mono.
        If Me.Modal Then Exit Sub
        ' Cancelling keeps the form from closing; clearing Visible then hides it.
        e.Cancel = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Sends the packed settings and then closes; a non-modal form is hidden by GPI_Closing rather
    ''' than closed.
    ''' </summary>
    Private Sub Btn_GPI_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GPI_OK.Click
        'SEND
        BasStart_Main.SendStringDataMain(MakeGPISettingData, BasIniFunc.WindowName)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Same send as OK, but the form stays open for further edits.
    ''' </summary>
    Private Sub Btn_GPI_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GPI_Apply.Click
        'SEND
        BasStart_Main.SendStringDataMain(MakeGPISettingData, BasIniFunc.WindowName)
    End Sub

    ''' <summary>
    ''' Cancel only closes the form and sends nothing; the edited selections are not reverted.
    ''' Close, not a bare hide, so that a modal dialog ends and gives its owner back.
    ''' </summary>
    Private Sub Btn_GPI_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GPI_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Btn_GPI_Init_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Result As Microsoft.VisualBasic.MsgBoxResult

        ' DefaultButton2 makes Cancel the default, so pressing Enter does not confirm the prompt.
        Result = MsgBox("Set default setting?", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2, "80SDICS")
        If Result = MsgBoxResult.Cancel Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Runs only when the box becomes checked, so unchecking does not refill the list a second
    ''' time. It rebuilds the combo from the shared input item list and restores the index
    ''' remembered for channel 1's input direction.
    ''' </summary>
    Private Sub Chk_GPI_IN1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_IN1.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_IN1.Checked Then
            Cmb_GPI_Func1.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemIN.Count - 1
                Cmb_GPI_Func1.Items.Add(BasStart_Main.BufGPIO_ItemIN(Count))
            Next
            ' The restored index must be within the refilled list; it comes from the array that
            ' InitGUI and the combo handler maintain.
            Cmb_GPI_Func1.SelectedIndex = SelectedFunctionIN(0)
        End If
    End Sub

    ''' <summary>
    ''' Output counterpart for channel 1: it refills from BufGPIO_ItemOUT and restores
    ''' SelectedFunctionOUT(0).
    ''' </summary>
    Private Sub Chk_GPI_OUT1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_OUT1.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_OUT1.Checked Then
            Cmb_GPI_Func1.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemOUT.Count - 1
                Cmb_GPI_Func1.Items.Add(BasStart_Main.BufGPIO_ItemOUT(Count))
            Next
            Cmb_GPI_Func1.SelectedIndex = SelectedFunctionOUT(0)
        End If
    End Sub

    ''' <summary>
    ''' Channels 2 to 7 repeat the channel 1 pattern, using array slots 1 to 6 and their own
    ''' checkbox and combo.
    ''' </summary>
    Private Sub Chk_GPI_IN2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_IN2.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_IN2.Checked Then
            Cmb_GPI_Func2.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemIN.Count - 1
                Cmb_GPI_Func2.Items.Add(BasStart_Main.BufGPIO_ItemIN(Count))
            Next
            Cmb_GPI_Func2.SelectedIndex = SelectedFunctionIN(1)
        End If
    End Sub

    Private Sub Chk_GPI_OUT2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_OUT2.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_OUT2.Checked Then
            Cmb_GPI_Func2.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemOUT.Count - 1
                Cmb_GPI_Func2.Items.Add(BasStart_Main.BufGPIO_ItemOUT(Count))
            Next
            Cmb_GPI_Func2.SelectedIndex = SelectedFunctionOUT(1)
        End If
    End Sub

    Private Sub Chk_GPI_IN3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_IN3.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_IN3.Checked Then
            Cmb_GPI_Func3.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemIN.Count - 1
                Cmb_GPI_Func3.Items.Add(BasStart_Main.BufGPIO_ItemIN(Count))
            Next
            Cmb_GPI_Func3.SelectedIndex = SelectedFunctionIN(2)
        End If
    End Sub

    Private Sub Chk_GPI_OUT3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_OUT3.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_OUT3.Checked Then
            Cmb_GPI_Func3.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemOUT.Count - 1
                Cmb_GPI_Func3.Items.Add(BasStart_Main.BufGPIO_ItemOUT(Count))
            Next
            Cmb_GPI_Func3.SelectedIndex = SelectedFunctionOUT(2)
        End If
    End Sub

    Private Sub Chk_GPI_IN4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_IN4.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_IN4.Checked Then
            Cmb_GPI_Func4.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemIN.Count - 1
                Cmb_GPI_Func4.Items.Add(BasStart_Main.BufGPIO_ItemIN(Count))
            Next
            Cmb_GPI_Func4.SelectedIndex = SelectedFunctionIN(3)
        End If
    End Sub

    Private Sub Chk_GPI_OUT4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_OUT4.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_OUT4.Checked Then
            Cmb_GPI_Func4.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemOUT.Count - 1
                Cmb_GPI_Func4.Items.Add(BasStart_Main.BufGPIO_ItemOUT(Count))
            Next
            Cmb_GPI_Func4.SelectedIndex = SelectedFunctionOUT(3)
        End If
    End Sub

    Private Sub Chk_GPI_IN5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_IN5.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_IN5.Checked Then
            Cmb_GPI_Func5.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemIN.Count - 1
                Cmb_GPI_Func5.Items.Add(BasStart_Main.BufGPIO_ItemIN(Count))
            Next
            Cmb_GPI_Func5.SelectedIndex = SelectedFunctionIN(4)
        End If
    End Sub

    Private Sub Chk_GPI_OUT5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_OUT5.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_OUT5.Checked Then
            Cmb_GPI_Func5.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemOUT.Count - 1
                Cmb_GPI_Func5.Items.Add(BasStart_Main.BufGPIO_ItemOUT(Count))
            Next
            Cmb_GPI_Func5.SelectedIndex = SelectedFunctionOUT(4)
        End If
    End Sub

    Private Sub Chk_GPI_IN6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_IN6.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_IN6.Checked Then
            Cmb_GPI_Func6.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemIN.Count - 1
                Cmb_GPI_Func6.Items.Add(BasStart_Main.BufGPIO_ItemIN(Count))
            Next
            Cmb_GPI_Func6.SelectedIndex = SelectedFunctionIN(5)
        End If
    End Sub

    Private Sub Chk_GPI_OUT6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_OUT6.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_OUT6.Checked Then
            Cmb_GPI_Func6.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemOUT.Count - 1
                Cmb_GPI_Func6.Items.Add(BasStart_Main.BufGPIO_ItemOUT(Count))
            Next
            Cmb_GPI_Func6.SelectedIndex = SelectedFunctionOUT(5)
        End If
    End Sub

    Private Sub Chk_GPI_IN7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_IN7.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_IN7.Checked Then
            Cmb_GPI_Func7.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemIN.Count - 1
                Cmb_GPI_Func7.Items.Add(BasStart_Main.BufGPIO_ItemIN(Count))
            Next
            Cmb_GPI_Func7.SelectedIndex = SelectedFunctionIN(6)
        End If
    End Sub

    ''' <summary>
    ''' Last of the direction handlers; channel 7 uses slot 6 of the output array.
    ''' </summary>
    Private Sub Chk_GPI_OUT7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_GPI_OUT7.CheckedChanged
        Dim i As Integer = 0
        Dim Count As Integer
        If Chk_GPI_OUT7.Checked Then
            Cmb_GPI_Func7.Items.Clear()
            For Count = i To BasStart_Main.BufGPIO_ItemOUT.Count - 1
                Cmb_GPI_Func7.Items.Add(BasStart_Main.BufGPIO_ItemOUT(Count))
            Next
            Cmb_GPI_Func7.SelectedIndex = SelectedFunctionOUT(6)
        End If
    End Sub

    ''' <summary>
    ''' Packs each channel into Init_Byte 102 + 2k (low) and 103 + 2k (high), in the same bit layout
    ''' InitGUI decodes from Data_Byte. It also returns the whole block as text, so Init_Byte is
    ''' updated as a side effect of every OK or Apply.
    ''' </summary>
    Private Function MakeGPISettingData() As String

        Dim SendData As String = ""
        Dim i As Integer


        ' Bit 0 of the low byte is 0 when the input box is checked; in every other case it is 1,
        ' which marks output.
        If Chk_GPI_IN1.Checked Then
            BasStart_Main.Init_Byte(102) = &H0
        Else
            BasStart_Main.Init_Byte(102) = &H1
        End If

        ' Shifting by 2 and masking with &HFC keeps bits 0 and 1 clear and drops input-index bit
        ' 6. For example, input 67 gives (268 And 252) = 12, and the byte becomes 12, or 13 when
        ' output is chosen.
        BasStart_Main.Init_Byte(102) = BasStart_Main.Init_Byte(102) + ((SelectedFunctionIN(0) << 2) And &HFC)
        ' Addition binds tighter than the shift, so the whole parenthesised sum is shifted left
        ' one bit and then masked to a byte. With an input index below 64 this is just the output
        ' index doubled, so output 3 gives 6.
        BasStart_Main.Init_Byte(103) = ((SelectedFunctionIN(0) >> 6) And &H1) + ((SelectedFunctionOUT(0)) << 1) And &HFF


        If Chk_GPI_IN2.Checked Then
            BasStart_Main.Init_Byte(104) = &H0
        Else
            BasStart_Main.Init_Byte(104) = &H1
        End If
        BasStart_Main.Init_Byte(104) = BasStart_Main.Init_Byte(104) + ((SelectedFunctionIN(1) << 2) And &HFC)
        ' The mask is applied to the sum of the two terms. Input 67 and output 3 give 1 + 6 = 7,
        ' and InitGUI decodes 7 back to output 3 and input bit 6 set.
        BasStart_Main.Init_Byte(105) = ((SelectedFunctionIN(1) >> 6) And &H1) + ((SelectedFunctionOUT(1)) << 1) And &HFF

        If Chk_GPI_IN3.Checked Then
            BasStart_Main.Init_Byte(106) = &H0
        Else
            BasStart_Main.Init_Byte(106) = &H1
        End If
        BasStart_Main.Init_Byte(106) = BasStart_Main.Init_Byte(106) + ((SelectedFunctionIN(2) << 2) And &HFC)
        BasStart_Main.Init_Byte(107) = ((SelectedFunctionIN(2) >> 6) And &H1) + ((SelectedFunctionOUT(2)) << 1) And &HFF


        If Chk_GPI_IN4.Checked Then
            BasStart_Main.Init_Byte(108) = &H0
        Else
            BasStart_Main.Init_Byte(108) = &H1
        End If
        BasStart_Main.Init_Byte(108) = BasStart_Main.Init_Byte(108) + ((SelectedFunctionIN(3) << 2) And &HFC)
        BasStart_Main.Init_Byte(109) = ((SelectedFunctionIN(3) >> 6) And &H1) + ((SelectedFunctionOUT(3)) << 1) And &HFF

        If Chk_GPI_IN5.Checked Then
            BasStart_Main.Init_Byte(110) = &H0
        Else
            BasStart_Main.Init_Byte(110) = &H1
        End If
        BasStart_Main.Init_Byte(110) = BasStart_Main.Init_Byte(110) + ((SelectedFunctionIN(4) << 2) And &HFC)
        BasStart_Main.Init_Byte(111) = ((SelectedFunctionIN(4) >> 6) And &H1) + ((SelectedFunctionOUT(4)) << 1) And &HFF

        If Chk_GPI_IN6.Checked Then
            BasStart_Main.Init_Byte(112) = &H0
        Else
            BasStart_Main.Init_Byte(112) = &H1
        End If
        BasStart_Main.Init_Byte(112) = BasStart_Main.Init_Byte(112) + ((SelectedFunctionIN(5) << 2) And &HFC)

        ' Channel 6 high byte, packed the same way as the other channels.
        BasStart_Main.Init_Byte(113) = ((SelectedFunctionIN(5) >> 6) And &H1) + ((SelectedFunctionOUT(5)) << 1) And &HFF

        If Chk_GPI_IN7.Checked Then
            BasStart_Main.Init_Byte(114) = &H0
        Else
            BasStart_Main.Init_Byte(114) = &H1
        End If
        BasStart_Main.Init_Byte(114) = BasStart_Main.Init_Byte(114) + ((SelectedFunctionIN(6) << 2) And &HFC)
        ' Channel 7 is the last pair, so Init_Byte 115 is the highest index written here.
        BasStart_Main.Init_Byte(115) = ((SelectedFunctionIN(6) >> 6) And &H1) + ((SelectedFunctionOUT(6)) << 1) And &HFF


        ' Seven passes cover indexes 102 to 115. Each pass emits a low-byte line and a high-byte
        ' line, both in the form SETUP,index,value followed by CRLF, for 14 lines in total.
        For i = 102 To 114 Step 2
            SendData = SendData & "SETUP," & i.ToString & "," & (BasStart_Main.Init_Byte(i).ToString) & vbCrLf
            SendData = SendData & "SETUP," & (i + 1).ToString & "," & (BasStart_Main.Init_Byte(i + 1).ToString) & vbCrLf
        Next

        ' The result is sent by both OK and Apply, so changing this format affects both buttons.
        MakeGPISettingData = SendData
    End Function

    ''' <summary>
    ''' Confirms with a bilingual prompt, sends a single GPIO_INIT line, waits, and then rebuilds
    ''' the screen from Data_Byte through InitGUI.
    ''' </summary>
    Private Sub Btn_Initialize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Initialize.Click
        Dim SendData As String
        Dim result As DialogResult
        ' Button2 makes No the default, so pressing Enter does not reset anything.
        result = BasStart_Main.MsgBoxMultiLanguage(New String() {"GPI Settingの全ての設定を初期化しますか?", "Are you sure you want to reset all settings on the GPI Setting screen?"}, MessageBoxButtons.YesNo, MessageBoxIcon.None, MessageBoxDefaultButton.Button2)
        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Lets pending window messages, such as repainting under the closed prompt, run before the
        ' send.
        System.Windows.Forms.Application.DoEvents()

        SendData = "GPIO_INIT" & vbCrLf
        BasStart_Main.SendStringDataMain(SendData, BasIniFunc.WindowName)

        ' The fixed 200 ms wait blocks the UI thread. Nothing here checks whether Data_Byte has
        ' changed before InitGUI reads it.
        Thread.Sleep(200)
        ' Re-reading reseeds both arrays and the checkboxes, replacing any unsent edits on the
        ' screen.
        Call InitGUI()
    End Sub

    ''' <summary>
    ''' Records the user's pick for channel 1 in the array of whichever direction is checked.
    ''' Whenever the input box is not checked, the value goes to the output slot. These arrays are
    ''' what MakeGPISettingData packs, so edits reach the device only through this path.
    ''' </summary>
    Private Sub Cmb_GPI_Func1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_GPI_Func1.SelectedIndexChanged
        If Chk_GPI_IN1.Checked Then
            SelectedFunctionIN(0) = Cmb_GPI_Func1.SelectedIndex
        Else
            SelectedFunctionOUT(0) = Cmb_GPI_Func1.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Channels 2 to 7 follow the same rule, writing to array slots 1 to 6.
    ''' </summary>
    Private Sub Cmb_GPI_Func2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_GPI_Func2.SelectedIndexChanged
        If Chk_GPI_IN2.Checked Then
            SelectedFunctionIN(1) = Cmb_GPI_Func2.SelectedIndex
        Else
            SelectedFunctionOUT(1) = Cmb_GPI_Func2.SelectedIndex
        End If
    End Sub

    Private Sub Cmb_GPI_Func3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_GPI_Func3.SelectedIndexChanged
        If Chk_GPI_IN3.Checked Then
            SelectedFunctionIN(2) = Cmb_GPI_Func3.SelectedIndex
        Else
            SelectedFunctionOUT(2) = Cmb_GPI_Func3.SelectedIndex
        End If
    End Sub

    Private Sub Cmb_GPI_Func4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_GPI_Func4.SelectedIndexChanged
        If Chk_GPI_IN4.Checked Then
            SelectedFunctionIN(3) = Cmb_GPI_Func4.SelectedIndex
        Else
            SelectedFunctionOUT(3) = Cmb_GPI_Func4.SelectedIndex
        End If
    End Sub

    Private Sub Cmb_GPI_Func5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_GPI_Func5.SelectedIndexChanged
        If Chk_GPI_IN5.Checked Then
            SelectedFunctionIN(4) = Cmb_GPI_Func5.SelectedIndex
        Else
            SelectedFunctionOUT(4) = Cmb_GPI_Func5.SelectedIndex
        End If
    End Sub

    Private Sub Cmb_GPI_Func6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_GPI_Func6.SelectedIndexChanged
        If Chk_GPI_IN6.Checked Then
            SelectedFunctionIN(5) = Cmb_GPI_Func6.SelectedIndex
        Else
            SelectedFunctionOUT(5) = Cmb_GPI_Func6.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Channel 7's handler writes slot 6, the last slot of both arrays.
    ''' </summary>
    Private Sub Cmb_GPI_Func7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_GPI_Func7.SelectedIndexChanged
        If Chk_GPI_IN7.Checked Then
            SelectedFunctionIN(6) = Cmb_GPI_Func7.SelectedIndex
        Else
            SelectedFunctionOUT(6) = Cmb_GPI_Func7.SelectedIndex
        End If
    End Sub
End Class
