' GPIO_Init fills two label tables in place. BufGPIO_ItemIN gets sixteen control names, prefixed
' CTL-, at indices 0 to 15, and BufGPIO_ItemOUT gets twenty status names, prefixed STA-, at
' indices 0 to 19. Each call overwrites those slots.
Option Explicit On

Module BusGpioFunc
    Public Sub GPIO_Init()

        ''Set Initial Message
        BufGPIO_ItemIN(0) = "CTL-None"
        BufGPIO_ItemIN(1) = "CTL-Output-In1"
        BufGPIO_ItemIN(2) = "CTL-Output-In2"
        BufGPIO_ItemIN(3) = "CTL-Monitor-In1"
        BufGPIO_ItemIN(4) = "CTL-Monitor-In2"

        BufGPIO_ItemIN(5) = "CTL-Monitor-Out"
        BufGPIO_ItemIN(6) = "CTL-Auto"
        BufGPIO_ItemIN(7) = "CTL-Auto-A"
        BufGPIO_ItemIN(8) = "CTL-Auto-B"
        BufGPIO_ItemIN(9) = "CTL-Manual"

        ' From index 10 the two tables stop lining up: Lock On is index 10 here but index 12 in
        ' the output table.
        BufGPIO_ItemIN(10) = "CTL-Lock On"
        BufGPIO_ItemIN(11) = "CTL-Lock Off"
        BufGPIO_ItemIN(12) = "CTL-TG Output"
        BufGPIO_ItemIN(13) = "CTL-TG Monitor"
        BufGPIO_ItemIN(14) = "CTL-TG Mode"
        BufGPIO_ItemIN(15) = "CTL-TG Key Lock"

        BufGPIO_ItemOUT(0) = "STA-None"
        BufGPIO_ItemOUT(1) = "STA-Output-In1"
        BufGPIO_ItemOUT(2) = "STA-Output-In2"
        BufGPIO_ItemOUT(3) = "STA-Monitor-In1"
        BufGPIO_ItemOUT(4) = "STA-Monitor-In2"

        BufGPIO_ItemOUT(5) = "STA-Monitor-Out"
        BufGPIO_ItemOUT(6) = "STA-Auto"
        BufGPIO_ItemOUT(7) = "STA-Auto-A"
        BufGPIO_ItemOUT(8) = "STA-Auto-B"
        BufGPIO_ItemOUT(9) = "STA-Manual"

        BufGPIO_ItemOUT(10) = "STA-AB/Auto"
        BufGPIO_ItemOUT(11) = "STA-AB/Manual"
        BufGPIO_ItemOUT(12) = "STA-Lock On"
        BufGPIO_ItemOUT(13) = "STA-Lock Off"
        BufGPIO_ItemOUT(14) = "STA-Input1 OK"
        BufGPIO_ItemOUT(15) = "STA-Input1 NG"

        BufGPIO_ItemOUT(16) = "STA-Input2 OK"
        BufGPIO_ItemOUT(17) = "STA-Input2 NG"
        BufGPIO_ItemOUT(18) = "STA-Output OK"
        ' Index 19 needs BufGPIO_ItemOUT to hold at least 20 slots; a smaller array throws
        ' IndexOutOfRangeException.
        BufGPIO_ItemOUT(19) = "STA-Output NG"

    End Sub

End Module
