' Unpacks raw byte arrays held in BasStart_Main into the setup, status and log buffers, turns
' status bits into per-input error flags, sets the look of name, value and LED labels, and resets
' INI settings on request. RX_Input_Buffer(1) has to run before PID_ErrorFlag_Read and PID_Detail,
' because they read BufStatus_CS5 and BufStatus_CS6, and that branch is where this module fills
' them. PID_Detail and User_PID_Detail each take three numeric strings for one stream. They build
' a 13-bit value from the first two strings, decode flag bits, and then choose a grey, red,
' fuchsia or normal style for the controls passed in. Apart from logViewLock, the shared state is
' kept in BasStart_Main fields, and these routines keep none of their own between calls.
Option Compare Text
Option Explicit On

Module BasMainStatusFunc
	''
	' 	 RX_Input_Buffer
	''
	Public Sub RX_Input_Buffer(ByVal INIT_DONE As Integer)

        ' INIT_DONE picks the source: 0 copies Init_Byte into the setup buffers, 1 copies
        ' Data_Byte into the status buffers, and any other value copies Log_Byte into BufLog.
        ' Pairs of bytes are joined low byte first into 16-bit words, and single bytes are copied
        ' straight across.
        Dim N As Integer
        Dim Buf_CRC As Integer

        ' If an error occurs, the copy stops partway and jumps to L0. Entries copied before that
        ' point keep their new values, and entries after it keep their old ones.
        On Error GoTo L0

		If INIT_DONE = 0 Then 	' Initial Setup
			For N = 0 To 127
				' BufSetup8 receives Init_Byte 0..127 one byte per entry.
				BasStart_Main.BufSetup8(N) = BasStart_Main.Init_Byte(N)
			Next N

            For N = 0 To 127
                ' Words come from Init_Byte 256..511. For N=2, for example, the value is
                ' Init_Byte(260) + Init_Byte(261)*256.
                BasStart_Main.BufSetup_CS6(N) = CInt(BasStart_Main.Init_Byte((N * 2) + 256) + (BasStart_Main.Init_Byte((N * 2) + 1 + 256) * &H100))
            Next N

            For N = 0 To 1
                For Buf_CRC = 0 To 255
                    ' Index is 512 + N*256 + Buf_CRC, so row 0 reads Init_Byte 512..767 and row 1
                    ' reads 768..1023. For example, (1,5) reads Init_Byte(773).
                    BasStart_Main.BufSetup_CS5(N, Buf_CRC) = BasStart_Main.Init_Byte(Buf_CRC + 256 + (N * 256) + 256)
                Next Buf_CRC
            Next N

            For Buf_CRC = 0 To 255
                ' BufSetup_INT covers Init_Byte 0..255, so its first 128 entries hold the same
                ' bytes as BufSetup8.
                BasStart_Main.BufSetup_INT(Buf_CRC) = BasStart_Main.Init_Byte(Buf_CRC)
            Next Buf_CRC

        ElseIf INIT_DONE = 1 Then 	' Status Buffer
            For N = 0 To 127
                ' Status data starts 16 bytes into Data_Byte, so these words come from bytes
                ' 16..271. For example, word 21 is Data_Byte(58) + Data_Byte(59)*256, which puts
                ' bits &H20, &H40 and &H80 in the low byte Data_Byte(58).
                BasStart_Main.BufStatus_CS6(N) = CInt(BasStart_Main.Data_Byte((N * 2) + 16) + (BasStart_Main.Data_Byte((N * 2) + 1 + 16) * &H100))
            Next N

            For N = 0 To 1
                For Buf_CRC = 0 To 255
                    ' Index is 272 + N*256 + Buf_CRC. For example, (0,28) reads Data_Byte(300) and
                    ' (1,28) reads Data_Byte(556).
                    BasStart_Main.BufStatus_CS5(N, Buf_CRC) = BasStart_Main.Data_Byte(Buf_CRC + 16 + (N * 256) + 256)
                Next Buf_CRC
            Next N

            For Buf_CRC = 0 To 432
                ' Only entries 768..1200 of BufStatus_CS5_Other are written here, and each one
                ' takes the byte 16 places further on. For example, entry 768 gets Data_Byte(784)
                ' and entry 1200 gets Data_Byte(1216).
                BasStart_Main.BufStatus_CS5_Other(Buf_CRC + 768) = BasStart_Main.Data_Byte(Buf_CRC + 16 + 768)
            Next Buf_CRC

        Else
            ' Taken with GetLogData's lock, so its copy never sees a half-written record.
            SyncLock logViewLock
                For N = 0 To 255
                    ' 512 log bytes become 256 words. For example, BufLog(1) = Log_Byte(2) +
                    ' Log_Byte(3)*256.
                    BasStart_Main.BufLog(N) = BasStart_Main.Log_Byte(N * 2) + (BasStart_Main.Log_Byte((N * 2) + 1) * &H100)
                Next N
            End SyncLock
        End If
		
