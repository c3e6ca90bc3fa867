' Checks, loads and tests the IP settings shown on the form reached through BasStart_Main.IP.
' IP_Init fills the form from four ini entries (address text and a check flag each) and builds the
' mask and gateway text from the status buffer. It also saves those two as Old_MY_SM and
' Old_MY_GW. IP_SELECT later reads the form back and checks every octet against 0–255. On failure
' it restores the values IP_Init loaded and sets TX_Error; otherwise it publishes the rebuilt
' addresses. IP_Init must therefore run before IP_SELECT, and IP_PING_Check pings whichever
' address is selected through WMI.
Option Compare Text
Option Strict Off
Option Explicit On

Module BasIP_SetFunc

    ''' <summary>
    ''' Holds the four address radio buttons at indexes 0–3; both IP_Init and IP_SELECT refill it
    ''' from the form before using it.
    ''' </summary>
    Public BtnIP_Chk() As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Holds the four address text boxes, in the same index order as BtnIP_Chk, so index n of both
    ''' arrays always refers to the same address slot.
    ''' </summary>
    Public TxtIP_Chk() As System.Windows.Forms.TextBox

    '------------------------------------------------------------------------------------
    '   機能：IP_ADRESS、IP_GetWAY、MY_SM 入力チェック関数
    '------------------------------------------------------------------------------------
    Public Sub IP_SELECT()

        Dim IP_SET0 As String
        Dim IP_SET1 As String
        Dim IP_SET2 As String
        Dim IP_SET3 As String

        Dim MY_SET1 As String
        Dim MY_SET2 As String

        ' ReDim(4) gives five slots, 0 to 4, but only 0–3 are filled, so slot 4 stays Nothing;
        ' refilling on every call keeps the arrays pointing at the current form's controls.
        ReDim BtnIP_Chk(4)
        ReDim TxtIP_Chk(4)

        ' ラジオボタンの配列化
        BtnIP_Chk(0) = WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR0
        BtnIP_Chk(1) = WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR1
        BtnIP_Chk(2) = WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR2
        BtnIP_Chk(3) = WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR3

        ' テキストボックスの配列化
        TxtIP_Chk(0) = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR0
        TxtIP_Chk(1) = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR1
        TxtIP_Chk(2) = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR2
        TxtIP_Chk(3) = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR3

        ' 現在選択 されている設定を取得
        Dim LoopCount As Integer

        ' Records the selection as 1 for the checked button and 0 for the others, e.g. with button
        ' 2 checked NewMyIP_Set becomes 0,0,1,0; this runs even when a later check fails.
        For LoopCount = 0 To 3
            If BtnIP_Chk(LoopCount).Checked = True Then
                WindowsApplication1.BasStart_Main.NewMyIP_Set(LoopCount) = 1
            Else
                WindowsApplication1.BasStart_Main.NewMyIP_Set(LoopCount) = 0
            End If
        Next LoopCount

        ' 現在の設定をStringに
        IP_SET0 = TxtIP_Chk(0).Text
        IP_SET1 = TxtIP_Chk(1).Text
        IP_SET2 = TxtIP_Chk(2).Text
        IP_SET3 = TxtIP_Chk(3).Text

        ' The mask and gateway fields go through the same split, pad and range check as the four
        ' addresses.
        MY_SET1 = WindowsApplication1.BasStart_Main.IP.Txt_My_SM.Text
        MY_SET2 = WindowsApplication1.BasStart_Main.IP.Txt_My_GW.Text

        ' A field with fewer than four dot-separated parts is given out-of-range octets, so the
        ' check below reports it. Any parts after the fourth are ignored.
        Dim IP_OCT0() As String = Split(IP_SET0, ".")
        Dim IP_OCT1() As String = Split(IP_SET1, ".")
        Dim IP_OCT2() As String = Split(IP_SET2, ".")
        Dim IP_OCT3() As String = Split(IP_SET3, ".")
        Dim MY_OCT() As String = Split(MY_SET1, ".")
        Dim GW_OCT() As String = Split(MY_SET2, ".")
        If UBound(IP_OCT0) < 3 Then IP_OCT0 = New String() {"-1", "-1", "-1", "-1"}
        If UBound(IP_OCT1) < 3 Then IP_OCT1 = New String() {"-1", "-1", "-1", "-1"}
        If UBound(IP_OCT2) < 3 Then IP_OCT2 = New String() {"-1", "-1", "-1", "-1"}
        If UBound(IP_OCT3) < 3 Then IP_OCT3 = New String() {"-1", "-1", "-1", "-1"}
        If UBound(MY_OCT) < 3 Then MY_OCT = New String() {"-1", "-1", "-1", "-1"}
        If UBound(GW_OCT) < 3 Then GW_OCT = New String() {"-1", "-1", "-1", "-1"}

        ' These arrays are String, so Val's numeric result is stored as text and later compared
        ' numerically with 255 and 0 under Option Strict Off; Val reads only the leading number,
        ' so " 010" gives "10", "12a" gives "12" and text with no leading digits gives "0".
        Dim IP_Adr0(4) As String
        Dim IP_Adr1(4) As String
        Dim IP_Adr2(4) As String
        Dim IP_Adr3(4) As String
        Dim My_Adr(4) As String
        Dim GW_Adr(4) As String

        IP_Adr0(0) = Val(IP_OCT0(0))
        IP_Adr0(1) = Val(IP_OCT0(1))
        IP_Adr0(2) = Val(IP_OCT0(2))
        IP_Adr0(3) = Val(IP_OCT0(3))
        IP_Adr1(0) = Val(IP_OCT1(0))
        IP_Adr1(1) = Val(IP_OCT1(1))
        IP_Adr1(2) = Val(IP_OCT1(2))
        IP_Adr1(3) = Val(IP_OCT1(3))
        IP_Adr2(0) = Val(IP_OCT2(0))
        IP_Adr2(1) = Val(IP_OCT2(1))
        IP_Adr2(2) = Val(IP_OCT2(2))
        IP_Adr2(3) = Val(IP_OCT2(3))
        IP_Adr3(0) = Val(IP_OCT3(0))
        IP_Adr3(1) = Val(IP_OCT3(1))
        IP_Adr3(2) = Val(IP_OCT3(2))
        IP_Adr3(3) = Val(IP_OCT3(3))
        My_Adr(0) = Val(MY_OCT(0))
        My_Adr(1) = Val(MY_OCT(1))
        My_Adr(2) = Val(MY_OCT(2))
        My_Adr(3) = Val(MY_OCT(3))
        GW_Adr(0) = Val(GW_OCT(0))
        GW_Adr(1) = Val(GW_OCT(1))
        GW_Adr(2) = Val(GW_OCT(2))
        GW_Adr(3) = Val(GW_OCT(3))

        If (IP_Adr0(0) > 255) Or (IP_Adr0(1) > 255) Or (IP_Adr0(2) > 255) Or (IP_Adr0(3) > 255) Or (IP_Adr0(0) < 0) Or (IP_Adr0(1) < 0) Or (IP_Adr0(2) < 0) Or (IP_Adr0(3) < 0) Then
            MsgBox("【入力エラー】IPアドレス設定値" & vbCr & vbCr & _
            "この値は設定範囲外です。" & vbCr & _
            "設定範囲は、0～255です。", MsgBoxStyle.Exclamation, "TSS-6200")
            WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR0.Text = WindowsApplication1.BasStart_Main.UserIP_Adr(0)
            WindowsApplication1.BasStart_Main.TX_Error = 1
        End If
        If (IP_Adr1(0) > 255) Or (IP_Adr1(1) > 255) Or (IP_Adr1(2) > 255) Or (IP_Adr1(3) > 255) Or (IP_Adr1(0) < 0) Or (IP_Adr1(1) < 0) Or (IP_Adr1(2) < 0) Or (IP_Adr1(3) < 0) Then
            MsgBox("【入力エラー】IPアドレス設定値" & vbCr & vbCr & _
            "この値は設定範囲外です。" & vbCr & _
            "設定範囲は、0～255です。", MsgBoxStyle.Exclamation, "TSS-6200")
            WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR1.Text = WindowsApplication1.BasStart_Main.UserIP_Adr(1)
            WindowsApplication1.BasStart_Main.TX_Error = 1
        End If
        If (IP_Adr2(0) > 255) Or (IP_Adr2(1) > 255) Or (IP_Adr2(2) > 255) Or (IP_Adr2(3) > 255) Or (IP_Adr2(0) < 0) Or (IP_Adr2(1) < 0) Or (IP_Adr2(2) < 0) Or (IP_Adr2(3) < 0) Then
            MsgBox("【入力エラー】IPアドレス設定値" & vbCr & vbCr & _
            "この値は設定範囲外です。" & vbCr & _
            "設定範囲は、0～255です。", MsgBoxStyle.Exclamation, "TSS-6200")
            WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR2.Text = WindowsApplication1.BasStart_Main.UserIP_Adr(2)
            WindowsApplication1.BasStart_Main.TX_Error = 1
        End If
        If (IP_Adr3(0) > 255) Or (IP_Adr3(1) > 255) Or (IP_Adr3(2) > 255) Or (IP_Adr3(3) > 255) Or (IP_Adr3(0) < 0) Or (IP_Adr3(1) < 0) Or (IP_Adr3(2) < 0) Or (IP_Adr3(3) < 0) Then
            MsgBox("【入力エラー】IPアドレス設定値" & vbCr & vbCr & _
                    "この値は設定範囲外です。" & vbCr & _
                    "設定範囲は、0～255です。", MsgBoxStyle.Exclamation, "TSS-6200")
            WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR3.Text = WindowsApplication1.BasStart_Main.UserIP_Adr(3)
            WindowsApplication1.BasStart_Main.TX_Error = 1
        End If

        ' A failing mask resets both the text box and MY_SM to the Old_MY_SM snapshot taken in
        ' IP_Init, so the stored value never keeps rejected input.
        If (My_Adr(0) > 255) Or (My_Adr(1) > 255) Or (My_Adr(2) > 255) Or (My_Adr(3) > 255) Or (My_Adr(0) < 0) Or (My_Adr(1) < 0) Or (My_Adr(2) < 0) Or (My_Adr(3) < 0) Then
            MsgBox("【入力エラー】IPアドレス設定値" & vbCr & vbCr & _
            "この値は設定範囲外です。" & vbCr & _
            "設定範囲は、0～255です。", MsgBoxStyle.Exclamation, "TSS-6200")
            WindowsApplication1.BasStart_Main.IP.Txt_My_SM.Text = WindowsApplication1.BasStart_Main.Old_MY_SM
            WindowsApplication1.BasStart_Main.MY_SM = WindowsApplication1.BasStart_Main.Old_MY_SM
            WindowsApplication1.BasStart_Main.TX_Error = 1
        End If

        ' The gateway is handled like the mask, restoring from Old_MY_GW into both the text box
        ' and MY_GW.
        If (GW_Adr(0) > 255) Or (GW_Adr(1) > 255) Or (GW_Adr(2) > 255) Or (GW_Adr(3) > 255) Or (GW_Adr(0) < 0) Or (GW_Adr(1) < 0) Or (GW_Adr(2) < 0) Or (GW_Adr(3) < 0) Then
            MsgBox("【入力エラー】IPアドレス設定値" & vbCr & vbCr & _
            "この値は設定範囲外です。" & vbCr & _
            "設定範囲は、0～255です。", MsgBoxStyle.Exclamation, "TSS-6200")
            WindowsApplication1.BasStart_Main.IP.Txt_My_GW.Text = WindowsApplication1.BasStart_Main.Old_MY_GW
            WindowsApplication1.BasStart_Main.MY_GW = WindowsApplication1.BasStart_Main.Old_MY_GW
            WindowsApplication1.BasStart_Main.TX_Error = 1
        End If

        ' TX_Error is only ever set to 1 in this method, never cleared, so this branch runs only
        ' if it was 0 on entry and no check above failed.
        If WindowsApplication1.BasStart_Main.TX_Error = 0 Then

            Dim TempStr_IP_Adress(4) As String
            TempStr_IP_Adress(0) = IP_Adr0(0) & "." & IP_Adr0(1) & "." & IP_Adr0(2) & "." & IP_Adr0(3)
            TempStr_IP_Adress(1) = IP_Adr1(0) & "." & IP_Adr1(1) & "." & IP_Adr1(2) & "." & IP_Adr1(3)
            TempStr_IP_Adress(2) = IP_Adr2(0) & "." & IP_Adr2(1) & "." & IP_Adr2(2) & "." & IP_Adr2(3)
            TempStr_IP_Adress(3) = IP_Adr3(0) & "." & IP_Adr3(1) & "." & IP_Adr3(2) & "." & IP_Adr3(3)

            WindowsApplication1.BasStart_Main.NewMyIP(0) = TempStr_IP_Adress(0)
            WindowsApplication1.BasStart_Main.NewMyIP(1) = TempStr_IP_Adress(1)
            WindowsApplication1.BasStart_Main.NewMyIP(2) = TempStr_IP_Adress(2)
            WindowsApplication1.BasStart_Main.NewMyIP(3) = TempStr_IP_Adress(3)

            ' どのボタンが押されたかチェック
            If BtnIP_Chk(0).Checked = True Then
                WindowsApplication1.BasStart_Main.MY_IP = TempStr_IP_Adress(0)
            ElseIf BtnIP_Chk(1).Checked = True Then
                WindowsApplication1.BasStart_Main.MY_IP = TempStr_IP_Adress(1)
            ElseIf BtnIP_Chk(2).Checked = True Then
                WindowsApplication1.BasStart_Main.MY_IP = TempStr_IP_Adress(2)
            Else
                WindowsApplication1.BasStart_Main.MY_IP = TempStr_IP_Adress(3)
            End If

        End If

    End Sub

    '------------------------------------------------------------------------------------
    '   機能：現在 の設定状況を取得 -------------------------------------
    '------------------------------------------------------------------------------------
    Public Sub IP_Init()

        '------------------------
        '   Ping結果の表示 OFF
        '------------------------

        WindowsApplication1.BasStart_Main.IP.Led_Ping_OK.Visible = False
        WindowsApplication1.BasStart_Main.IP.Lbl_Ping_OK.Visible = False

        Dim LoopCount0 As Integer
        For LoopCount0 = 0 To 3
            ' Each key is built from the loop index, giving UserIP_Chk(0) to UserIP_Chk(3) in
            ' section 80SDICS_IniFile of the file named by IniFile.
            WindowsApplication1.BasStart_Main.UserIP_Chk(LoopCount0) = WindowsApplication1.BasIniFunc.GetIniInt("80SDICS_IniFile", "UserIP_Chk(" & LoopCount0 & ")", WindowsApplication1.BasStart_Main.IniFile)
        Next LoopCount0

        For LoopCount0 = 0 To 3
            ' A missing key yields the empty default, which later shows as an empty text box and
            ' is also what IP_SELECT restores on a failed check.
            WindowsApplication1.BasStart_Main.UserIP_Adr(LoopCount0) = WindowsApplication1.BasIniFunc.GetIni("80SDICS_IniFile", "UserIP_Adr(" & LoopCount0 & ")", "", WindowsApplication1.BasStart_Main.IniFile)
        Next LoopCount0

        ' TH-80S本体から自分のIPアドレスを確認
        WindowsApplication1.BasStart_Main.MY_SM = ""
        Dim TMP_1 As String
        Dim TMP_2 As String

        For LoopCount0 = 0 To 3
            TMP_1 = WindowsApplication1.BasStart_Main.BufStatus_CS5_Other((1095 + LoopCount0))
            If LoopCount0 = 3 Then
                WindowsApplication1.BasStart_Main.MY_SM = WindowsApplication1.BasStart_Main.MY_SM & TMP_1
            Else
                WindowsApplication1.BasStart_Main.MY_SM = WindowsApplication1.BasStart_Main.MY_SM & TMP_1 & "."
            End If
        Next LoopCount0

        WindowsApplication1.BasStart_Main.MY_GW = ""
        For LoopCount0 = 0 To 3
            ' The gateway text is built the same way from the next four elements, 1099–1102.
            TMP_2 = WindowsApplication1.BasStart_Main.BufStatus_CS5_Other((1099 + LoopCount0))
            If LoopCount0 = 3 Then
                WindowsApplication1.BasStart_Main.MY_GW = WindowsApplication1.BasStart_Main.MY_GW & TMP_2
            Else
                WindowsApplication1.BasStart_Main.MY_GW = WindowsApplication1.BasStart_Main.MY_GW & TMP_2 & "."
            End If
        Next LoopCount0

        WindowsApplication1.BasStart_Main.IP.Txt_My_SM.Text = WindowsApplication1.BasStart_Main.MY_SM
        WindowsApplication1.BasStart_Main.IP.Txt_My_GW.Text = WindowsApplication1.BasStart_Main.MY_GW

        ' These snapshots are what IP_SELECT falls back to when the mask or gateway entry is out
        ' of range.
        WindowsApplication1.BasStart_Main.Old_MY_SM = WindowsApplication1.BasStart_Main.MY_SM
        WindowsApplication1.BasStart_Main.Old_MY_GW = WindowsApplication1.BasStart_Main.MY_GW

        ' ラジオボタン、テキストボックスのセット
        ReDim BtnIP_Chk(4)
        ' Rebuilt here as well so the arrays are valid even if IP_SELECT has not yet run for this
        ' form.
        ReDim TxtIP_Chk(4)
        BtnIP_Chk(0) = WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR0
        BtnIP_Chk(1) = WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR1
        BtnIP_Chk(2) = WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR2
        BtnIP_Chk(3) = WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR3
        TxtIP_Chk(0) = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR0
        TxtIP_Chk(1) = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR1
        TxtIP_Chk(2) = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR2
        TxtIP_Chk(3) = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR3

        For LoopCount0 = 0 To 3
            ' The radio buttons follow the ini flags loaded above, one flag per address slot.
            If WindowsApplication1.BasStart_Main.UserIP_Chk(LoopCount0) = True Then
                BtnIP_Chk(LoopCount0).Checked = True
            Else
                BtnIP_Chk(LoopCount0).Checked = False
            End If
        Next LoopCount0

        For LoopCount0 = 0 To 3
            TxtIP_Chk(LoopCount0).Text = WindowsApplication1.BasStart_Main.UserIP_Adr(LoopCount0)
        Next LoopCount0

        '----------------------
        '  全 Form に割り当て
        '----------------------
        WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR0.Checked = BtnIP_Chk(0).Checked
        WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR1.Checked = BtnIP_Chk(1).Checked
        WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR2.Checked = BtnIP_Chk(2).Checked
        WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR3.Checked = BtnIP_Chk(3).Checked

        WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR0.Text = TxtIP_Chk(0).Text
        WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR1.Text = TxtIP_Chk(1).Text
        WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR2.Text = TxtIP_Chk(2).Text
        WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR3.Text = TxtIP_Chk(3).Text

    End Sub

    '------------------------------------------------------------------------------------
    '   機能：IPアドレス 疎通チェックコマンド
    '------------------------------------------------------------------------------------
    Public Sub IP_PING_Check()

        ' Ping結果の表示 OFF
        WindowsApplication1.BasStart_Main.IP.Led_Ping_OK.Visible = False
        ' The previous result is hidden first so an old OK or NG is not shown while the new ping
        ' runs.
        WindowsApplication1.BasStart_Main.IP.Lbl_Ping_OK.Visible = False

        Dim IP_Adress As String

        '   500ms待機
        System.Threading.Thread.Sleep(500)

        ' Uses the same first-checked-wins order as IP_SELECT, but reads the raw text box contents
        ' rather than the checked and normalized NewMyIP values.
        If WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR0.Checked = True Then
            IP_Adress = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR0.Text
        ElseIf WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR1.Checked = True Then
            IP_Adress = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR1.Text
        ElseIf WindowsApplication1.BasStart_Main.IP.Btn_IP_ADR2.Checked = True Then
            IP_Adress = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR2.Text
        Else
            IP_Adress = WindowsApplication1.BasStart_Main.IP.Txt_IP_ADR3.Text
        End If

        ' Backslashes are doubled before quotes are escaped, because the reverse order would
        ' double the backslash just added for each quote; e.g. a'b becomes a\'b inside the WQL
        ' string literal.
        Dim StrCode As String = Replace(IP_Adress, "\", "\\")
        StrCode = Replace(StrCode, "'", "\'")
        ' Pingクエリ
        Dim PingQuery As String
        PingQuery = "SELECT * FROM Win32_PingStatus WHERE Address='" & StrCode & "'"

        Dim objping As Object
        ' The indicators are made visible before the query, so if it returns no rows they keep
        ' whatever colour and text they had before.
        WindowsApplication1.BasStart_Main.IP.Led_Ping_OK.Visible = True
        WindowsApplication1.BasStart_Main.IP.Lbl_Ping_OK.Visible = True

        ' GetObject("winmgmts:") binds late to WMI, and querying Win32_PingStatus sends the ping
        ' as the results are enumerated, which blocks this thread until a reply or timeout.
        For Each objping In GetObject("winmgmts:").ExecQuery(PingQuery)
            ' StatusCode is read through late binding on Object, which Option Strict Off permits.
            Select Case objping.StatusCode
                ' 0:OK
                Case 0
                    WindowsApplication1.BasStart_Main.IP.Led_Ping_OK.BackColor = System.Drawing.Color.Lime
                    WindowsApplication1.BasStart_Main.IP.Lbl_Ping_OK.Text = "OK"
                    ' 11010:Time Out
                Case 11010
                    WindowsApplication1.BasStart_Main.IP.Led_Ping_OK.BackColor = System.Drawing.Color.Red
                    WindowsApplication1.BasStart_Main.IP.Lbl_Ping_OK.Text = "NG"
                ' Any other nonzero status is shown the same way as a timeout, so the display
                ' distinguishes only success from failure.
                Case Else
                    WindowsApplication1.BasStart_Main.IP.Led_Ping_OK.BackColor = System.Drawing.Color.Red
                    WindowsApplication1.BasStart_Main.IP.Lbl_Ping_OK.Text = "NG"
            End Select
        Next

    End Sub

End Module
