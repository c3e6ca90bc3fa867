' Reads a device clock from a status buffer and shows it as weekday, date and time labels on the
' main form, or as dashes when not connected. TimeViewControl also saves each formatted part in
' shared strings. TimeSetInit fills the time-setting form from Data_Byte settings and rebuilds a
' date from those shared strings, so it depends on TimeViewControl having run first.
Option Compare Text

Module WATCH_VIEW
    Public Sub TimeViewControl()
        Dim nHour, nMinuts, nSecond As Integer
        Dim nDay, nMonth, nYear As Integer
        Dim nWeekDay As Integer

        ' Slots &H300 to &H306 hold second, minute, hour, day, weekday, month and year in that
        ' order; Val turns a non-numeric entry into 0.
        nSecond = Val(BufStatus_CS5_Other(&H300))
        nMinuts = Val(BufStatus_CS5_Other(&H301))
        nHour = Val(BufStatus_CS5_Other(&H302))
        nDay = Val(BufStatus_CS5_Other(&H303))
        nWeekDay = Val(BufStatus_CS5_Other(&H304))
        nMonth = Val(BufStatus_CS5_Other(&H305))
        nYear = Val(BufStatus_CS5_Other(&H306))


        Str_TimeViewDay = Format(nDay, "00")
        Str_TimeViewMonth = Format(nMonth, "00")
        ' The year is kept as two digits, so a raw 5 becomes "2005".
        Str_TimeViewYear = "20" & Format(nYear, "00")

        If GUI_Connect_OK Then
            ' 0 is Sunday (red) and 6 is Saturday (aqua); any other value leaves the label as it
            ' was.
            Select Case nWeekDay
                Case 0
                    SDI_Main.Lbl_Week.Text = "Sun"
                    SDI_Main.Lbl_Week.ForeColor = Color.Red
                Case 1
                    SDI_Main.Lbl_Week.Text = "Mon"
                    SDI_Main.Lbl_Week.ForeColor = Color.White
                Case 2
                    SDI_Main.Lbl_Week.Text = "Tue"
                    SDI_Main.Lbl_Week.ForeColor = Color.White
                Case 3
                    SDI_Main.Lbl_Week.Text = "Wed"
                    SDI_Main.Lbl_Week.ForeColor = Color.White
                Case 4
                    SDI_Main.Lbl_Week.Text = "Thr"
                    SDI_Main.Lbl_Week.ForeColor = Color.White
                Case 5
                    SDI_Main.Lbl_Week.Text = "Fri"
                    SDI_Main.Lbl_Week.ForeColor = Color.White
                Case 6
                    SDI_Main.Lbl_Week.Text = "Sat"
                    SDI_Main.Lbl_Week.ForeColor = Color.Aqua
            End Select
        Else
            SDI_Main.Lbl_Week.Text = "----"
        End If

        ' This is saved even when not connected, so it always holds the last raw weekday number.
        Str_TimeViewWeek = nWeekDay

        If GUI_Connect_OK Then
            SDI_Main.Lbl_Date.Text = Str_TimeViewYear & "." & Str_TimeViewMonth & "." & Str_TimeViewDay
        Else
            SDI_Main.Lbl_Date.Text = "--------"
        End If


        Str_TimeViewSecond = Format(nSecond, "00")
        Str_TimeViewMinuts = Format(nMinuts, "00")
        Str_TimeViewHour = Format(nHour, "00")
        If GUI_Connect_OK Then
            SDI_Main.Lbl_Time.Text = Str_TimeViewHour & ":" & Str_TimeViewMinuts & ":" & Str_TimeViewSecond
        Else
            SDI_Main.Lbl_Time.Text = "----------"
        End If
    End Sub

    Public Sub TimeSetInit()
        Dim nTemp As Integer
        Dim i As Integer

        If Data_Byte(1907) Then
            TIME.cbSynchronizeWithNTP.Checked = True
        End If



        '-----------------------------------------------------------
        TIME.Cmb_NTP_Offset.Items.Clear()
        ' Indices 0–23 hold +24H down to +1H; the loop leaves i at 0, so "0H" lands at index 24,
        ' then -1H to -24H fill 25–48. A stored 24 selects 0H.
        For i = 24 To 1 Step -1
            TIME.Cmb_NTP_Offset.Items.Add("+" & CStr(i) & "H")
        Next
        TIME.Cmb_NTP_Offset.Items.Add(CStr(i) & "H")
        For i = -1 To -24 Step -1
            TIME.Cmb_NTP_Offset.Items.Add(CStr(i) & "H")
        Next
        TIME.Cmb_NTP_Offset.SelectedIndex = Data_Byte(1908)
        nTemp = Data_Byte(1152)
        ' Each octet is capped at 255 before it is given to its address field.
        If nTemp > 255 Then nTemp = 255
        TIME.nudIP1.Value = nTemp
        nTemp = Data_Byte(1153)
        If nTemp > 255 Then nTemp = 255
        TIME.nudIP2.Value = nTemp
        nTemp = Data_Byte(1154)
        If nTemp > 255 Then nTemp = 255
        TIME.nudIP3.Value = nTemp
        nTemp = Data_Byte(1155)
        If nTemp > 255 Then nTemp = 255
        TIME.nudIP4.Value = nTemp


        '-----------------------------------------------------------
        Dim strDateTime As String = Str_TimeViewYear & "/" & Str_TimeViewMonth & "/" & Str_TimeViewDay & " " & Str_TimeViewHour & ":" & Str_TimeViewMinuts & ":" & Str_TimeViewSecond
        ' An invalid date, such as month 00 from an empty buffer, fails IsDate, and the picker
        ' keeps its current value.
        If IsDate(strDateTime) Then TIME.dateTimeModule.Value = CDate(strDateTime)
    End Sub
End Module
