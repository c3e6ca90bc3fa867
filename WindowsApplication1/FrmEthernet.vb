' Edits the device's IPv4 address, subnet mask and default gateway, one octet per numeric box.
' Load gathers the twelve boxes into three arrays and fills them from the shared Data_Byte buffer.
' OK and Apply turn the box values into SETUP command lines and send them in one call. Closing a
' modeless instance only hides it.
Option Compare Text
Public Class FrmEthernet

    Private IpAddress(4) As NumericUpDown
    Private SubnetMask(4) As NumericUpDown
    Private DefaultGw(4) As NumericUpDown
    ''' <summary>
    ''' Each address takes four consecutive bytes in Data_Byte, first octet first, so the IP uses
    ''' 1140 to 1143 and the three blocks sit back to back.
    ''' </summary>
    Const IpAddressReadOffset As Integer = 1140
    Const SubnetMaskReadOffset As Integer = 1144
    Const DefaultGwReadOffset As Integer = 1148

    ''' <summary>
    ''' The same layout for the outgoing SETUP numbers: 116 to 127 in all.
    ''' </summary>
    Const IpAddressSetOffset As Integer = 116
    Const SubnetMaskSetOffset As Integer = 120
    Const DefaultGwSetOffset As Integer = 124


    Private Sub FrmEthernet_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        '共通関数の設定
        IpAddress(0) = IpAdr1
        IpAddress(1) = IpAdr2
        IpAddress(2) = IpAdr3
        IpAddress(3) = IpAdr4

        SubnetMask(0) = SubnetMask1
        SubnetMask(1) = SubnetMask2
        SubnetMask(2) = SubnetMask3
        SubnetMask(3) = SubnetMask4

        DefaultGw(0) = DefaultGw1
        DefaultGw(1) = DefaultGw2
        DefaultGw(2) = DefaultGw3
        DefaultGw(3) = DefaultGw4

        ' This must come after the arrays are filled, since Init indexes them.
        Init()


    End Sub

    ''' <summary>
    ''' It is public, so it can reload the boxes from Data_Byte.
    ''' </summary>
    Public Sub Init()

        For i As Integer = 0 To 3
            IpAddress(i).Value = Data_Byte(IpAddressReadOffset + i)
            SubnetMask(i).Value = Data_Byte(SubnetMaskReadOffset + i)
            DefaultGw(i).Value = Data_Byte(DefaultGwReadOffset + i)
        Next

    End Sub

    Private Sub FrmEthernet_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Me.ActiveControl = Nothing
    End Sub

    Private Sub UpdateEthernetSetting()
        Dim SendString As String = ""
        For i As Integer = 0 To 3
            ' With i = 2 and a box value of 10, this appends "SETUP,118,10" and a CRLF.
            SendString = SendString & "SETUP," & (IpAddressSetOffset + i).ToString & "," & IpAddress(i).Value.ToString & vbCrLf
        Next

        For i As Integer = 0 To 3
            SendString = SendString & "SETUP," & (SubnetMaskSetOffset + i).ToString & "," & SubnetMask(i).Value.ToString & vbCrLf
        Next

        For i As Integer = 0 To 3
            SendString = SendString & "SETUP," & (DefaultGwSetOffset + i).ToString & "," & DefaultGw(i).Value.ToString & vbCrLf
        Next

        ' All twelve lines go out together.
        SendStringDataMain(SendString, WindowName)

    End Sub

    Private Sub Btn_Ethernet_OK_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Ethernet_OK.Click
        UpdateEthernetSetting()
        Me.Close()
    End Sub

    Private Sub Btn_Ethernet_Apply_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Ethernet_Apply.Click
        UpdateEthernetSetting()
    End Sub

    Private Sub Btn_Ethernet_Cansel_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Ethernet_Cansel.Click
        Me.Close()
    End Sub

    Private Sub FrmEthernet_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A modal dialog is only hidden by its close anyway; cancelling it would leave its owner
        ' disabled under Mono.
        If Me.Modal Then Exit Sub
        ' A hidden modeless instance stays alive and keeps its box values for the next Show.
        e.Cancel = True
        Me.Visible = False
    End Sub
End Class
