' Keeps one TCP client session to a device alive on a background thread, reconnecting after every
' timeout, error or idle period. SetIpAddress must be called first, because it stores the address
' and starts the thread. The loop opens a connection with a one-second limit and starts a chain of
' asynchronous receives. ReceiveCallback appends every byte to the shared ring buffer, which other
' code drains with Rcv_Length and rcv_byte. It also tracks a multi-chunk log transfer and reports
' progress through state_count, which StatusSocket returns.
Option Compare Text
Option Explicit On

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Microsoft.VisualBasic.Interaction
Imports System.IO.Ports

Module winsock
   ' State object for receiving data from remote device.
   Public Class StateObject
      ' Client socket.
      Public workSocket As Socket = Nothing
      ' Size of receive buffer.
      Public Const BufferSize As Integer = 2048
      ' Receive buffer.
      Public buffer(BufferSize) As Byte
      ' Received data string.
      Public sb As New System.Text.StringBuilder
   End Class
   ''' <summary>
   ''' Ring size in bytes, 48016; both ring indexes wrap to 0 when they reach this value.
   ''' </summary>
   Private Const Buffer_Len As Integer = 48000 + 16
   Dim w_rcv_point As Integer
   Dim r_rcv_point As Integer = 0
   Dim rcv_buff(Buffer_Len) As Byte

   Dim connect_mode As Byte
   Dim timer_wait As Long

   Dim abort_flag As Boolean
   Dim state_count As Byte
   Dim start_flag As Boolean
   Dim receive_flag As Boolean
   Dim send_socket As Socket

   Private ecUni As System.Text.Encoding = System.Text.Encoding.GetEncoding("utf-16")
   Private ecSjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift-jis")

   Private threadClient As Thread = Nothing
   Private connectDone As ManualResetEvent = New ManualResetEvent(False)
   Private sendDone As ManualResetEvent = New ManualResetEvent(False)
   Private receiveDone As ManualResetEvent = New ManualResetEvent(False)
   Private ipHostInfo As IPHostEntry = Nothing
   Private ipAddress As IPAddress = Nothing
   Private remoteEP As IPEndPoint = Nothing
   Private abortflag As Boolean

   Private strIPAddress As String
   Private nPort As Integer

   Public SetupInfoData(2048) As Byte

   ''' <summary>
   ''' Filled in by ReceiveCallback: the record count from a log header, the bytes counted since
   ''' that header, and whether the transfer is still in progress.
   ''' </summary>
   Public LLOGRecordCount As Integer = 0
   Public LLOGReceivedSize As Integer = 0
   Public LLOG_Receive_Mode As Boolean = False

   ''' <summary>
   ''' The loop rereads these fields before each connection attempt, so a later call needs no new
   ''' thread; setting abortflag ends the current session at the next receive callback, and the loop
   ''' then reconnects with the new address.
   ''' </summary>
   Public Sub SetIpAddress(ByVal ip_adrs As String, ByVal port_adrs As Integer)
      strIPAddress = ip_adrs
      nPort = port_adrs

      If (threadClient Is Nothing) Then
         threadClient = New Thread(AddressOf ClientListenMain)
         threadClient.IsBackground = True
         threadClient.Start()
      Else
         abortflag = True
      End If
   End Sub

   Public Sub Resstart_IP_Port()

   End Sub

   Private Sub ClientListenMain()
      Dim client As Socket = Nothing
      Dim ret As Boolean
      While True
         client = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)

         ' Connect to a remote device.
         Try
            ' State codes used here: 0 connecting, 1 connected, 2 data received, 3 session ended
            ' by the device, an abort or an error, 4 socket closed.
            state_count = 0
            connectDone.Reset()
            client.BeginConnect(strIPAddress, nPort, New AsyncCallback(AddressOf ConnectCallback), client)
            ' ConnectCallback sets connectDone only on success, so a refused connection also shows
            ' up here as a timeout and the loop simply tries again.
            ret = connectDone.WaitOne(1000, False) 'timeout 1sec
            If ret = False Then
               'timeout 
               If (client Is Nothing) Then
               Else
                  client.Close()
                  client = Nothing
               End If
            Else
               ' Send writes through this socket, so it is only usable after the first successful
               ' connection.
               send_socket = client
               Receive(client)
               receiveDone.Reset()
               ' The session lasts while each two-second wait ends with receive_flag set by at
               ' least one callback; a quiet period, or receiveDone being set when the session
               ' ends, leaves it False and closes the connection.
               While (True)
                  receive_flag = False
                  receiveDone.WaitOne(2000, True)
                  If (receive_flag = False) Then
                     Exit While
                  End If
               End While
               state_count = 4
               client.Shutdown(SocketShutdown.Both)
               client.Close()
               client = Nothing
               connectDone.Reset()
               receiveDone.Reset()

            End If
         Catch ex As Exception
            If (client IsNot Nothing) Then
               client.Close()
            End If
            client = Nothing
            ' Waits a second before reconnecting so that repeated errors do not spin the loop.
            Thread.Sleep(1000)
         End Try

      End While

   End Sub

   Public Function StatusSocket() As Integer
      Dim retval As Integer
      retval = state_count
      Return retval
   End Function
   Private Sub ConnectCallback(ByVal ar As IAsyncResult)
      ' Retrieve the socket from the state object.
      Dim client As Socket = DirectCast(ar.AsyncState, Socket)
      ' Complete the connection.
      Try
         client.EndConnect(ar)
         state_count = 1
         connectDone.Set()
      Catch ex As Exception
         state_count = 0
         connectDone.Reset()
      End Try
   End Sub

   Private Sub Receive(ByVal client As Socket)
      ' Create the state object.
      Dim state As New StateObject
      state.workSocket = client
      ' Begin receiving the data from the remote device.
      client.BeginReceive(state.buffer, 0, StateObject.BufferSize, 0, _
          New AsyncCallback(AddressOf ReceiveCallback), state)
   End Sub


   Private Sub ReceiveCallback(ByVal ar As IAsyncResult)
      Dim received As Integer
      Dim i As Integer
      ' Retrieve the state object and the client socket 
      ' from the asynchronous state object.
      Dim state As StateObject = DirectCast(ar.AsyncState, StateObject)
      Dim client As Socket = state.workSocket

      ' Read data from the remote device.
      Try
         If (abortflag = True) Then
            abortflag = False
            state_count = 3
            receiveDone.Set()
            Exit Sub
         End If
         ' The abort check runs before EndReceive, so the pending receive is dropped and no more
         ' data is stored from this session.
         received = client.EndReceive(ar)

         If (received > 0) Then
            ' A chunk starting with this four-byte header opens a log transfer; bytes 14 and 15
            ' hold the record count low byte first, so 14 = &H03 and 15 = &H01 give 259.
            If (state.buffer(0) = &H4C And state.buffer(1) = &H4C And state.buffer(2) = &H4F And state.buffer(3) = &H47) Then
               LLOG_Receive_Mode = True
               LLOGReceivedSize = 0
               LLOGRecordCount = state.buffer(15)
               LLOGRecordCount = (LLOGRecordCount << 8) + state.buffer(14)
            End If

            ' Copies without comparing against the read index.
            For i = 0 To received - 1
               rcv_buff(w_rcv_point) = state.buffer(i)
               w_rcv_point = w_rcv_point + 1
               If (w_rcv_point = Buffer_Len) Then
                  w_rcv_point = 0
               End If
            Next

            ' Any of these three other headers ends the log transfer without adding to its size.
            If (state.buffer(0) = &H49 And state.buffer(1) = &H4E And state.buffer(2) = &H49 And state.buffer(3) = &H54 And LLOG_Receive_Mode = True) Then
               LLOG_Receive_Mode = False
            ElseIf (state.buffer(0) = &H44 And state.buffer(1) = &H41 And state.buffer(2) = &H54 And state.buffer(3) = &H41 And LLOG_Receive_Mode = True) Then
               LLOG_Receive_Mode = False
            ElseIf (state.buffer(0) = &H4C And state.buffer(1) = &H4F And state.buffer(2) = &H47 And state.buffer(3) = &H20 And LLOG_Receive_Mode = True) Then
               LLOG_Receive_Mode = False
            ElseIf (LLOG_Receive_Mode = True) Then
               ' The header chunk is counted too, since the size was reset to 0 just above; 259
               ' records end the transfer once 16 + 32 × 259 = 8304 bytes have arrived.
               LLOGReceivedSize = LLOGReceivedSize + received
               If (LLOGReceivedSize >= (16 + (32 * LLOGRecordCount))) Then
                  LLOG_Receive_Mode = False
               End If
            End If

            ' If data is already, reading will start.
            state_count = 2
            receive_flag = True
            ' Re-arms the receive with the same state object, so one buffer serves the whole
            ' session.
            client.BeginReceive(state.buffer, 0, StateObject.BufferSize, 0, New AsyncCallback(AddressOf ReceiveCallback), state)
         Else
            ' Zero bytes means the device closed its side.
            state_count = 3
            receiveDone.Set()
         End If
      Catch ex As Exception
         state_count = 3
         receiveDone.Set()
      End Try
   End Sub

   Public Function Rcv_Length() As Long
      Dim rcv_len As Long

      ' Counts unread bytes modulo the ring size: with the write index at 10 and the read index at
      ' 47990, -47980 + 48016 = 36.
      rcv_len = w_rcv_point - r_rcv_point
      If (rcv_len < 0) Then
         rcv_len = rcv_len + Buffer_Len
      End If
      Rcv_Length = rcv_len
   End Function

   Public Function rcv_byte() As Byte
      Dim ret_byte As Byte

      ' Returns whatever sits at the read index, so callers check Rcv_Length first.
      ret_byte = rcv_buff(r_rcv_point)
      r_rcv_point = r_rcv_point + 1
      If (r_rcv_point = Buffer_Len) Then
         r_rcv_point = 0
      End If
      rcv_byte = ret_byte
   End Function


   Private Sub Send(ByVal data As String)
      ' Convert the string data to byte data using ecSjis.
      Dim byteSendBuffer As Byte()
      Dim jikan As DateTime = DateTime.Now
      Dim span As TimeSpan = jikan.TimeOfDay
      ' Text is encoded as Shift-JIS before sending.
      byteSendBuffer = ecSjis.GetBytes(data)
      send_socket.BeginSend(byteSendBuffer, 0, byteSendBuffer.Length, 0, New AsyncCallback(AddressOf SendCallback), send_socket)
   End Sub


   Private Sub SendCallback(ByVal ar As IAsyncResult)
      ' Retrieve the socket form the state object.
      Dim client As Socket = DirectCast(ar.AsyncState, Socket)
      ' Complete sending the data to the remote device.
      Dim bytesSent As Integer
      bytesSent = client.EndSend(ar)
      ' Signal that all bytes have been sent.
      sendDone.Set()
   End Sub

End Module