L0:
		' The normal path also reaches this label, but Err.Number is 0 then, so no box is shown. A
		' message naming this routine and the error text appears only after a failure.
		If Err.Number Then
            MsgBox("RX_Input_Buffer()でエラーが発生しました" & vbCr & vbCr &
                    Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly)
		End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then writes default values for five keys, writes CSV_Dir back with its
    ''' current value, and reloads the settings.
    ''' Keys not written here keep their values in the file.
    ''' </summary>
    Public Sub Initialize()
        Dim ans As MsgBoxResult

        ' The prompt warns that everything except the IP-related settings and the CSV save folder
        ' will be reset. Cancel is the default button, so pressing Enter does not reset anything.
        ans = MsgBox("IPアドレス関連及び、CSVファイル保存フォルダ名を除き、" & vbCrLf & "現在の設定内容は全て初期化されます。" & vbCrLf & "設定の初期化を行ないますか？", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "80SDICS")

        If ans = MsgBoxResult.Cancel Then 'Cansel

            ' Setting_Init_Cansel is set only on this path and this method never clears it, so a
            ' caller that checks it must reset it before the next call.
            BasStart_Main.Setting_Init_Cansel = 1
            Exit Sub
			
		End If

        ' Processing pending window messages lets the form repaint after the dialog closes and
        ' before the INI writes begin.
        System.Windows.Forms.Application.DoEvents()

        BasStart_Main.ReInit_ON = 1
        BasStart_Main.INIT_FLAG = 0
        WriteIniString("80SDICS_IniFile", "MaxLogEvent", "10000", BasStart_Main.IniFile)
        WriteIniString("80SDICS_IniFile", "AutoScrollFlag", "1", BasStart_Main.IniFile)
        WriteIniString("80SDICS_IniFile", "AutoSave", "1", BasStart_Main.IniFile)
        WriteIniString("80SDICS_IniFile", "ConnectionSave", "0", BasStart_Main.IniFile)
        ' CSV_Dir is read and written back unchanged. When the key is missing, GetAppPath()
        ' becomes the stored value, so afterwards the key is always present.
        WriteIniString("80SDICS_IniFile", "CSV_Dir", GetIni("80SDICS_IniFile", "CSV_Dir", BasIniFunc.GetAppPath(), BasStart_Main.IniFile), BasStart_Main.IniFile)
        WriteIniString("80SDICS_IniFile", "LogEventTrgBuff", CStr(15), BasStart_Main.IniFile)
        ' The settings are reloaded from the file just written, so the in-memory values match the
        ' new defaults.
        INI_Read()

        ' The SNMP and IP objects on BasStart_Main are hidden after every reset that is not
        ' cancelled.
        BasStart_Main.SNMP.Visible = False
        BasStart_Main.IP.Visible = False
    End Sub

    Public Sub PID_Detail(ByRef Buff_A As String, ByRef Buff_B As String, ByRef Buff_C As String, ByRef LED_CC_ERR As Label, ByRef LED_PID_ERR As Label, ByRef PID_NAME As System.Windows.Forms.Control, ByRef PID_PARA As System.Windows.Forms.Control, ByVal VID As Integer, ByVal PCR As Integer, ByRef CC_ERR_CHK As Integer, ByRef PID_ERR_CHK As Integer, ByRef NO_DET_Error As Integer)

        ' Decodes one stream's flag bits from Buff_B and Buff_C, using a value built from Buff_A
        ' and Buff_B. It then styles PID_NAME and PID_PARA and the two LED labels. The strings go
        ' through CLng, and there is no error handler here, so a non-numeric string raises an
        ' exception to the caller.
        Dim PID_ERR As Integer
        Dim PID_DET As Integer
        Dim PID_DET_opt As Integer
        Dim TransPID_str As String
        Dim TransPID As Integer
        Dim PSI_TB_OK As Integer
        Dim NULL_CHK As Integer
        Dim Buff_01 As Single
        Dim Buff_02 As Single

        ' Bit &H40 of Buff_C only decides whether a non-zero VID labels the name "VIDEO+PCR"
        ' instead of "VIDEO".
        If (CLng(Buff_C) And &H40S) = &H40S Then
            NULL_CHK = 1
        Else
            NULL_CHK = 0
        End If

        ' This option bit is always taken from input 1's status byte (0,4), whichever stream is
        ' being shown. It only takes part in the CC LED choice when PCR is 0.
        If (BasStart_Main.BufStatus_CS5(0, 4) And 16S) = 16S Then
            PID_DET_opt = 1
        Else
            PID_DET_opt = 0
        End If

        '*********************************************

        If (CLng(Buff_B) And &H80S) = &H80S Then
            ' In Buff_B, bit &H80 is PID_DET, &H40 is PID_ERR and &H20 is PSI_TB_OK, and the low 5
            ' bits supply the high part of TransPID.
            PID_DET = 1
        Else
            PID_DET = 0
        End If

        If (CLng(Buff_B) And &H40S) = &H40S Then
            PID_ERR = 1
        Else
            PID_ERR = 0
        End If

        If (CLng(Buff_B) And &H20S) = &H20S Then
            PSI_TB_OK = 1
        Else
            PSI_TB_OK = 0
        End If

        ' TransPID = (Buff_A And 255) + (Buff_B And 31) * 256, which ranges over 0..8191. For
        ' example, Buff_A "18" and Buff_B "225" (&HE1) give 18 + 1*256 = 274, shown as "0x112",
        ' and &HE1 also sets PID_DET, PID_ERR and PSI_TB_OK.
        Buff_01 = CLng(Buff_A) And 255S
        Buff_02 = (CLng(Buff_B) And 31S) * 256S
        TransPID_str = CStr(Buff_01 + Buff_02)
        TransPID = CInt(TransPID_str)

        ' CInt(True) is -1, so this bitwise Or is non-zero whenever the GUI is not connected or
        ' NO_DET_Error is non-zero. In that case everything is greyed out and the value reads
        ' "-----".
        If (NO_DET_Error Or CInt(BasStart_Main.GUI_Connect_OK = 0)) Then
            PID_NAME.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_NAME.ForeColor = System.Drawing.SystemColors.GrayText
            PID_NAME.Enabled = False

            PID_PARA.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_PARA.ForeColor = System.Drawing.SystemColors.GrayText
            PID_PARA.Text = "-----"
            PID_PARA.Enabled = False

        ElseIf PSI_TB_OK = 0 Then

            ' A clear PSI_TB_OK bit produces the same grey state as a lost connection.
            PID_NAME.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_NAME.ForeColor = System.Drawing.SystemColors.GrayText
            PID_NAME.Enabled = False

            PID_PARA.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_PARA.ForeColor = System.Drawing.SystemColors.GrayText
            PID_PARA.Text = "-----"
            PID_PARA.Enabled = False

        ElseIf (CInt(PID_DET = 1) Or PID_ERR) Then

            ' PID_DET or PID_ERR being set draws both labels in bold red and still shows the hex
            ' value. Only when both are clear does the normal ControlText style below apply.
            PID_NAME.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
            PID_NAME.ForeColor = System.Drawing.Color.Red
            PID_NAME.Enabled = True

            PID_PARA.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
            PID_PARA.ForeColor = System.Drawing.Color.Red
            PID_PARA.Text = "0x" & Microsoft.VisualBasic.Conversion.Hex(TransPID)
            PID_PARA.Enabled = True

        Else

            PID_NAME.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_NAME.ForeColor = System.Drawing.SystemColors.ControlText
            PID_NAME.Enabled = True

            PID_PARA.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_PARA.ForeColor = System.Drawing.SystemColors.ControlText
            PID_PARA.Text = "0x" & Microsoft.VisualBasic.Conversion.Hex(TransPID)
            PID_PARA.Enabled = True

        End If

        ' When VID is 0, PID_NAME.Text is left as it was, so the caller's own name stays on
        ' screen.
        If Not (VID = 0) Then

            If (NULL_CHK = 1) Then
                PID_NAME.Text = "VIDEO+PCR"
            Else
                PID_NAME.Text = "VIDEO"
            End If

        End If

        '****************************************************************
        If (NO_DET_Error Or CInt(BasStart_Main.GUI_Connect_OK = 0)) Then
            ' The CC LED has no border and is light grey whenever the name and value are greyed.
            ' The first two conditions already cover every grey case, so only the final Else draws
            ' a bordered LED.
            LED_CC_ERR.BorderStyle = System.Windows.Forms.BorderStyle.None
            LED_CC_ERR.BackColor = System.Drawing.Color.LightGray

        ElseIf PSI_TB_OK = 0 Then

            LED_CC_ERR.BorderStyle = System.Windows.Forms.BorderStyle.None
            LED_CC_ERR.BackColor = System.Drawing.Color.LightGray

        ElseIf PSI_TB_OK = 0 Then

            LED_CC_ERR.BorderStyle = System.Windows.Forms.BorderStyle.None
            LED_CC_ERR.BackColor = System.Drawing.Color.LightGray

        Else

            LED_CC_ERR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            ' A non-zero PCR makes the LED live whatever CC_ERR_CHK is. The colour follows the
            ' PID_DET bit (&H80): red when it is set and lime when it is clear.
            If (PCR <> 0) Then
                If (PID_DET <> 0) Then
                    LED_CC_ERR.BackColor = System.Drawing.Color.Red
                Else
                    LED_CC_ERR.BackColor = System.Drawing.Color.Lime
                End If

            Else

                ' This is a bitwise And with a 0/1 value, so only bit 0 of CC_ERR_CHK counts. For
                ' example, CC_ERR_CHK = 2 gives 0 here and the LED stays grey with a border.
                If ((CC_ERR_CHK And PID_DET_opt) <> 0) Then
                    If (PID_DET <> 0) Then
                        LED_CC_ERR.BackColor = System.Drawing.Color.Red
                    Else
                        LED_CC_ERR.BackColor = System.Drawing.Color.Lime
                    End If

                Else
                    LED_CC_ERR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                    LED_CC_ERR.BackColor = System.Drawing.Color.LightGray
                End If
            End If
        End If

        ' The PID LED uses the same gate as the labels. When that gate passes, the border is drawn
        ' and PID_ERR_CHK decides whether the colour is shown or left light grey.
        If (NO_DET_Error Or CInt(BasStart_Main.GUI_Connect_OK = 0)) Then
            LED_PID_ERR.BorderStyle = System.Windows.Forms.BorderStyle.None
            LED_PID_ERR.BackColor = System.Drawing.Color.LightGray

        ElseIf PSI_TB_OK = 0 Then
            LED_PID_ERR.BorderStyle = System.Windows.Forms.BorderStyle.None
            LED_PID_ERR.BackColor = System.Drawing.Color.LightGray
        Else

            LED_PID_ERR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle

            ' With checking enabled, the colour follows the PID_ERR bit (&H40 of Buff_B): red when
            ' it is set and lime when it is clear.
            If (PID_ERR_CHK <> 0) Then
                If PID_ERR <> 0 Then
                    LED_PID_ERR.BackColor = System.Drawing.Color.Red
                Else
                    LED_PID_ERR.BackColor = System.Drawing.Color.Lime
                End If
            Else
                LED_PID_ERR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                LED_PID_ERR.BackColor = System.Drawing.Color.LightGray
            End If
        End If

    End Sub

    Public Sub User_PID_Detail(ByRef Buff_A As String, ByRef Buff_B As String, ByRef Buff_C As String, ByVal USER_No As Integer, ByRef LED_CC_ERR As Label, ByRef LED_PID_ERR As Label, ByRef PID_NAME As System.Windows.Forms.Control, ByRef PID_PARA As System.Windows.Forms.Control, ByRef CC_ERR_CHK As Integer, ByRef PID_ERR_CHK As Integer, ByVal USER_USE As Integer, ByRef ITV_NAME As Label, ByRef ITV_PARA As Label, ByRef NO_DET_Error As Integer)

        ' Handles a user-defined stream. The stream value is built the same way as in PID_Detail,
        ' but all three flags come from Buff_C, and USER_USE adds one more greyed-out state.
        Dim PID_DET As Integer

        Dim CC_ERR_det_bit As Integer
        Dim PID_ERR_det_bit As Integer

        Dim TransPID_str As String
        Dim TransPID As Integer

        Dim Buff_01 As Single
        Dim Buff_02 As Single

        '*********************************************
        If (USER_No = 1) Then
            ' USER_No = 2 uses bits &H40, &H20 and &H10 of Buff_C. Any other number, including 1,
            ' uses bits 4, 2 and 1. For example, Buff_C = "80" (&H50) with USER_No 2 gives PID_DET
            ' 1, CC_ERR_det_bit 0 and PID_ERR_det_bit 1.
            If (CLng(Buff_C) And 4S) = 4S Then
                PID_DET = 1
            Else
                PID_DET = 0
            End If
        ElseIf (USER_No = 2) Then
            If (CLng(Buff_C) And &H40S) = &H40S Then
                PID_DET = 1
            Else
                PID_DET = 0
            End If
        Else
            If (CLng(Buff_C) And 4S) = 4S Then
                PID_DET = 1
            Else
                PID_DET = 0
            End If
        End If

        '*********************************************
        If (USER_No = 1) Then
            If (CLng(Buff_C) And 2S) = 2S Then
                CC_ERR_det_bit = 1
            Else
                CC_ERR_det_bit = 0
            End If
        ElseIf (USER_No = 2) Then
            If (CLng(Buff_C) And &H20S) = &H20S Then
                CC_ERR_det_bit = 1
            Else
                CC_ERR_det_bit = 0
            End If
        Else
            If (CLng(Buff_C) And 2S) = 2S Then
                CC_ERR_det_bit = 1
            Else
                CC_ERR_det_bit = 0
            End If
        End If
        '*********************************************
        If (USER_No = 1) Then
            If (CLng(Buff_C) And 1S) = 1S Then
                PID_ERR_det_bit = 1
            Else
                PID_ERR_det_bit = 0
            End If
        ElseIf (USER_No = 2) Then
            If (CLng(Buff_C) And &H10S) = &H10S Then
                PID_ERR_det_bit = 1
            Else
                PID_ERR_det_bit = 0
            End If
        Else
            If (CLng(Buff_C) And 1S) = 1S Then
                PID_ERR_det_bit = 1
            Else
                PID_ERR_det_bit = 0
            End If
        End If

        '*********************************************
        Buff_01 = CLng(Buff_A) And 255S

        ' Same 13-bit value as in PID_Detail. For example, Buff_A "255" and Buff_B "31" give 255 +
        ' 31*256 = 8191, shown as "0x1FFF".
        Buff_02 = (CLng(Buff_B) And 31S) * 256S
        TransPID_str = CStr(Buff_01 + Buff_02)
        TransPID = CInt(TransPID_str)

        ' Each branch order here is checked top to bottom, and the first match wins. The order is:
        ' unused stream, then lost connection or NO_DET_Error, then a clear PID_ERR_det_bit, then
        ' the detection bits, then the normal style.
        If USER_USE = 0 Then

            PID_NAME.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_NAME.ForeColor = System.Drawing.SystemColors.GrayText
            PID_NAME.Enabled = False

            PID_PARA.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_PARA.ForeColor = System.Drawing.SystemColors.GrayText
            PID_PARA.Text = "-----"
            PID_PARA.Enabled = False

            ITV_NAME.Enabled = False
            ITV_PARA.Text = "-----"
            ITV_PARA.Enabled = False

        ElseIf (NO_DET_Error Or CInt(BasStart_Main.GUI_Connect_OK = 0)) Then

            PID_NAME.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_NAME.ForeColor = System.Drawing.SystemColors.GrayText
            PID_NAME.Enabled = False

            PID_PARA.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_PARA.ForeColor = System.Drawing.SystemColors.GrayText
            PID_PARA.Text = "-----"
            PID_PARA.Enabled = False

            ITV_NAME.Enabled = False
            ITV_PARA.Text = "-----"
            ITV_PARA.Enabled = False

        ElseIf PID_ERR_det_bit = 0 Then

            ' When PID_ERR_det_bit is 0, the stream stays enabled in fuchsia with its hex value
            ' shown, while the ITV value is cleared to "-----".
            PID_NAME.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_NAME.ForeColor = System.Drawing.Color.Fuchsia
            PID_NAME.Enabled = True

            PID_PARA.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_PARA.ForeColor = System.Drawing.Color.Fuchsia
            PID_PARA.Text = "0x" & Microsoft.VisualBasic.Conversion.Hex(TransPID)
            PID_PARA.Enabled = True

            ITV_NAME.Enabled = True
            ITV_PARA.Text = "-----"
            ITV_PARA.Enabled = True

        ElseIf (CInt(PID_DET = 1) Or CC_ERR_det_bit) Then

            ' Either PID_DET or CC_ERR_det_bit being set gives the bold red style. In this branch
            ' and the normal branch, ITV_PARA.Text is left unchanged and only re-enabled.
            PID_NAME.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
            PID_NAME.ForeColor = System.Drawing.Color.Red
            PID_NAME.Enabled = True

            PID_PARA.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
            PID_PARA.ForeColor = System.Drawing.Color.Red
            PID_PARA.Text = "0x" & Microsoft.VisualBasic.Conversion.Hex(TransPID)
            PID_PARA.Enabled = True

            ITV_NAME.Enabled = True
            ITV_PARA.Enabled = True

        Else

            PID_NAME.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_NAME.ForeColor = System.Drawing.SystemColors.ControlText
            PID_NAME.Enabled = True

            PID_PARA.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
            PID_PARA.ForeColor = System.Drawing.SystemColors.ControlText
            PID_PARA.Text = "0x" & Microsoft.VisualBasic.Conversion.Hex(TransPID)
            PID_PARA.Enabled = True

            ITV_NAME.Enabled = True
            ITV_PARA.Enabled = True

        End If

        '****************************************************************
        '****************************************************************

        If USER_USE = 0 Then
            ' The CC LED is greyed with no border in the same three cases that grey or tint the
            ' labels above. It is live only when PID_ERR_det_bit is set.
            LED_CC_ERR.BorderStyle = System.Windows.Forms.BorderStyle.None
            LED_CC_ERR.BackColor = System.Drawing.Color.LightGray
        ElseIf (NO_DET_Error Or CInt(BasStart_Main.GUI_Connect_OK = 0)) Then
            LED_CC_ERR.BorderStyle = System.Windows.Forms.BorderStyle.None
            LED_CC_ERR.BackColor = System.Drawing.Color.LightGray

        ElseIf PID_ERR_det_bit = 0 Then

            LED_CC_ERR.BorderStyle = System.Windows.Forms.BorderStyle.None
            LED_CC_ERR.BackColor = System.Drawing.Color.LightGray

        Else

            LED_CC_ERR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            ' When CC_ERR_CHK is non-zero, the colour follows PID_DET (bit 4 or &H40 of Buff_C).
            ' When CC_ERR_CHK is zero, the LED keeps its border but stays light grey.
            If (CC_ERR_CHK <> 0) Then
                If (PID_DET <> 0) Then
                    LED_CC_ERR.BackColor = System.Drawing.Color.Red
                Else
                    LED_CC_ERR.BackColor = System.Drawing.Color.Lime
                End If
            Else

                LED_CC_ERR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                LED_CC_ERR.BackColor = System.Drawing.Color.LightGray

            End If

        End If

        If USER_USE = 0 Then
            LED_PID_ERR.BorderStyle = System.Windows.Forms.BorderStyle.None
            LED_PID_ERR.BackColor = System.Drawing.Color.LightGray
        ElseIf (NO_DET_Error Or CInt(BasStart_Main.GUI_Connect_OK = 0)) Then
            LED_PID_ERR.BorderStyle = System.Windows.Forms.BorderStyle.None
            LED_PID_ERR.BackColor = System.Drawing.Color.LightGray
        ElseIf PID_ERR_det_bit = 0 Then
            LED_PID_ERR.BorderStyle = System.Windows.Forms.BorderStyle.None
            LED_PID_ERR.BackColor = System.Drawing.Color.LightGray
        Else
            LED_PID_ERR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            ' When PID_ERR_CHK is non-zero, this LED's colour follows CC_ERR_det_bit (bit 2 or
            ' &H20 of Buff_C). PID_ERR_det_bit only decides whether the LED is live at all.
            If (PID_ERR_CHK <> 0) Then
                If (CC_ERR_det_bit <> 0) Then
                    LED_PID_ERR.BackColor = System.Drawing.Color.Red
                Else
                    LED_PID_ERR.BackColor = System.Drawing.Color.Lime
                End If
            Else
                LED_PID_ERR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                LED_PID_ERR.BackColor = System.Drawing.Color.LightGray
            End If
        End If

    End Sub

    ''' <summary>
    ''' Copies status bits into 0/1 flags for inputs 1 and 2; it needs RX_Input_Buffer(1) to have
    ''' run first. Byte 28 bits 1..128 give PAT, PMT, VID, AUD1, AUD2, AAC1, AAC2 and DAT1, and byte
    ''' 29 gives DAT2 from bit 1 and PCR from bit 32. Bytes 30 and 31 give the CC flags in the same
    ''' order, except that PCR uses bit 2 of byte 31.
    ''' </summary>
    Public Sub PID_ErrorFlag_Read()

        '===========================================================
        'Input1
        If (BasStart_Main.BufStatus_CS5(0, 28) And 1S) = 1S Then
            BasStart_Main.IN1_PAT_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_PAT_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 28) And 2S) = 2S Then
            BasStart_Main.IN1_PMT_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_PMT_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 28) And 4S) = 4S Then
            BasStart_Main.IN1_VID_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_VID_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 28) And 8S) = 8S Then
            BasStart_Main.IN1_AUD1_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_AUD1_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 28) And 16S) = 16S Then
            BasStart_Main.IN1_AUD2_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_AUD2_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 28) And 32S) = 32S Then
            BasStart_Main.IN1_AAC1_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_AAC1_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 28) And 64S) = 64S Then
            BasStart_Main.IN1_AAC2_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_AAC2_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 28) And 128S) = 128S Then
            BasStart_Main.IN1_DAT1_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_DAT1_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 29) And 1S) = 1S Then
            BasStart_Main.IN1_DAT2_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_DAT2_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 29) And 32S) = 32S Then
            BasStart_Main.IN1_PCR_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_PCR_PID_ERR_DET = 0
        End If

        ' The user flags come from the low bytes of status words 21, 23 and 25, with bit 128 for
        ' the PID error. The same three words are read again for input 2, so every IN2_USR flag
        ' equals its IN1 counterpart.
        If (BasStart_Main.BufStatus_CS6(21) And 128S) = 128S Then
            BasStart_Main.IN1_USR1_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_USR1_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS6(23) And 128S) = 128S Then
            BasStart_Main.IN1_USR2_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_USR2_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS6(25) And 128S) = 128S Then
            BasStart_Main.IN1_USR3_PID_ERR_DET = 1
        Else
            BasStart_Main.IN1_USR3_PID_ERR_DET = 0
        End If

        ''Input2
        If (BasStart_Main.BufStatus_CS5(1, 28) And 1S) = 1S Then
            BasStart_Main.IN2_PAT_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_PAT_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 28) And 2S) = 2S Then
            BasStart_Main.IN2_PMT_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_PMT_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 28) And 4S) = 4S Then
            BasStart_Main.IN2_VID_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_VID_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 28) And 8S) = 8S Then
            BasStart_Main.IN2_AUD1_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_AUD1_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 28) And 16S) = 16S Then
            BasStart_Main.IN2_AUD2_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_AUD2_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 28) And 32S) = 32S Then
            BasStart_Main.IN2_AAC1_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_AAC1_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 28) And 64S) = 64S Then
            BasStart_Main.IN2_AAC2_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_AAC2_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 28) And 128S) = 128S Then
            BasStart_Main.IN2_DAT1_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_DAT1_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 29) And 1S) = 1S Then
            BasStart_Main.IN2_DAT2_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_DAT2_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 29) And 32S) = 32S Then
            BasStart_Main.IN2_PCR_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_PCR_PID_ERR_DET = 0
        End If

        ' This block reads the same words as the input 1 block, not a second row.
        If (BasStart_Main.BufStatus_CS6(21) And 128S) = 128S Then
            BasStart_Main.IN2_USR1_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_USR1_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS6(23) And 128S) = 128S Then
            BasStart_Main.IN2_USR2_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_USR2_PID_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS6(25) And 128S) = 128S Then
            BasStart_Main.IN2_USR3_PID_ERR_DET = 1
        Else
            BasStart_Main.IN2_USR3_PID_ERR_DET = 0
        End If


        ''CC_ERROR
        'input1

        If (BasStart_Main.BufStatus_CS5(0, 30) And 1S) = 1S Then
            ' For example, if BufStatus_CS5(0, 30) is 5, then PAT (bit 1) and VID (bit 4) are set
            ' and every other flag from that byte is cleared.
            BasStart_Main.IN1_PAT_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_PAT_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 30) And 2S) = 2S Then
            BasStart_Main.IN1_PMT_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_PMT_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 30) And 4S) = 4S Then
            BasStart_Main.IN1_VID_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_VID_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 30) And 8S) = 8S Then
            BasStart_Main.IN1_AUD1_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_AUD1_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 30) And 16S) = 16S Then
            BasStart_Main.IN1_AUD2_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_AUD2_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 30) And 32S) = 32S Then
            BasStart_Main.IN1_AAC1_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_AAC1_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 30) And 64S) = 64S Then
            BasStart_Main.IN1_AAC2_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_AAC2_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 30) And 128S) = 128S Then
            BasStart_Main.IN1_DAT1_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_DAT1_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 31) And 1S) = 1S Then
            BasStart_Main.IN1_DAT2_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_DAT2_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(0, 31) And 2S) = 2S Then
            BasStart_Main.IN1_PCR_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_PCR_CC_ERR_DET = 0
        End If

        ' Bit 64 of words 21, 23 and 25 gives the user CC flags, and as with the PID flags, the
        ' input 2 copies below read the same words.
        If (BasStart_Main.BufStatus_CS6(21) And 64S) = 64S Then
            BasStart_Main.IN1_USR1_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_USR1_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS6(23) And 64S) = 64S Then
            BasStart_Main.IN1_USR2_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_USR2_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS6(25) And 64S) = 64S Then
            BasStart_Main.IN1_USR3_CC_ERR_DET = 1
        Else
            BasStart_Main.IN1_USR3_CC_ERR_DET = 0
        End If

        'Input2
        If (BasStart_Main.BufStatus_CS5(1, 30) And 1S) = 1S Then
            BasStart_Main.IN2_PAT_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_PAT_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 30) And 2S) = 2S Then
            BasStart_Main.IN2_PMT_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_PMT_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 30) And 4S) = 4S Then
            BasStart_Main.IN2_VID_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_VID_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 30) And 8S) = 8S Then
            BasStart_Main.IN2_AUD1_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_AUD1_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 30) And 16S) = 16S Then
            BasStart_Main.IN2_AUD2_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_AUD2_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 30) And 32S) = 32S Then
            BasStart_Main.IN2_AAC1_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_AAC1_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 30) And 64S) = 64S Then
            BasStart_Main.IN2_AAC2_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_AAC2_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 30) And 128S) = 128S Then
            BasStart_Main.IN2_DAT1_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_DAT1_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 31) And 1S) = 1S Then
            BasStart_Main.IN2_DAT2_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_DAT2_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS5(1, 31) And 2S) = 2S Then
            BasStart_Main.IN2_PCR_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_PCR_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS6(21) And 64S) = 64S Then
            BasStart_Main.IN2_USR1_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_USR1_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS6(23) And 64S) = 64S Then
            BasStart_Main.IN2_USR2_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_USR2_CC_ERR_DET = 0
        End If

        If (BasStart_Main.BufStatus_CS6(25) And 64S) = 64S Then
            BasStart_Main.IN2_USR3_CC_ERR_DET = 1
        Else
            BasStart_Main.IN2_USR3_CC_ERR_DET = 0
        End If

        ''*************************************

        If (BasStart_Main.BufStatus_CS6(21) And 32S) = 32S Then
            ' Bit 32 of words 21, 23 and 25 gives USER1_USE to USER3_USE, which callers can pass
            ' as USER_USE to User_PID_Detail to grey out unused streams.
            BasStart_Main.USER1_USE = 1
        Else
            BasStart_Main.USER1_USE = 0
        End If

        If (BasStart_Main.BufStatus_CS6(23) And 32S) = 32S Then
            BasStart_Main.USER2_USE = 1
        Else
            BasStart_Main.USER2_USE = 0
        End If

        If (BasStart_Main.BufStatus_CS6(25) And 32S) = 32S Then
            BasStart_Main.USER3_USE = 1
        Else
            BasStart_Main.USER3_USE = 0
        End If

    End Sub
End Module
