' Shows the live state of a module's two inputs by polling a named shared-memory block that
' another process fills. A background System.Threading.Timer runs MyClock every 50 ms. MyClock
' copies the 2048-byte block into Data_Byte under a named mutex and sets GUI_Connect_OK from a
' header signature, a clock that must advance and a module-type byte. The form's
' Timer_PollingStatus tick then reads Data_Byte, copies part of it into BufStatus_CS5_Other and
' repaints the buttons, the per-input error LEDs and the round indicators through IN1_ErrorDetail,
' IN2_ErrorDetail and MakeIndicator. Button presses send SETUP text commands through
' SendStringDataMain, and the bypass timers turn a held press into a command after a few ticks.
Imports System.Drawing.Drawing2D
Imports System.Threading

Public Class WatchTS
    ''' <summary>
    ''' Snapshot of the whole mapped block. MyClock refills it on the timer thread only after the
    ''' signature check passes, and the UI handlers read indices up to 2047.
    ''' </summary>
    Dim Data_Byte(2047) As Byte
    ''' <summary>
    ''' Status copy taken from Data_Byte in Timer_PollingStatus_Tick, where element i holds
    ''' Data_Byte(i + 16) for i from 768 to 1901. Elements below 768 are never filled here and stay
    ''' zero.
    ''' </summary>
    Dim BufStatus_CS5_Other(1920) As Long

    ''' <summary>
    ''' Each *_Error flag is 1 only when both its enable bit and its status bit are set, and 0
    ''' otherwise. IN1_ErrorDetail and IN2_ErrorDetail recompute them on every poll, before the CC
    ''' LED reads them.
    ''' </summary>
    Public IN1_CC_Error As Integer
    Public IN2_CC_Error As Integer
    Public IN1_MARK_Error As Integer
    Public IN2_MARK_Error As Integer
    Public IN1_DEL_Error As Integer
    Public IN2_DEL_Error As Integer
    Public IPAddress As String
    Public ModuleName As String
    Public FrameName As String
    ''' <summary>
    ''' Named mutex shared by every holder of the same name; MyClock holds it only while reading
    ''' from mapData.
    ''' </summary>
    Dim mutexForFileMap As System.Threading.Mutex
    ''' <summary>
    ''' Mapping handle and view address. Both stay IntPtr.Zero when Load could not open the mapping,
    ''' and MyClock treats a zero mapData as nothing to read.
    ''' </summary>
    Dim fileMap As IntPtr = IntPtr.Zero
    Dim mapData As IntPtr = IntPtr.Zero
    Public TallyColor As Integer = 0
    Public IN1_MasterBP_ON As Integer
    Public IN2_MasterBP_ON As Integer
    Public IN1_NO_DET_Error As Boolean
    Public IN2_NO_DET_Error As Boolean

    ''' <summary>
    ''' Set only by MyClock. It becomes True after a frame with a valid signature, an advanced clock
    ''' and the expected module type, and False after too many empty headers, a frozen clock or a
    ''' wrong type. It starts False, so the UI stays disabled until the first good frame.
    ''' </summary>
    Dim GUI_Connect_OK As Boolean
    ''' <summary>
    ''' The timer is created with the form object and fires MyClock on a thread-pool thread at once
    ''' and then every 50 ms. Its first calls can therefore run before Load has mapped the view, and
    ''' they return early.
    ''' </summary>
    Dim timerDelegate As New System.Threading.TimerCallback(AddressOf MyClock)
    Dim timer As New System.Threading.Timer(timerDelegate, Nothing, 0, 50)
    Public IN1_BpCnt As Integer
    Public IN1_BpON As Integer
    Public IN1_BpBlinkCnt As Integer
    Public IN1_BpBlinkON As Integer

    Public IN2_BpCnt As Integer
    Public IN2_BpON As Integer
    Public IN2_BpBlinkCnt As Integer
    Public IN2_BpBlinkON As Integer
    ''' <summary>
    ''' Low two bits of the mode word at Data_Byte(40..41). The value 0 means single-input mode,
    ''' which is the only mode in which a held button starts a bypass timer.
    ''' </summary>
    Dim Sgl_ModeStatus As Integer
    ''' <summary>
    ''' Count of consecutive valid frames whose hour, minute and second bytes match the previous
    ''' frame.
    ''' </summary>
    Dim SameTimeCounter As Integer = 0
    Dim PreviousHour As Integer
    Dim PreviousMinute As Integer
    Dim PreviousSecond As Integer
    ''' <summary>
    ''' Latched after the wrong-type message has been shown so that the message appears once;
    ''' cleared when a frame reports the expected type.
    ''' </summary>
    Dim InvalidModuleType As Boolean = False
    Dim InvalidModuleTypeCount As Integer = 0
    ''' <summary>
    ''' Consecutive frames whose four header bytes are all zero; only a valid signature resets it.
    ''' </summary>
    Dim InvalidDataCount As Integer = 0

    ''' <summary>
    ''' Names the group box, whose text also keys the mutex name, the mapping name and the command
    ''' target, then opens the mapping read-only.
    ''' </summary>
    Private Sub WatchTS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.FormBorderStyle = FormBorderStyle.None
        MakeIndicator(Lbl_Indicator_IN1, 2)
        MakeIndicator(Lbl_Indicator_IN2, 2)
        Me.GroupBox_Name.Text = ModuleName + "(" + FrameName + ")"

        ' The mutex is created without initial ownership, so creating or opening it never blocks
        ' here.
        mutexForFileMap = New System.Threading.Mutex(False, Me.GroupBox_Name.Text + "Mtx")
        'Mutexを作る(All処理分)
        Dim strTempFM As String = Me.GroupBox_Name.Text + "FM"
        ' Makes up to four attempts and sleeps 500 ms after each failure, so Load can block the UI
        ' thread for about two seconds when the mapping does not exist yet. The handle is kept
        ' once opened, so later attempts only retry the view.
        For i As Integer = 0 To 3
            If fileMap = IntPtr.Zero Then
                fileMap = BasStart_Main.OpenFileMapping(BasStart_Main.FILE_MAP_READ, False, strTempFM)
            End If
            ' Offset 0 and a size of zero map the view from the start of the object to its end.
            mapData = BasStart_Main.MapViewOfFile(fileMap, BasStart_Main.FILE_MAP_READ, 0, 0, IntPtr.Zero)
            If fileMap <> IntPtr.Zero And mapData <> IntPtr.Zero Then
                Exit For
            End If
            Call System.Threading.Thread.Sleep(500)
        Next
        Dim rtnError As Integer = System.Runtime.InteropServices.Marshal.GetLastWin32Error()
    End Sub

    ''' <summary>
    ''' Clips the label to a 12x12 ellipse and gives it a freshly drawn bitmap: mode 0 red, 1 lime,
    ''' 2 gray, 3 orange. Any other mode leaves the bitmap unfilled apart from the outlines.
    ''' </summary>
    Private Sub MakeIndicator(ByVal item As Label, ByVal mode As Integer)
        Dim gp As New GraphicsPath

        'GraphicsPathで楕円を描く
        gp.AddEllipse(New Rectangle(0, 0, 12, 12))
        'パスが表す楕円でラベルを丸くする
        Dim oldRegion As Region = item.Region
        ' The new Region takes its shape from the path, which is why gp can be disposed right
        ' after. The previous region is disposed only once the label holds the new one.
        item.Region = New Region(gp)
        gp.Dispose()
        If oldRegion IsNot Nothing Then oldRegion.Dispose()
        '表示するBitmapを作成する
        Dim bmp As New Bitmap(Me.Lbl_Indicator_IN1.Width, Me.Lbl_Indicator_IN1.Height)

        'Bitmap上で楕円を塗りつぶす
        Dim g As Graphics = Graphics.FromImage(bmp)
        ' The bitmap is sized from Lbl_Indicator_IN1 whichever label is passed. The fill covers
        ' the same 12x12 box that the region keeps visible.
        Select Case mode
            Case 0
                g.FillRectangle(Brushes.Red, 0, 0, 12, 12)
            Case 1
                g.FillRectangle(Brushes.Lime, 0, 0, 12, 12)
            Case 2
                g.FillRectangle(Brushes.Gray, 0, 0, 12, 12)
            Case 3
                g.FillRectangle(Brushes.Orange, 0, 0, 12, 12)
        End Select
        ' Two concentric outlines form a border two pixels wide, and the dark line at x = 0 is
        ' then drawn over the left edge.
        g.DrawEllipse(Pens.Black, 0, 0, 12, 12)
        g.DrawEllipse(Pens.Black, 1, 1, 10, 10)

        Dim strBackColor As Color = System.Drawing.Color.FromArgb(89, 89, 89)
        Dim PEN As System.Drawing.Pen = New System.Drawing.Pen(strBackColor)
        g.DrawLine(PEN, 0, 0, 0, 12)
        PEN.Dispose()

        g.Dispose()

        '変更したBitmapを表示する
        Dim oldImage As Image = item.Image
        ' The old image is disposed only after the replacement is set. The indicators are
        ' repainted on every poll, so each repaint releases the previous bitmap.
        item.Image = bmp
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub
    ''' <summary>
    ''' Selects input 1 on the device. The second argument, the group box text, is the same
    ''' Module(Frame) name used for the mutex and the mapping.
    ''' </summary>
    Private Sub Btn_IN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_IN1.Click
        Call SendStringDataMain("SETUP,16,0" + vbCrLf, Me.GroupBox_Name.Text)
    End Sub
    ''' <summary>
    ''' Selects input 2 with the same command form and target as Btn_IN1_Click.
    ''' </summary>
    Private Sub Btn_IN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_IN2.Click
        Call SendStringDataMain("SETUP,16,1" + vbCrLf, Me.GroupBox_Name.Text)
    End Sub
    ''' <summary>
    ''' Rebuilds every IN1 LED from two enable bytes, Data_Byte(276) and (277), and two status
    ''' words, BufStatus_CS5_Other(807) and (808), which hold Data_Byte(823) and (824). Each LED is
    ''' grey and disabled when no-detect is set or the link is down, and also when its enable bit is
    ''' clear; otherwise it is red if its status bit is set and pale green if not. This must run
    ''' after Timer_PollingStatus_Tick has refreshed BufStatus_CS5_Other.
    ''' </summary>
    Public Sub IN1_ErrorDetail()
        Dim ErrorStus1 As Byte
        Dim ErrorStus2 As Byte
        ErrorStus1 = Data_Byte(276)
        ErrorStus2 = Data_Byte(277)

        ' Bit 7 of the first status word is no-detect; when set, it forces every LED and the
        ' indicator below to grey.
        If (BufStatus_CS5_Other(807) And &H80) = &H80 Then       'No Det Error
            IN1_NO_DET_Error = True
        Else
            IN1_NO_DET_Error = False
        End If
        ' The CC, MARK and DEL flags use the same bit positions, &H10, &H20 and &H40, in the
        ' enable byte and the status word. Example: enable &H30 with status &H20 gives CC 0, MARK
        ' 1, DEL 0.
        If (ErrorStus1 And &H10) = &H10 Then         'CC

            If (BufStatus_CS5_Other(807) And &H10) = &H10 Then
                IN1_CC_Error = 1
            Else
                IN1_CC_Error = 0
            End If
        Else
            IN1_CC_Error = 0
        End If

        If (ErrorStus1 And &H20) = &H20 Then         'CC

            If (BufStatus_CS5_Other(807) And &H20) = &H20 Then
                IN1_MARK_Error = 1
            Else
                IN1_MARK_Error = 0
            End If
        Else
            IN1_MARK_Error = 0
        End If

        If (ErrorStus1 And &H40) = &H40 Then         'CC

            If (BufStatus_CS5_Other(807) And &H40) = &H40 Then
                IN1_DEL_Error = 1
            Else
                IN1_DEL_Error = 0
            End If
        Else
            IN1_DEL_Error = 0
        End If

        ' GUI_Connect_OK is written by the timer thread, so the value tested here is whatever
        ' MyClock stored last.
        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_PktLoss.Enabled = False
            IN1_Led_Main_PktLoss.BackColor = Color.LightGray
        Else
            IN1_Led_Main_PktLoss.Enabled = True
            ' (ErrorStus1 And &H1) can only be 0 or 1, so comparing it with 1 tests bit 0 just as
            ' the mask comparisons elsewhere do.
            If (ErrorStus1 And &H1) = 1 Then
                If (BufStatus_CS5_Other(807) And &H1) = &H1 Then
                    IN1_Led_Main_PktLoss.BackColor = Color.Red
                Else
                    IN1_Led_Main_PktLoss.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_PktLoss.Enabled = False
                IN1_Led_Main_PktLoss.BackColor = Color.LightGray
            End If
        End If

        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_SyncErr.Enabled = False
            IN1_Led_Main_SyncErr.BackColor = Color.LightGray
        Else
            IN1_Led_Main_SyncErr.Enabled = True
            If (ErrorStus1 And &H4) = &H4 Then
                If (BufStatus_CS5_Other(807) And &H4) = &H4 Then
                    IN1_Led_Main_SyncErr.BackColor = Color.Red
                Else
                    IN1_Led_Main_SyncErr.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_SyncErr.Enabled = False
                IN1_Led_Main_SyncErr.BackColor = Color.LightGray
            End If
        End If

        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_CC_Err.Enabled = False
            IN1_Led_Main_CC_Err.BackColor = Color.LightGray
        Else
            IN1_Led_Main_CC_Err.Enabled = True
            ' The CC LED is enabled by the CC bit alone but turns red when any of the three flags
            ' computed above is 1, so those flags must be set before this block.
            If (ErrorStus1 And &H10) = &H10 Then         'CC

                If (IN1_CC_Error Or IN1_MARK_Error Or IN1_DEL_Error) <> 0 Then
                    IN1_Led_Main_CC_Err.BackColor = Color.Red
                Else
                    IN1_Led_Main_CC_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_CC_Err.Enabled = False
                IN1_Led_Main_CC_Err.BackColor = Color.LightGray
            End If
        End If

        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_TS_Err.Enabled = False
            IN1_Led_Main_TS_Err.BackColor = Color.LightGray
        Else
            IN1_Led_Main_TS_Err.Enabled = True
            If (ErrorStus1 And &H8) = &H8 Then
                If (BufStatus_CS5_Other(807) And &H8) = &H8 Then
                    IN1_Led_Main_TS_Err.BackColor = Color.Red
                Else
                    IN1_Led_Main_TS_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_TS_Err.Enabled = False
                IN1_Led_Main_TS_Err.BackColor = Color.LightGray
            End If
        End If


        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_NULL_Err.Enabled = False
            IN1_Led_Main_NULL_Err.BackColor = Color.LightGray
        Else
            IN1_Led_Main_NULL_Err.Enabled = True
            ' From here on, the status bits come from the second word, and their positions differ
            ' from the enable bits. Null uses enable &H80 of the first byte with status &H1, PID
            ' uses enable &H4 with status &H2, CRC &H20 with &H10, and PCR &H2 with &H80.
            If (ErrorStus1 And &H80) = &H80 Then         'Null

                If (BufStatus_CS5_Other(808) And &H1) = &H1 Then
                    IN1_Led_Main_NULL_Err.BackColor = Color.Red
                Else
                    IN1_Led_Main_NULL_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_NULL_Err.Enabled = False
                IN1_Led_Main_NULL_Err.BackColor = Color.LightGray
            End If
        End If

        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_PID_Err.Enabled = False
            IN1_Led_Main_PID_Err.BackColor = Color.LightGray
        Else
            IN1_Led_Main_PID_Err.Enabled = True
            If (ErrorStus2 And &H4) = &H4 Then
                If (BufStatus_CS5_Other(808) And &H2) = &H2 Then
                    IN1_Led_Main_PID_Err.BackColor = Color.Red
                Else
                    IN1_Led_Main_PID_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_PID_Err.Enabled = False
                IN1_Led_Main_PID_Err.BackColor = Color.LightGray
            End If
        End If


        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_CRC_Err.Enabled = False
            IN1_Led_Main_CRC_Err.BackColor = Color.LightGray
        Else
            IN1_Led_Main_CRC_Err.Enabled = True
            If (ErrorStus2 And &H20) = &H20 Then

                If (BufStatus_CS5_Other(808) And &H10) = &H10 Then
                    IN1_Led_Main_CRC_Err.BackColor = Color.Red
                Else
                    IN1_Led_Main_CRC_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_CRC_Err.Enabled = False
                IN1_Led_Main_CRC_Err.BackColor = Color.LightGray
            End If
        End If


        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_PCR_Err.Enabled = False
            IN1_Led_Main_PCR_Err.BackColor = Color.LightGray
        Else
            IN1_Led_Main_PCR_Err.Enabled = True
            If (ErrorStus2 And &H2) = &H2 Then

                If (BufStatus_CS5_Other(808) And &H80) = &H80 Then
                    IN1_Led_Main_PCR_Err.BackColor = Color.Red
                Else
                    IN1_Led_Main_PCR_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_PCR_Err.Enabled = False
                IN1_Led_Main_PCR_Err.BackColor = Color.LightGray
            End If
        End If


        ' The remaining pairs are PCR jitter, enable &H40 with status &H20; PTS, &H8 with &H4;
        ' CAT, &H10 with &H8; and PMT, &H80 with &H40.
        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_PCR_JIT_Err.Enabled = False
            IN1_Led_Main_PCR_JIT_Err.BackColor = Color.LightGray
        Else
            IN1_Led_Main_PCR_JIT_Err.Enabled = True
            If (ErrorStus2 And &H40) = &H40 Then

                If (BufStatus_CS5_Other(808) And &H20) = &H20 Then
                    IN1_Led_Main_PCR_JIT_Err.BackColor = Color.Red
                Else
                    IN1_Led_Main_PCR_JIT_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_PCR_JIT_Err.Enabled = False
                IN1_Led_Main_PCR_JIT_Err.BackColor = Color.LightGray
            End If
        End If


        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_PTS_Err.Enabled = False
            IN1_Led_Main_PTS_Err.BackColor = Color.LightGray
        Else
            IN1_Led_Main_PTS_Err.Enabled = True
            If (ErrorStus2 And &H8) = &H8 Then

                If (BufStatus_CS5_Other(808) And &H4) = &H4 Then
                    IN1_Led_Main_PTS_Err.BackColor = Color.Red
                Else
                    IN1_Led_Main_PTS_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_PTS_Err.Enabled = False
                IN1_Led_Main_PTS_Err.BackColor = Color.LightGray
            End If
        End If


        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_CAT_Err.Enabled = False
            IN1_Led_Main_CAT_Err.BackColor = Color.LightGray
        Else
            IN1_Led_Main_CAT_Err.Enabled = True
            If (ErrorStus2 And &H10) = &H10 Then

                If (BufStatus_CS5_Other(808) And &H8) = &H8 Then
                    IN1_Led_Main_CAT_Err.BackColor = Color.Red
                Else
                    IN1_Led_Main_CAT_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_CAT_Err.Enabled = False
                IN1_Led_Main_CAT_Err.BackColor = Color.LightGray
            End If
        End If


        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            IN1_Led_Main_PMT_Err2.Enabled = False
            IN1_Led_Main_PMT_Err2.BackColor = Color.LightGray
        Else
            IN1_Led_Main_PMT_Err2.Enabled = True
            If (ErrorStus2 And &H80) = &H80 Then

                If (BufStatus_CS5_Other(808) And &H40) = &H40 Then
                    IN1_Led_Main_PMT_Err2.BackColor = Color.Red
                Else
                    IN1_Led_Main_PMT_Err2.BackColor = Color.PaleGreen
                End If
            Else
                IN1_Led_Main_PMT_Err2.Enabled = False
                IN1_Led_Main_PMT_Err2.BackColor = Color.LightGray
            End If
        End If

        ' The indicator is decided in priority order from Data_Byte(272), (273) and (351) rather
        ' than from the LED bits: grey when bit 7 of byte 272 is set, red when any other bit of
        ' 272 or any bit of 273 is set, orange when bit 2 of 351 is clear, and lime otherwise.
        ' Example: 272 = &H00, 273 = &H00 and 351 = &H04 give lime; with 351 = &H00 they give
        ' orange.
        If IN1_NO_DET_Error Or GUI_Connect_OK = False Then
            MakeIndicator(Lbl_Indicator_IN1, 2)
        Else
            If (Data_Byte(272) And &H80) <> 0 Then
                MakeIndicator(Lbl_Indicator_IN1, 2)
            ElseIf ((Data_Byte(272) And &H7F) Or Data_Byte(273)) <> 0 Then
                MakeIndicator(Lbl_Indicator_IN1, 0)
            ElseIf (Data_Byte(351) And &H4) = 0 Then
                MakeIndicator(Lbl_Indicator_IN1, 3)
            Else
                MakeIndicator(Lbl_Indicator_IN1, 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same rules as IN1_ErrorDetail, with every Data_Byte index 256 higher (532, 533, 528, 529,
    ''' 607). The status words are BufStatus_CS5_Other(809) and (810), which hold Data_Byte(825) and
    ''' (826).
    ''' </summary>
    Public Sub IN2_ErrorDetail()
        Dim ErrorStus1 As Byte
        Dim ErrorStus2 As Byte
        ErrorStus1 = Data_Byte(532)
        ErrorStus2 = Data_Byte(533)

        If (BufStatus_CS5_Other(809) And &H80) = &H80 Then       'No Det Error
            IN2_NO_DET_Error = True
        Else
            IN2_NO_DET_Error = False
        End If
        If (ErrorStus1 And &H10) = &H10 Then         'CC

            If (BufStatus_CS5_Other(809) And &H10) = &H10 Then
                IN2_CC_Error = 1
            Else
                IN2_CC_Error = 0
            End If
        Else

            IN2_CC_Error = 0
        End If
        If (ErrorStus1 And &H20) = &H20 Then         'CC

            If (BufStatus_CS5_Other(809) And &H20) = &H20 Then
                IN2_MARK_Error = 1
            Else
                IN2_MARK_Error = 0
            End If
        Else

            IN2_MARK_Error = 0
        End If
        If (ErrorStus1 And &H40) = &H40 Then         'CC

            If (BufStatus_CS5_Other(809) And &H40) = &H40 Then
                IN2_DEL_Error = 1
            Else
                IN2_DEL_Error = 0
            End If
        Else

            IN2_DEL_Error = 0
        End If

        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_PktLoss.Enabled = False
            IN2_Led_Main_PktLoss.BackColor = Color.LightGray
        Else
            IN2_Led_Main_PktLoss.Enabled = True
            If (ErrorStus1 And &H1) = 1 Then
                If (BufStatus_CS5_Other(809) And &H1) = &H1 Then
                    IN2_Led_Main_PktLoss.BackColor = Color.Red
                Else
                    IN2_Led_Main_PktLoss.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_PktLoss.Enabled = False
                IN2_Led_Main_PktLoss.BackColor = Color.LightGray
            End If
        End If

        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_SyncErr.Enabled = False
            IN2_Led_Main_SyncErr.BackColor = Color.LightGray
        Else
            IN2_Led_Main_SyncErr.Enabled = True
            If (ErrorStus1 And &H4) = &H4 Then
                If (BufStatus_CS5_Other(809) And &H4) = &H4 Then
                    IN2_Led_Main_SyncErr.BackColor = Color.Red
                Else
                    IN2_Led_Main_SyncErr.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_SyncErr.Enabled = False
                IN2_Led_Main_SyncErr.BackColor = Color.LightGray
            End If
        End If

        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_CC_Err.Enabled = False
            IN2_Led_Main_CC_Err.BackColor = Color.LightGray
        Else
            IN2_Led_Main_CC_Err.Enabled = True
            If (ErrorStus1 And &H10) = &H10 Then         'CC

                If (IN2_CC_Error Or IN2_MARK_Error Or IN2_DEL_Error) <> 0 Then
                    IN2_Led_Main_CC_Err.BackColor = Color.Red
                Else
                    IN2_Led_Main_CC_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_CC_Err.Enabled = False
                IN2_Led_Main_CC_Err.BackColor = Color.LightGray
            End If
        End If

        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_TS_Err.Enabled = False
            IN2_Led_Main_TS_Err.BackColor = Color.LightGray
        Else
            IN2_Led_Main_TS_Err.Enabled = True
            If (ErrorStus1 And &H8) = &H8 Then
                If (BufStatus_CS5_Other(809) And &H8) = &H8 Then
                    IN2_Led_Main_TS_Err.BackColor = Color.Red
                Else
                    IN2_Led_Main_TS_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_TS_Err.Enabled = False
                IN2_Led_Main_TS_Err.BackColor = Color.LightGray
            End If
        End If


        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_NULL_Err.Enabled = False
            IN2_Led_Main_NULL_Err.BackColor = Color.LightGray
        Else
            IN2_Led_Main_NULL_Err.Enabled = True
            If (ErrorStus1 And &H80) = &H80 Then         'Null

                If (BufStatus_CS5_Other(810) And &H1) = &H1 Then
                    IN2_Led_Main_NULL_Err.BackColor = Color.Red
                Else
                    IN2_Led_Main_NULL_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_NULL_Err.Enabled = False
                IN2_Led_Main_NULL_Err.BackColor = Color.LightGray
            End If
        End If

        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_PID_Err.Enabled = False
            IN2_Led_Main_PID_Err.BackColor = Color.LightGray
        Else
            IN2_Led_Main_PID_Err.Enabled = True
            If (ErrorStus2 And &H4) = &H4 Then
                If (BufStatus_CS5_Other(810) And &H2) = &H2 Then
                    IN2_Led_Main_PID_Err.BackColor = Color.Red
                Else
                    IN2_Led_Main_PID_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_PID_Err.Enabled = False
                IN2_Led_Main_PID_Err.BackColor = Color.LightGray
            End If
        End If

        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_CRC_Err.Enabled = False
            IN2_Led_Main_CRC_Err.BackColor = Color.LightGray
        Else
            IN2_Led_Main_CRC_Err.Enabled = True
            If (ErrorStus2 And &H20) = &H20 Then

                If (BufStatus_CS5_Other(810) And &H10) = &H10 Then
                    IN2_Led_Main_CRC_Err.BackColor = Color.Red
                Else
                    IN2_Led_Main_CRC_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_CRC_Err.Enabled = False
                IN2_Led_Main_CRC_Err.BackColor = Color.LightGray
            End If
        End If

        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_PCR_Err.Enabled = False
            IN2_Led_Main_PCR_Err.BackColor = Color.LightGray
        Else
            IN2_Led_Main_PCR_Err.Enabled = True
            If (ErrorStus2 And &H2) = &H2 Then

                If (BufStatus_CS5_Other(810) And &H80) = &H80 Then
                    IN2_Led_Main_PCR_Err.BackColor = Color.Red
                Else
                    IN2_Led_Main_PCR_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_PCR_Err.Enabled = False
                IN2_Led_Main_PCR_Err.BackColor = Color.LightGray
            End If
        End If


        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_PCR_JIT_Err.Enabled = False
            IN2_Led_Main_PCR_JIT_Err.BackColor = Color.LightGray
        Else
            IN2_Led_Main_PCR_JIT_Err.Enabled = True
            If (ErrorStus2 And &H40) = &H40 Then

                If (BufStatus_CS5_Other(810) And &H20) = &H20 Then
                    IN2_Led_Main_PCR_JIT_Err.BackColor = Color.Red
                Else
                    IN2_Led_Main_PCR_JIT_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_PCR_JIT_Err.Enabled = False
                IN2_Led_Main_PCR_JIT_Err.BackColor = Color.LightGray
            End If
        End If


        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_PTS_Err.Enabled = False
            IN2_Led_Main_PTS_Err.BackColor = Color.LightGray
        Else
            IN2_Led_Main_PTS_Err.Enabled = True
            If (ErrorStus2 And &H8) = &H8 Then

                If (BufStatus_CS5_Other(810) And &H4) = &H4 Then
                    IN2_Led_Main_PTS_Err.BackColor = Color.Red
                Else
                    IN2_Led_Main_PTS_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_PTS_Err.Enabled = False
                IN2_Led_Main_PTS_Err.BackColor = Color.LightGray
            End If
        End If


        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_CAT_Err.Enabled = False
            IN2_Led_Main_CAT_Err.BackColor = Color.LightGray
        Else
            IN2_Led_Main_CAT_Err.Enabled = True
            If (ErrorStus2 And &H10) = &H10 Then

                If (BufStatus_CS5_Other(810) And &H8) = &H8 Then
                    IN2_Led_Main_CAT_Err.BackColor = Color.Red
                Else
                    IN2_Led_Main_CAT_Err.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_CAT_Err.Enabled = False
                IN2_Led_Main_CAT_Err.BackColor = Color.LightGray
            End If
        End If

        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            IN2_Led_Main_PMT_Err2.Enabled = False
            IN2_Led_Main_PMT_Err2.BackColor = Color.LightGray
        Else
            IN2_Led_Main_PMT_Err2.Enabled = True
            If (ErrorStus2 And &H80) = &H80 Then

                If (BufStatus_CS5_Other(810) And &H40) = &H40 Then
                    IN2_Led_Main_PMT_Err2.BackColor = Color.Red
                Else
                    IN2_Led_Main_PMT_Err2.BackColor = Color.PaleGreen
                End If
            Else
                IN2_Led_Main_PMT_Err2.Enabled = False
                IN2_Led_Main_PMT_Err2.BackColor = Color.LightGray
            End If
        End If

        ' Same priority order as the IN1 indicator, using bytes 528, 529 and 607.
        If IN2_NO_DET_Error Or GUI_Connect_OK = False Then
            MakeIndicator(Lbl_Indicator_IN2, 2)
        Else
            If (Data_Byte(528) And &H80) <> 0 Then
                MakeIndicator(Lbl_Indicator_IN2, 2)
            ElseIf ((Data_Byte(528) And &H7F) Or Data_Byte(529)) <> 0 Then
                MakeIndicator(Lbl_Indicator_IN2, 0)
            ElseIf (Data_Byte(607) And &H4) = 0 Then
                MakeIndicator(Lbl_Indicator_IN2, 3)
            Else
                MakeIndicator(Lbl_Indicator_IN2, 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Recomputes no-detect and the CC, MARK and DEL flags for both inputs straight from Data_Byte.
    ''' It takes status from bytes 272 and 528 instead of the BufStatus_CS5_Other copies, and it
    ''' changes no controls.
    ''' </summary>
    Private Sub CheckError()
        If (Data_Byte(272) And &H80) = &H80 Then        'No Det Error
            IN1_NO_DET_Error = True
        Else
            IN1_NO_DET_Error = False
        End If
        If (Data_Byte(528) And &H80) = &H80 Then        'No Det Error
            IN2_NO_DET_Error = True
        Else
            IN2_NO_DET_Error = False
        End If
        If (Data_Byte(276) And &H10) = &H10 Then         'CC
            If (Data_Byte(272) And &H10) = &H10 Then
                IN1_CC_Error = 1
            Else
                IN1_CC_Error = 0
            End If
        Else
            IN1_CC_Error = 0
        End If
        If (Data_Byte(276) And &H20) = &H20 Then         'CC
            If (Data_Byte(272) And &H20) = &H20 Then
                IN1_MARK_Error = 1
            Else
                IN1_MARK_Error = 0
            End If
        Else
            IN1_MARK_Error = 0
        End If
        If (Data_Byte(276) And &H40) = &H40 Then         'CC
            If (Data_Byte(272) And &H40) = &H40 Then
                IN1_DEL_Error = 1
            Else
                IN1_DEL_Error = 0
            End If
        Else
            IN1_DEL_Error = 0
        End If
        If (Data_Byte(532) And &H10) = &H10 Then         'CC
            If (Data_Byte(528) And &H10) = &H10 Then
                IN2_CC_Error = 1
            Else
                IN2_CC_Error = 0
            End If
        Else
            IN2_CC_Error = 0
        End If
        If (Data_Byte(532) And &H20) = &H20 Then         'CC
            If (Data_Byte(528) And &H20) = &H20 Then
                IN2_MARK_Error = 1
            Else
                IN2_MARK_Error = 0
            End If
        Else
            IN2_MARK_Error = 0
        End If
        If (Data_Byte(532) And &H40) = &H40 Then         'CC
            If (Data_Byte(528) And &H40) = &H40 Then
                IN2_DEL_Error = 1
            Else
                IN2_DEL_Error = 0
            End If
        Else
            IN2_DEL_Error = 0
        End If
    End Sub
    ''' <summary>
    ''' Puts every control into its disconnected look: buttons light grey, LEDs disabled in the
    ''' system control color, and both indicators grey. It runs on every poll tick while the link is
    ''' down.
    ''' </summary>
    Private Sub DisableItems()
        Btn_IN1.Enabled = False
        Btn_IN1.BackColor = Color.LightGray
        Btn_IN2.Enabled = False
        Btn_IN2.BackColor = Color.LightGray

        IN1_Led_Main_PktLoss.Enabled = False
        IN1_Led_Main_PktLoss.BackColor = SystemColors.Control
        IN1_Led_Main_SyncErr.Enabled = False
        IN1_Led_Main_SyncErr.BackColor = SystemColors.Control
        IN1_Led_Main_CC_Err.Enabled = False
        IN1_Led_Main_CC_Err.BackColor = SystemColors.Control
        IN1_Led_Main_TS_Err.Enabled = False
        IN1_Led_Main_TS_Err.BackColor = SystemColors.Control
        IN1_Led_Main_PID_Err.Enabled = False
        IN1_Led_Main_PID_Err.BackColor = SystemColors.Control
        IN1_Led_Main_PCR_JIT_Err.Enabled = False
        IN1_Led_Main_PCR_JIT_Err.BackColor = SystemColors.Control
        IN1_Led_Main_PTS_Err.Enabled = False
        IN1_Led_Main_PTS_Err.BackColor = SystemColors.Control
        IN1_Led_Main_CRC_Err.Enabled = False
        IN1_Led_Main_CRC_Err.BackColor = SystemColors.Control
        IN1_Led_Main_PCR_Err.Enabled = False
        IN1_Led_Main_PCR_Err.BackColor = SystemColors.Control
        IN1_Led_Main_PMT_Err2.Enabled = False
        IN1_Led_Main_PMT_Err2.BackColor = SystemColors.Control
        IN1_Led_Main_CAT_Err.Enabled = False
        IN1_Led_Main_CAT_Err.BackColor = SystemColors.Control
        IN1_Led_Main_NULL_Err.Enabled = False
        IN1_Led_Main_NULL_Err.BackColor = SystemColors.Control

        IN2_Led_Main_PktLoss.Enabled = False
        IN2_Led_Main_PktLoss.BackColor = SystemColors.Control
        IN2_Led_Main_SyncErr.Enabled = False
        IN2_Led_Main_SyncErr.BackColor = SystemColors.Control
        IN2_Led_Main_CC_Err.Enabled = False
        IN2_Led_Main_CC_Err.BackColor = SystemColors.Control
        IN2_Led_Main_TS_Err.Enabled = False
        IN2_Led_Main_TS_Err.BackColor = SystemColors.Control
        IN2_Led_Main_NULL_Err.Enabled = False
        IN2_Led_Main_NULL_Err.BackColor = SystemColors.Control
        IN2_Led_Main_PID_Err.Enabled = False
        IN2_Led_Main_PID_Err.BackColor = SystemColors.Control
        IN2_Led_Main_PCR_JIT_Err.Enabled = False
        IN2_Led_Main_PCR_JIT_Err.BackColor = SystemColors.Control
        IN2_Led_Main_PTS_Err.Enabled = False
        IN2_Led_Main_PTS_Err.BackColor = SystemColors.Control
        IN2_Led_Main_CRC_Err.Enabled = False
        IN2_Led_Main_CRC_Err.BackColor = SystemColors.Control
        IN2_Led_Main_PCR_Err.Enabled = False
        IN2_Led_Main_PCR_Err.BackColor = SystemColors.Control
        IN2_Led_Main_PMT_Err2.Enabled = False
        IN2_Led_Main_PMT_Err2.BackColor = SystemColors.Control
        IN2_Led_Main_CAT_Err.Enabled = False
        IN2_Led_Main_CAT_Err.BackColor = SystemColors.Control

        MakeIndicator(Lbl_Indicator_IN1, 2)
        MakeIndicator(Lbl_Indicator_IN2, 2)
    End Sub
    Public Function GetAppPath() As String
        Return System.IO.Path.GetDirectoryName( _
                System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function
    ''' <summary>
    ''' Returns True when the PanelLock key, in the Module_Frame section of the ini file beside the
    ''' executable, is 0; the panel is then unlocked and the input buttons may be used. Any non-zero
    ''' value locks them.
    ''' </summary>
    Private Function ReadLockModeFlag() As Boolean
        Dim PanelLockFlag As Integer
        Dim IniFullPath As String = GetAppPath() + "\UFM-80TSCS.ini"
        Dim strSppionaSectionName As String = ModuleName + "_" + FrameName
        PanelLockFlag = SettingImportExport.GetIniInt(strSppionaSectionName, "PanelLock", IniFullPath)
        If PanelLockFlag <> 0 Then
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' UI-thread poll that turns the latest snapshot into screen state. The order matters:
    ''' connection check, lock state, button colors, status copy, mode and bypass flags, then the
    ''' two detail routines that read BufStatus_CS5_Other, and finally the GPI setting of the IN1
    ''' blink timer.
    ''' </summary>
    Private Sub Timer_PollingStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_PollingStatus.Tick
        If GUI_Connect_OK = False Then
            Call DisableItems()
            Exit Sub
        End If

        If ReadLockModeFlag() Then    'OK
            Btn_IN1.Enabled = True
            Btn_IN2.Enabled = True
        Else
            Btn_IN1.Enabled = False
            Btn_IN2.Enabled = False
        End If

        ' Byte 16 selects the active input, with 0 meaning IN1. IN1_MasterBP_ON here still holds
        ' the value set on the previous tick, since it is refreshed further down.
        If Data_Byte(16) = 0 Then       'IN1
            If IN1_MasterBP_ON Then
                ' The low bit of the blink counter alternates with each IN1_BP_BlinkTimer tick, so
                ' the IN1 button flashes lime and grey while bypass is on.
                If (IN1_BpBlinkCnt And 1) Then
                    Btn_IN1.BackColor = Color.Lime
                    Btn_IN2.BackColor = Color.LightGray
                Else
                    Btn_IN1.BackColor = Color.LightGray
                    Btn_IN2.BackColor = Color.LightGray
                End If

            Else
                Btn_IN1.BackColor = Color.Lime
                Btn_IN2.BackColor = Color.LightGray
            End If
        Else                            'IN2
            Btn_IN1.BackColor = Color.LightGray
            Btn_IN2.BackColor = Color.Lime
        End If
        ' Copies 1134 values: element 768 gets Data_Byte(784) and element 1901 gets
        ' Data_Byte(1917), so element i mirrors Data_Byte(i + 16).
        For I As Integer = 0 To 1133
            BufStatus_CS5_Other(I + 768) = Data_Byte(I + 16 + 768)
        Next

        ' Forms the little-endian word from bytes 40 and 41 and keeps bits 0 and 1. Example: &H05
        ' and &H01 give 261, and 261 And 3 = 1, which is not single-input mode.
        Sgl_ModeStatus = CInt(Val(Data_Byte(40) + Data_Byte(41) * 256) And &H3)
        ' Only a byte 1042 equal to 1 marks IN1 bypass as on; any other value clears it.
        If Data_Byte(1042) = 1 Then     'Input1
            IN1_MasterBP_ON = 1
            IN1_BpON = 1
        Else
            IN1_MasterBP_ON = 0
            IN1_BpON = 0
        End If

        ' In single-input mode only IN1 can blink; otherwise only IN2 can, and only when
        ' IN2_MasterBP_ON is set.
        If Sgl_ModeStatus = 0 Then      'SingleInput Mode
            If IN1_MasterBP_ON Then
                IN1_BP_BlinkTimer.Enabled = True
                IN2_BP_BlinkTimer.Enabled = False
            Else
                IN1_BP_BlinkTimer.Enabled = False
                IN2_BP_BlinkTimer.Enabled = False
            End If
        Else
            If IN2_MasterBP_ON Then
                IN1_BP_BlinkTimer.Enabled = False
                IN2_BP_BlinkTimer.Enabled = True
            Else
                IN1_BP_BlinkTimer.Enabled = False
                IN2_BP_BlinkTimer.Enabled = False
            End If

        End If

        Call IN1_ErrorDetail()
        Call IN2_ErrorDetail()

        ' BufStatus_CS5_Other(1026) is Data_Byte(1042), the same byte tested above. This final
        ' setting of IN1_BP_BlinkTimer therefore replaces the mode-based choice for IN1 in both
        ' modes.
        If BufStatus_CS5_Other(1026) = 1 Then        'GPI ON
            IN1_BP_BlinkTimer.Enabled = True
        Else
            IN1_BP_BlinkTimer.Enabled = False
        End If
    End Sub

    Private Sub WatchTS_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Change(-1, -1) stops future callbacks but does not wait for one already running. The
        ' one-second pause gives such a MyClock call, bounded by its 500 ms mutex wait, time to
        ' finish before the view is unmapped.
        timer.Change(-1, -1)
        Call System.Threading.Thread.Sleep(1000)

        ' The view is unmapped only when one was mapped. The mapping handle and the mutex are
        ' closed whenever they were opened.
        If mapData = CType(Nothing, IntPtr) Then
            'NOP
        Else
            Call BasStart_Main.UnmapViewOfFile(mapData)
            mapData = CType(Nothing, IntPtr)
        End If
        If fileMap <> IntPtr.Zero Then
            Call BasStart_Main.CloseHandle(fileMap)
            fileMap = CType(Nothing, IntPtr)
        End If
        If mutexForFileMap IsNot Nothing Then
            mutexForFileMap.Close()
        End If
    End Sub


    ''' <summary>
    ''' Launches the separate configuration program with the IP address and the quoted module and
    ''' frame names, so names containing spaces reach it as single arguments. Any failure to start,
    ''' such as a missing executable, is swallowed without a message.
    ''' </summary>
    Private Sub pbForDoubleClick_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbForTS.DoubleClick
        Dim p As New System.Diagnostics.Process
        Try
            p.StartInfo.FileName = "UFM-80TSCS.exe"
            p.StartInfo.Arguments = IPAddress + " """ + ModuleName + """ """ + FrameName + """"
            p.Start()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Advances the counter whose low bit makes the IN1 button blink in the poll tick; when the
    ''' link is down it stops itself and greys the button instead. The interval is forced to 250 ms
    ''' here, so only the first tick uses the designer interval.
    ''' </summary>
    Private Sub IN1_BP_BlinkTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IN1_BP_BlinkTimer.Tick
        If GUI_Connect_OK = False Then
            IN1_BP_BlinkTimer.Enabled = False
            Btn_IN1.BackColor = Color.LightGray
            Exit Sub
        End If

        IN1_BP_BlinkTimer.Interval = 250
        IN1_BpBlinkCnt += 1
    End Sub

    ''' <summary>
    ''' Runs while Btn_IN1 is held in single-input mode. The counter reaches 3 on the third tick,
    ''' and only then is a command sent: bypass on when IN1 bypass is off, or bypass off plus a full
    ''' BP_STOP when it is on. Releasing the button earlier disables the timer in Btn_IN1_MouseUp,
    ''' so a short press sends nothing.
    ''' </summary>
    Private Sub BypassTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BypassTimer1.Tick
        BypassTimer1.Interval = 250
        IN1_BpCnt += 1
        If IN1_BpCnt > 2 Then           'in case of BP start after 0.5 sec.
            If IN1_BpON = 0 Then
                Call SendStringDataMain("SETUP,18,1" + vbCrLf, Me.GroupBox_Name.Text)
                BypassTimer1.Enabled = False
            Else
                Call SendStringDataMain("SETUP,18,0" + vbCrLf, Me.GroupBox_Name.Text)
                BP_STOP()
            End If
        End If
    End Sub

    Private Sub Byp5assTimer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BypassTimer2.Tick

    End Sub
    ''' <summary>
    ''' Returns all bypass timers and counters to idle; every caller in this class sends SETUP,18,0
    ''' just before, except the bypass-off branch in BypassTimer1_Tick, which also sends it first.
    ''' </summary>
    Public Sub BP_STOP()
        BypassTimer1.Enabled = False
        BypassTimer2.Enabled = False
        IN1_BP_BlinkTimer.Enabled = False
        IN2_BP_BlinkTimer.Enabled = False
        IN1_BpCnt = 0
        IN2_BpCnt = 0
        IN1_BpBlinkON = 0
        IN2_BpBlinkON = 0
    End Sub

    ''' <summary>
    ''' A press while IN1 bypass is off starts the hold timer only if IN2 bypass is off too and the
    ''' module is in single-input mode. A press while either input's bypass is on sends bypass off
    ''' at once and resets everything.
    ''' </summary>
    Private Sub Btn_IN1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_IN1.MouseDown
        If IN1_BpON = 0 Then
            If IN2_BpON <> 0 Then        ' IN2 SelectON?
                Call SendStringDataMain("SETUP,18,0" + vbCrLf, Me.GroupBox_Name.Text)
                BP_STOP()
            Else
                If Sgl_ModeStatus = 0 Then
                    BypassTimer1.Enabled = True         'IN1
                    BypassTimer2.Enabled = False
                    IN1_BpCnt = 0
                End If
            End If
        Else
            Call SendStringDataMain("SETUP,18,0" + vbCrLf, Me.GroupBox_Name.Text)
            BP_STOP()
        End If
    End Sub

    ''' <summary>
    ''' Ends any hold in progress; a command already sent by BypassTimer1_Tick is not undone.
    ''' </summary>
    Private Sub Btn_IN1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_IN1.MouseUp

        BypassTimer1.Enabled = False
        BypassTimer2.Enabled = False
    End Sub

    ''' <summary>
    ''' Mirror of Btn_IN1_MouseDown for IN2, starting BypassTimer2 instead of BypassTimer1.
    ''' </summary>
    Private Sub Btn_IN2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_IN2.MouseDown
        If IN2_BpON = 0 Then
            If IN1_BpON <> 0 Then        ' IN1 SelectON?
                Call SendStringDataMain("SETUP,18,0" + vbCrLf, Me.GroupBox_Name.Text)
                BP_STOP()
            Else
                If Sgl_ModeStatus = 0 Then
                    BypassTimer1.Enabled = False
                    BypassTimer2.Enabled = True         'IN2
                    IN2_BpCnt = 0
                End If
            End If
        Else
            Call SendStringDataMain("SETUP,18,0" + vbCrLf, Me.GroupBox_Name.Text)
            BP_STOP()
        End If
    End Sub

    ''' <summary>
    ''' Ends any hold in progress on either bypass timer.
    ''' </summary>
    Private Sub Btn_IN2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_IN2.MouseUp

        BypassTimer1.Enabled = False
        BypassTimer2.Enabled = False
    End Sub
    ''' <summary>
    ''' Runs on a thread-pool thread every 50 ms. It writes fields that the UI-thread handlers read
    ''' and, on a wrong module type, shows a message. It copies the block only after a valid
    ''' signature, then judges the link from the clock bytes and the module-type byte.
    ''' </summary>
    Public Sub MyClock(ByVal o As Object)
        If mapData = CType(Nothing, IntPtr) Then
            Exit Sub
        Else
            Dim retIsGetMutex As Boolean
            Try
                ' A 500 ms wait bounds each call. A timeout simply skips this tick, and later
                ' ticks keep trying.
                retIsGetMutex = mutexForFileMap.WaitOne(500)
                If retIsGetMutex <> True Then
                    Exit Sub
                End If
            Catch ex As ObjectDisposedException
                ' Raised once FormClosed has closed the mutex.
                Exit Sub
            Catch ex As System.ArgumentOutOfRangeException
                Exit Sub
            Catch ex As System.Threading.AbandonedMutexException
                ' An abandoned mutex is still acquired by this thread, so it must be released
                ' before leaving.
                mutexForFileMap.ReleaseMutex()
                Exit Sub
            Catch ex As InvalidOperationException
                Exit Sub
            End Try
            ' Checked again after the wait, since the view may have been unmapped while this call
            ' was blocked.
            If mapData = CType(Nothing, IntPtr) Then
                Exit Sub
            End If

            ' Only the first four bytes are read before deciding whether to copy the whole
            ' 2048-byte block.
            Dim chkBuf(3) As Byte
            System.Runtime.InteropServices.Marshal.Copy(mapData, chkBuf, 0, 4)
            ' All four signature bytes must match. Only then is the full block copied, the mutex
            ' released and the empty-header count reset.
            If chkBuf(0) = &H44 And chkBuf(1) = &H41 And chkBuf(2) = &H54 And chkBuf(3) = &H41 Then
                System.Runtime.InteropServices.Marshal.Copy(mapData, Me.Data_Byte, 0, 2048)
                mutexForFileMap.ReleaseMutex()
                InvalidDataCount = 0
            Else
                mutexForFileMap.ReleaseMutex()
                ' A header of four zero bytes counts toward disconnect, and the 11th such frame in
                ' a row sets GUI_Connect_OK to False. A non-zero header that does not match
                ' neither counts nor resets.
                If chkBuf(0) = 0 And chkBuf(1) = 0 And chkBuf(2) = 0 And chkBuf(3) = 0 Then
                    InvalidDataCount += 1
                    If InvalidDataCount > 10 Then
                        GUI_Connect_OK = False
                    End If
                End If
                Exit Sub
            End If
            'Debug 2010/01/25 Case GTO-164
            If (Data_Byte(786) = PreviousHour And Data_Byte(785) = PreviousMinute And Data_Byte(784) = PreviousSecond) Then
                ' Bytes 786, 785 and 784 are stored as hour, minute and second. While they do not
                ' change, the frame is skipped after its copy, and the 81st unchanged frame in a
                ' row, about four seconds at 50 ms, marks the link down. The stored values start
                ' at 0, so a first frame reading 0:0:0 already counts.
                SameTimeCounter += 1
                If SameTimeCounter > 80 Then
                    GUI_Connect_OK = False
                End If
                Exit Sub
            End If
            PreviousHour = Data_Byte(786)
            PreviousMinute = Data_Byte(785)
            PreviousSecond = Data_Byte(784)
            SameTimeCounter = 0
            ' Byte 1917 must equal 2 for the module to be accepted; any other value counts toward
            ' the type error.
            If (Data_Byte(1917) <> 2) Then  'Invalid Frame Type
                If (InvalidModuleType = True) Then
                    GUI_Connect_OK = False
                    Exit Sub
                Else
                    'Debug 2009/04/01
                    InvalidModuleTypeCount += 1
                    ' The third consecutive wrong-type frame shows the bilingual message once and
                    ' latches InvalidModuleType. After that, each further wrong-type frame just
                    ' keeps the link down.
                    If (InvalidModuleTypeCount > 2) Then
                        Dim strMsg(1) As String
                        InvalidModuleType = True
                        strMsg(0) = Me.GroupBox_Name.Text + " の接続先のモジュールタイプが異なります。" + vbCrLf + _
                            "Module設定を確認してください。"
                        strMsg(1) = "The connected module is not the correct type."
                        BasStart_Main.MsgBoxMultiLanguage(strMsg, MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
                        GUI_Connect_OK = False
                        Exit Sub
                    End If
                End If
            Else
                ' The only place GUI_Connect_OK becomes True. It also clears the wrong-type latch,
                ' so a later mismatch would warn again.
                InvalidModuleTypeCount = 0
                InvalidModuleType = False
                GUI_Connect_OK = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' One-shot: the timer disables itself on its first tick, so the focus move happens only once.
    ''' </summary>
    Private Sub TimerFirstAfter1Sec_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerFirstAfter1Sec.Tick
        TimerFirstAfter1Sec.Enabled = False
        Me.IN1_Led_Main_PktLoss.Focus()
    End Sub
End Class
