Imports System.Reflection

''' <summary>
''' Each test runs on the UI message-loop thread through UI.Run, and deletes the mapping file in
''' Finally even when UI.Run rethrows a failure from inside the form code.
''' </summary>
Public Class SdiWindowTests

    ''' <summary>
    ''' Creates the helper's mapping the way the helper stand-in does (stubs/win32/win32stub.h:
    ''' the mapping NAME is the shared memory object "w32fm." + NAME).
    ''' </summary>
    Private Shared Function MappingFile(ByVal name As String) As String
        ' The file lives under /dev/shm and is zero-filled, so every status and log byte the test
        ' does not set reads as 0.
        Dim path As String = "/dev/shm/w32fm." & name
        IO.File.WriteAllBytes(path, New Byte(48015) {})
        Return path
    End Function

    ''' <summary>
    ''' The body is written before the four-byte header, so the tag at offset 0 appears only once
    ''' the body is in place. The header must be at least four ASCII characters, which is why "LOG "
    ''' carries a trailing space.
    ''' </summary>
    Private Shared Sub WriteBlock(ByVal path As String, ByVal header As String, ByVal offset As Integer, ByVal body As Byte())
        Using f As New IO.FileStream(path, IO.FileMode.Open)
            f.Position = offset
            f.Write(body, 0, body.Length)
            f.Position = 0
            f.Write(Text.Encoding.ASCII.GetBytes(header), 0, 4)
        End Using
    End Sub

    <Fact>
    Public Sub MyClockDecodesADataBlockAndAcknowledgesALogBlock()
        Dim path As String = MappingFile("T1(TF)FM")
        Try
            UI.Run(Sub()
                       BasIniFunc.ModuleName = "T1"
                       BasIniFunc.FrameName = "TF"
                       BasStart_Main.IniFile = IO.Path.Combine(IO.Path.GetTempPath(), "SdiWindowTests.ini")
                       SDI_Main.Show()
                       ' The test drives MyClock itself, so the window's own 50 ms timer is stopped.
                       CType(GetType(FrmMain).GetField("timer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(SDI_Main), Threading.Timer).Change(-1, -1)

                       Dim status(2047) As Byte
                       status(784) = 30 : status(785) = 20 : status(786) = 10   ' 10:20:30
                       status(115) = 1                                            ' IN2 selected
                       status(1917) = 1                                           ' an SDI module
                       ' Skip(4) drops the bytes that the header covers, and the rest is written
                       ' from offset 4, so each status index equals its mapping offset. For
                       ' example, status(784) lands at offset 4 + 780 = 784.
                       WriteBlock(path, "DATA", 4, status.Skip(4).ToArray())
                       SDI_Main.MyClock(Nothing)
                       Application.DoEvents()                                     ' the lamp is set through BeginInvoke
                       Assert.Equal(1, GUI_Connect_OK)
                       Assert.Equal(Drawing.Color.PaleGreen, SDI_Main.Lbl_Main_Connect.BackColor)
                       ' The expected index for offset 786 is 770, so the buffer is indexed from
                       ' mapping offset 16. In BufStatus_CS6, offset 115 sits in 16-bit word (115
                       ' - 16) \ 2 = 49 as its odd, high byte, hence the shift by 8.
                       Assert.Equal(10, BufStatus_CS5_Other(786 - 16))
                       Assert.Equal(1, BufStatus_CS6((115 - 16) \ 2) >> 8)

                       Dim record(31) As Byte
                       record(6) = 1                                              ' IN2 selected
                       record(10) = 5 : record(11) = 4                            ' 4 min 5 s
                       ' Log records start at offset 8. record(6) is offset 14, which is word 7 of
                       ' BufLog. record(10) and record(11) are word 9, read low byte first: 4 *
                       ' 256 + 5 = 1029.
                       WriteBlock(path, "LOG ", 8, record)
                       SDI_Main.MyClock(Nothing)
                       Assert.Equal(&H20, IO.File.ReadAllBytes(path)(0))          ' acknowledged
                       Assert.Equal(2, INIT_DONE)
                       Assert.Equal(1, BufLog((8 + 6) \ 2))
                       Assert.Equal(4 * 256 + 5, BufLog((8 + 10) \ 2))

                       ' the next LOG block, taken while GetLogData copies the buffer, waits for the copy
                       record(10) = 6
                       WriteBlock(path, "LOG ", 8, record)
                       ' MyClock runs on a separate thread while the test holds logViewLock. After
                       ' 300 ms the old 1029 must still be there, which shows that MyClock blocks
                       ' on the same lock. Once the lock is released and the thread joined, the
                       ' value must be 1030.
                       Dim receiver As New Threading.Thread(Sub() SDI_Main.MyClock(Nothing))
                       SyncLock logViewLock
                           receiver.Start()
                           Threading.Thread.Sleep(300)
                           Assert.Equal(4 * 256 + 5, BufLog((8 + 10) \ 2))
                       End SyncLock
                       receiver.Join()
                       Assert.Equal(4 * 256 + 6, BufLog((8 + 10) \ 2))
                       SDI_Main.Hide()
                   End Sub)
        Finally
            IO.File.Delete(path)
        End Try
    End Sub
End Class
