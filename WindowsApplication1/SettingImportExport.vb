Imports System.Threading
Imports System.Runtime.InteropServices

''' <summary>
''' Moves settings between a shared-memory block, INI files and text commands. InitImportExport
''' copies the shared block once into Data_Byte and unpacks it into the three BufStatus arrays. Each
''' Save method then writes one INI section from those buffers, and ExitImportExport releases the
''' handles. The Send methods work only from an INI file: they read keys with GetPrivateProfileInt,
''' build "SETUP,index,value" or "SETUP,0xaddress,0xvalue" lines and pass the text to
''' SendStringDataMain with the caller's window name. SDI methods use decimal indices, while TS
''' methods mix hexadecimal register addresses with decimal indices.
''' </summary>
Module SettingImportExport
    ''' <summary>
    ''' Format indices &amp;HB to &amp;HD. SendSDICommonSettingData sends 0 in place of any of them.
    ''' </summary>
    Private Const FORMAT_1080_25PSF As Integer = &HB
    ''' <summary>
    ''' Only &amp;HB and &amp;HD are named in the range test in SendSDICommonSettingData. &amp;HC
    ''' lies inside that range, so it is covered without being referenced.
    ''' </summary>
    Private Const FORMAT_1080_2997PSF As Integer = &HC
    Private Const FORMAT_1080_30PSF As Integer = &HD
    ''' <summary>
    ''' These are set by InitImportExport and released by ExitImportExport. A zero handle means the
    ''' mapping is not open.
    ''' </summary>
    Private mutexForFileMap As Mutex
    ''' <summary>
    ''' Handle returned by OpenFileMapping. Each retry in InitImportExport opens it only while it is
    ''' zero, so a handle left from an earlier attempt, or from an earlier call not followed by
    ''' ExitImportExport, is reused rather than opened again.
    ''' </summary>
    Private fileMap As IntPtr
    ''' <summary>
    ''' Base address of the read-only view. Every retry assigns it again from MapViewOfFile, and
    ''' Marshal.Copy reads the snapshot from this address. ExitImportExport unmaps whatever it holds
    ''' last.
    ''' </summary>
    Private mapData As IntPtr
    ''' <summary>
    ''' Section name shared by the log save and the log send, so renaming it affects both.
    ''' </summary>
    Private Const KEY_LOGSETUP As String = "SDI_Log"
    ''' <summary>
    ''' The A entry points take ANSI strings, so section, key and file names go through the system
    ''' code page.
    ''' </summary>
    Public Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" Alias "WritePrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Public Declare Function GetPrivateProfileString Lib "KERNEL32.DLL" Alias "GetPrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' CharSet.Auto makes the runtime bind to GetPrivateProfileIntW on NT-based Windows, so
    ''' section, key and file names go to this call as UTF-16, while the two Declare functions above
    ''' pass ANSI. The API returns nDefault when the key or section is absent, which is how each
    ''' Send method chooses its missing-key value.
    ''' </summary>
    <DllImport("KERNEL32.DLL", EntryPoint:="GetPrivateProfileInt", CharSet:=CharSet.Auto)> _
    Public Function GetPrivateProfileInt(ByVal lpAppName As String, _
         ByVal lpKeyName As String, _
         ByVal nDefault As Integer, _
         ByVal lpFileName As String) _
         As Integer
    End Function
    ''' <summary>
    ''' This is the outgoing image for the SDI sends, indexed by SETUP number. Only the SDI Send
    ''' methods write it, and entries keep their values between calls.
    ''' </summary>
    Private Init_Byte(2048) As Byte
    ''' <summary>
    ''' Snapshot filled by InitImportExport. The SDI and TS time saves read it directly; the other
    ''' TS saves read the BufStatus arrays unpacked from it.
    ''' </summary>
    Private Data_Byte(2048) As Byte

    ''' <summary>
    ''' Declared (2, 256), but only rows 0 and 1, columns 0 to 255, are filled.
    ''' </summary>
    Private BufStatus_CS5(2, 256) As Integer
    ''' <summary>
    ''' Only words 0 to 255 are filled.
    ''' </summary>
    Private BufStatus_CS6(384) As Integer
    ''' <summary>
    ''' Only entries 768 to 1901 are filled; see InitImportExport.
    ''' </summary>
    Private BufStatus_CS5_Other(1920) As Long

    ''' <summary>
    ''' Writes garValue as decimal text under [garSection] garKey, creating the key or file if
    ''' needed. Returns the API result, nonzero on success, which the callers here ignore. A file
    ''' name without a path is placed in the Windows directory.
    ''' </summary>
    Public Function WriteIniInt(ByVal garSection As String, ByVal garKey As String, _
                                ByVal garValue As Integer, ByVal garFileName As String) As Long

        ' Holds the decimal text for garValue because the profile API stores only strings. The
        ' implicit Integer-to-String conversion gives plain digits with no grouping, so 1125
        ' becomes "1125" and -9 becomes "-9".
        Dim Datac As String

        'パラメータの準備 
        Datac = garValue

        'INIファイルへの書き込み 
        WriteIniInt = WritePrivateProfileString(garSection, garKey, Datac, garFileName)
    End Function

    ''' <summary>
    ''' Returns 0 when the key, the section or the file is missing.
    ''' </summary>
    Public Function GetIniInt(ByVal garSection As String, ByVal garKey As String, _
                              ByVal garFileName As String) As Integer

        ' Because 0 is also the default passed here, a key that holds 0 and a key that is missing
        ' give the same result.
        GetIniInt = GetPrivateProfileInt(garSection, garKey, 0, garFileName)
    End Function

    ''' <summary>
    ''' Takes one snapshot of the shared memory named TitleName &amp; "FM" into Data_Byte and
    ''' unpacks it into the three BufStatus arrays. The Save methods read only this snapshot, never
    ''' live memory. The process that owns the memory must use the same TitleName for the mapping
    ''' and mutex names to match.
    ''' </summary>
    Public Sub InitImportExport(ByVal TitleName As String)
        ' False asks for the named mutex without taking ownership; ownership is taken only by
        ' WaitOne further down, and only around the copy. Each call builds a new Mutex object,
        ' which ExitImportExport later closes.
        mutexForFileMap = New Mutex(False, TitleName & "Mtx")

        Dim err As Integer

        ' The mapping name differs from the mutex name only by its suffix, FM here and Mtx above,
        ' both appended to the same TitleName.
        Dim hMemFileName As String = TitleName & "FM"

        Dim i As Integer
        Dim n As Integer
        ' Set only on the success path. The check after the loop uses it to choose between
        ' returning normally and throwing.
        Dim Copied As Boolean = False

        ' Makes up to four attempts, 500 ms apart. If the mapping never opens, this takes about 2
        ' s and raises InvalidOperationException with every buffer as it was. An open mapping
        ' handle is kept across attempts and reopened only while it is still zero.
        For RetryCount As Integer = 0 To 3
            If fileMap = CType(0, IntPtr) Then
                ' 4 is FILE_MAP_READ, so only read access is requested.
                fileMap = OpenFileMapping(4, False, hMemFileName)
            End If
            ' Size 0 maps the section from offset 0 to its end. The view is read-only, matching
            ' the access above.
            mapData = MapViewOfFile(fileMap, 4, 0, 0, CType(0, IntPtr))
            ' And here does not short-circuit, so both comparisons always run. Only a non-zero
            ' handle together with a non-zero view leads to the copy; otherwise control drops to
            ' the 500 ms sleep at the end of the loop body and then the next attempt.
            If ((fileMap <> CType(0, IntPtr)) And (mapData <> CType(0, IntPtr))) Then
                ' Counting this wait, a success on the fourth attempt can take up to 2.5 s: 1.5 s
                ' spent on three failed attempts, this 500 ms, and up to 500 ms in WaitOne.
                Thread.Sleep(500)
                ' A successful attempt always waits 500 ms before this point. If the mutex is not
                ' free within another 500 ms, the method raises TimeoutException without copying or
                ' unpacking. The buffers then keep their earlier contents, and mapData still holds
                ' the view for ExitImportExport.
                If mutexForFileMap.WaitOne(500, False) = False Then
                    ' The throw comes before ownership is held, so no ReleaseMutex is needed on
                    ' this path.
                    Throw New TimeoutException("The shared settings memory could not be locked.")
                End If
                ' Copies Data_Byte.Count() bytes, which is 2049 because the array is declared
                ' (2048) and VB bounds are inclusive. The mapped section has to be at least that
                ' long.
                Marshal.Copy(mapData, Data_Byte, 0, Data_Byte.Count())
                ' The mutex is held only for the copy. All unpacking below works on the private
                ' copy.
                mutexForFileMap.ReleaseMutex()

                ' BufStatus_CS6 holds 16-bit words, low byte first. Words 0 to 127 come from bytes
                ' &H10 to &H10F. Words 128 to 255 come from bytes &H4C0 to &H5BF, so word 128 is
                ' bytes 1216 and 1217. Word i pairs with register 0x18001000 + 2 * i on the TS
                ' sends; word &HC, for example, is 0x18001018.
                For i = 0 To 255
                    If i < 128 Then
                        ' The high byte is multiplied by 256 rather than shifted. Both bytes lie
                        ' in 0..255, so every word lies in 0..65535 and is never negative; for i =
                        ' 0 it reads bytes 16 and 17.
                        BufStatus_CS6(i) = Data_Byte(i * 2 + &H10) + (Data_Byte(i * 2 + 1 + &H10) * 256)
                    Else
                        ' The added &H3B0 (944) moves the index from the first word block to byte
                        ' &H4C0. For i = 255 this reads bytes 1470 and 1471, the last two bytes of
                        ' the second block.
                        BufStatus_CS6(i) = Data_Byte(i * 2 + &H10 + &H3B0) + (Data_Byte(i * 2 + 1 + &H10 + &H3B0) * 256)
                    End If
                Next

                ' BufStatus_CS5(n, j) is byte &H110 + n * 256 + j. Row 0 covers bytes &H110 to
                ' &H20F and row 1 covers bytes &H210 to &H30F, directly after the first block of
                ' CS6 words. Row n, column j pairs with register 0x14000000 + n * &H100 + j, so
                ' (0, &H35) is 0x14000035 and (1, &H3D) is 0x1400013D.
                For n = 0 To 1
                    ' The inner index i is reused from the CS6 loop and runs over all 256 columns
                    ' of one row.
                    For i = 0 To 255
                        ' The extra 256 skips the &H100 bytes of CS6 words that follow the &H10
                        ' header. For (1, &HFF) the byte is 783, directly before byte 784, where
                        ' BufStatus_CS5_Other starts reading, so the two regions do not overlap.
                        BufStatus_CS5(n, i) = Data_Byte(i + &H10 + n * 256 + 256)
                    Next
                Next

                ' Only entries 768 to 1901 are filled, each equal to Data_Byte(k + &H10); entries
                ' below 768 stay 0. Entry 1008 + k belongs to decimal SETUP index k, which is the
                ' same byte as Data_Byte(1024 + k). For example, KeyLock at entry 1025 is SETUP 17
                ' and byte 1041, the same byte the SDI save writes as AutoModeSelect.
                For i = 0 To 1133
                    ' Entry e always equals Data_Byte(e + 16); the last pass, i = 1133, copies
                    ' byte 1917 into entry 1901. The array holds Long, so sums such as low + high
                    ' * &H100 in the TS saves cannot overflow.
                    BufStatus_CS5_Other(i + 768) = Data_Byte(i + &H10 + 768)
                Next
                ' Stops retrying after the first successful copy.
                Copied = True
                Exit For
            End If
            ' Reached only after a failed attempt, because a success leaves through Exit For. It
            ' also runs after the fourth failure, so a failed call spends its full 2 s before
            ' throwing.
            Thread.Sleep(500)
        Next

        err = Marshal.GetLastWin32Error()
        ' Reached both after Exit For and after four failed attempts, but only the second case
        ' throws. If OpenFileMapping succeeded while MapViewOfFile kept failing, that handle stays
        ' in fileMap, and ExitImportExport is what closes it.
        If Not Copied Then
            Throw New InvalidOperationException("The shared settings memory could not be opened.")
        End If
    End Sub

    ''' <summary>
    ''' Releases what InitImportExport opened and zeroes the handles, so the next InitImportExport
    ''' opens the mapping again. Must follow InitImportExport; otherwise mutexForFileMap is Nothing
    ''' and Close raises NullReferenceException. The snapshot buffers are left as they are.
    ''' </summary>
    Public Sub ExitImportExport()
        ' The view is unmapped before the mapping handle is closed.
        UnmapViewOfFile(mapData)
        mapData = CType(0, IntPtr)
        CloseHandle(fileMap)
        fileMap = CType(0, IntPtr)
        ' Close releases only this process's handle to the named mutex. The kernel object stays
        ' alive while any other process still holds a handle to it.
        mutexForFileMap.Close()
        mutexForFileMap = Nothing
    End Sub
    ''' <summary>
    ''' Copies the SDI common settings from the Data_Byte snapshot, so InitImportExport must run
    ''' first to get current values. Throughout the SDI saves, decimal SETUP index k is read from
    ''' Data_Byte(1024 + k). FunctionMode at 1040 is index &amp;H10 and BypassMode at 1124 is
    ''' &amp;H64, which are the indices SendSDICommonSettingData writes.
    ''' </summary>
    Public Sub SaveSDICommonSettingData(ByVal INIFileName As String)

        ' Scratch value for settings that are clamped or assembled from two bytes before writing.
        ' Single-byte settings are passed straight from Data_Byte.
        Dim TempInt As Integer

        ' SDI files are tagged 1 and TS files 2 (see SaveTSCommonSettingData).
        WriteIniInt("Common", "Module_Type", 1, INIFileName)
        ' Byte 1040 widens to Integer for WriteIniInt, so every single-byte key in this method is
        ' written as a value from 0 to 255.
        WriteIniInt("SDI_Common", "FunctionMode", Data_Byte(1040), INIFileName)
        WriteIniInt("SDI_Common", "AutoModeSelect", Data_Byte(1041), INIFileName)

        ' Frame delays are clamped to 1..21 only when saving. SendSDICommonSettingData sends
        ' whatever the file holds.
        TempInt = Data_Byte(1042)
        ' A byte cannot be negative, so this branch only changes a stored 0, which is written as
        ' 1.
        If TempInt < 1 Then
            TempInt = 1
        ElseIf TempInt > 21 Then
            ' For example, a byte of 30 is written as 21.
            TempInt = 21
        End If
        ' The clamped value, not the stored byte, reaches the file. A save followed by
        ' SendSDICommonSettingData therefore sends 1..21 even when the snapshot held 0 or more
        ' than 21.
        WriteIniInt("SDI_Common", "DelayTime_Input1_Frame", TempInt, INIFileName)

        TempInt = Data_Byte(1043)
        ' Same 1..21 clamp as input 1, applied to byte 1043, SETUP index &H13.
        If TempInt < 1 Then
            TempInt = 1
        ElseIf TempInt > 21 Then
            TempInt = 21
        End If
        WriteIniInt("SDI_Common", "DelayTime_Input2_Frame", TempInt, INIFileName)

        ' Two-byte values are stored low byte first, so bytes 1044 = &H65 and 1045 = 4 give 1125.
        ' Line delays are clamped to 20..1125.
        TempInt = Data_Byte(1045)
        ' The high byte is widened to Integer before the shift, so the result lies in 0..65535.
        ' Bytes &HFF and &HFF, for example, give 65535, which the clamp then lowers to 1125.
        TempInt = Data_Byte(1044) + (TempInt << 8)
        ' Values below 20, including a stored 0, are written as 20.
        If TempInt < 20 Then
            TempInt = 20
        ElseIf TempInt > 1125 Then
            TempInt = 1125
        End If

        WriteIniInt("SDI_Common", "DelayTime_Input1_Line", TempInt, INIFileName)

        TempInt = Data_Byte(1047)
        ' Input 2's line delay comes from bytes 1046 and 1047, indices &H16 and &H17, with the
        ' same low-first assembly and the same 20..1125 clamp.
        TempInt = Data_Byte(1046) + (TempInt << 8)
        If TempInt < 20 Then
            TempInt = 20
        ElseIf TempInt > 1125 Then
            TempInt = 1125
        End If

        WriteIniInt("SDI_Common", "DelayTime_Input2_Line", TempInt, INIFileName)

        ' Bytes 1048 to 1055 are indices &H18 to &H1F. Each is written unchanged as 0..255.
        WriteIniInt("SDI_Common", "FormatMode_SelectedIndex", Data_Byte(1048), INIFileName)
        WriteIniInt("SDI_Common", "FormatMode_DetectTime", Data_Byte(1049), INIFileName)
        WriteIniInt("SDI_Common", "AudioMode_SelectedIndex", Data_Byte(1050), INIFileName)
        WriteIniInt("SDI_Common", "AudioMode_DetectTime", Data_Byte(1051), INIFileName)
        WriteIniInt("SDI_Common", "AudioMode_SRC", Data_Byte(1052), INIFileName)
        WriteIniInt("SDI_Common", "AudioMode_Fader", Data_Byte(1053), INIFileName)
        WriteIniInt("SDI_Common", "ReferenceSelect", Data_Byte(1054), INIFileName)
        WriteIniInt("SDI_Common", "ErrorOutputMode_Mode", Data_Byte(1055), INIFileName)

        ' The error colour values are 16-bit with no clamp on either side.
        TempInt = Data_Byte(1057)
        ' For example, bytes &H10 and 0 give 16, and bytes 0 and 2 give 512. Any result from 0 to
        ' 65535 is written as it stands.
        TempInt = Data_Byte(1056) + (TempInt << 8)
        WriteIniInt("SDI_Common", "ErrorOutputMode_Color_Y", TempInt, INIFileName)

        TempInt = Data_Byte(1059)
        ' Cb comes from bytes 1058 and 1059, indices &H22 and &H23.
        TempInt = Data_Byte(1058) + (TempInt << 8)
        WriteIniInt("SDI_Common", "ErrorOutputMode_Color_Cb", TempInt, INIFileName)

        TempInt = Data_Byte(1061)
        ' Cr comes from bytes 1060 and 1061, indices &H24 and &H25.
        TempInt = Data_Byte(1060) + (TempInt << 8)
        WriteIniInt("SDI_Common", "ErrorOutputMode_Color_Cr", TempInt, INIFileName)

        ' Bytes 1062 to 1065 are indices &H26 to &H29, each written unchanged.
        WriteIniInt("SDI_Common", "DelayDetectSelect", Data_Byte(1062), INIFileName)
        WriteIniInt("SDI_Common", "FS", Data_Byte(1063), INIFileName)
        WriteIniInt("SDI_Common", "SWDelayMode", Data_Byte(1064), INIFileName)
        WriteIniInt("SDI_Common", "AutoReturn_Mode", Data_Byte(1065), INIFileName)

        ' AutoReturn_Time is indices &H2A and &H2B, clamped to 1..600 on save only.
        TempInt = Data_Byte(1067)
        ' For example, bytes &H2C and 1 give 300, which lies inside the clamp and is written
        ' unchanged.
        TempInt = Data_Byte(1066) + (TempInt << 8)
        ' A stored 0 becomes 1, and 601 or more becomes 600.
        If TempInt < 1 Then
            TempInt = 1
        ElseIf TempInt > 600 Then
            TempInt = 600
        End If

        WriteIniInt("SDI_Common", "AutoReturn_Time", TempInt, INIFileName)

        ' Bytes 1068 and 1069 are indices &H2C and &H2D, the last two of the common block that
        ' SendSDICommonSettingData rebuilds.
        WriteIniInt("SDI_Common", "AutoReturn_ParityIN_IN1", Data_Byte(1068), INIFileName)
        WriteIniInt("SDI_Common", "PriorityErrorSwitch", Data_Byte(1069), INIFileName)
        ' The output selects and BypassMode sit at 1122..1124, indices &H62..&H64, separate from
        ' the &H10..&H2D block above.
        WriteIniInt("SDI_Common", "Output1Select_IN1", Data_Byte(1122), INIFileName)
        WriteIniInt("SDI_Common", "Output2Select_IN1", Data_Byte(1123), INIFileName)
        WriteIniInt("SDI_Common", "BypassMode", Data_Byte(1124), INIFileName)

    End Sub

    ''' <summary>
    ''' Switch and detect pairs are at 1070..1085 (indices &amp;H2E..&amp;H3D), time modes at
    ''' 1104..1111 (&amp;H50..&amp;H57) and wait times at 1112..1119 (&amp;H58..&amp;H5F). The keys
    ''' are written grouped by error type, not in byte order.
    ''' </summary>
    Public Sub SaveSDIErrorSettingData(ByVal INIFileName As String)

        ' Scratch for wait times and levels that are clamped or assembled from two bytes before
        ' they are written.
        Dim TempInt As Integer

        ' Switch and detect bytes run in pairs from 1070 in the order Sync, VideoCRC, Freeze,
        ' Color, Black, AudioNone, CSParity, AudioMute. Time modes from 1104 and wait times from
        ' 1112 follow the same order, one byte each, so Sync's are 1104 and 1112.
        WriteIniInt("SDI_Error", "SyncError_Switch", Data_Byte(1070), INIFileName)
        WriteIniInt("SDI_Error", "SyncError_Detect", Data_Byte(1071), INIFileName)
        WriteIniInt("SDI_Error", "SyncError_TimeMode", Data_Byte(1104), INIFileName)
        ' A byte cannot be negative, so only the upper cap of 60 applies to wait times.
        TempInt = Data_Byte(1112)
        ' For example, a wait byte of 90 is written as 60, while 0 passes through as 0.
        If TempInt > 60 Then
            TempInt = 60
        End If
        WriteIniInt("SDI_Error", "SyncError_WaitTime", TempInt, INIFileName)

        ' Freeze uses bytes 1074 and 1075, time mode 1106 and wait 1114, which are indices &H32,
        ' &H33, &H52 and &H5A.
        WriteIniInt("SDI_Error", "FreezeError_Switch", Data_Byte(1074), INIFileName)
        WriteIniInt("SDI_Error", "FreezeError_Detect", Data_Byte(1075), INIFileName)
        WriteIniInt("SDI_Error", "FreezeError_TimeMode", Data_Byte(1106), INIFileName)
        TempInt = Data_Byte(1114)
        If TempInt > 60 Then
            TempInt = 60
        End If
        WriteIniInt("SDI_Error", "FreezeError_WaitTime", TempInt, INIFileName)

        ' Black uses bytes 1078 and 1079, time mode 1108 and wait 1116, which are indices &H36,
        ' &H37, &H54 and &H5C.
        WriteIniInt("SDI_Error", "BlackError_Switch", Data_Byte(1078), INIFileName)
        WriteIniInt("SDI_Error", "BlackError_Detect", Data_Byte(1079), INIFileName)
        WriteIniInt("SDI_Error", "BlackError_TimeMode", Data_Byte(1108), INIFileName)
        TempInt = Data_Byte(1116)
        If TempInt > 60 Then
            TempInt = 60
        End If
        WriteIniInt("SDI_Error", "BlackError_WaitTime", TempInt, INIFileName)

        ' VideoCRC uses bytes 1072 and 1073, time mode 1105 and wait 1113, which are indices &H30,
        ' &H31, &H51 and &H59.
        WriteIniInt("SDI_Error", "VideoCRCError_Switch", Data_Byte(1072), INIFileName)
        WriteIniInt("SDI_Error", "VideoCRCError_Detect", Data_Byte(1073), INIFileName)
        WriteIniInt("SDI_Error", "VideoCRCError_TimeMode", Data_Byte(1105), INIFileName)
        TempInt = Data_Byte(1113)
        If TempInt > 60 Then
            TempInt = 60
        End If
        WriteIniInt("SDI_Error", "VideoCRCError_WaitTime", TempInt, INIFileName)

        ' Color uses bytes 1076 and 1077, time mode 1107 and wait 1115, which are indices &H34,
        ' &H35, &H53 and &H5B.
        WriteIniInt("SDI_Error", "ColorError_Switch", Data_Byte(1076), INIFileName)
        WriteIniInt("SDI_Error", "ColorError_Detect", Data_Byte(1077), INIFileName)
        WriteIniInt("SDI_Error", "ColorError_TimeMode", Data_Byte(1107), INIFileName)
        TempInt = Data_Byte(1115)
        If TempInt > 60 Then
            TempInt = 60
        End If
        WriteIniInt("SDI_Error", "ColorError_WaitTime", TempInt, INIFileName)

        ' A stored 0 is written as 1.
        TempInt = Data_Byte(1086)
        ' Only a stored 0 changes here; 1 to 255 are written unchanged.
        If TempInt < 1 Then
            TempInt = 1
        ElseIf TempInt > 255 Then
            TempInt = 255
        End If
        ' Byte 1086 is index &H3E, the entry SendSDIErrorSettingData fills from this key.
        WriteIniInt("SDI_Error", "VideoCRCThreshold", TempInt, INIFileName)

        ' BlackDetectionLevel is capped at 10, the same cap the send side applies.
        TempInt = Data_Byte(1087)
        ' Byte 1087 is index &H3F; a byte from 11 to 255 is written as 10.
        If TempInt > 10 Then
            TempInt = 10
        End If
        WriteIniInt("SDI_Error", "BlackDetectionLevel", TempInt, INIFileName)

        ' Colour error levels are clamped to 1..1019 on both save and send.
        TempInt = Data_Byte(1089)
        ' Bytes 1088 and 1089 are indices &H40 and &H41. For example, &HFB and 3 give 1019
        ' (&H3FB), the largest value the clamp leaves unchanged.
        TempInt = Data_Byte(1088) + (TempInt << 8)
        ' 0 becomes 1, and 1020 up to 65535 become 1019.
        If TempInt < 1 Then
            TempInt = 1
        ElseIf TempInt > 1019 Then
            TempInt = 1019
        End If
        WriteIniInt("SDI_Error", "ColorErrorLevel_Input1_Y", TempInt, INIFileName)

        TempInt = Data_Byte(1091)
        ' Input 1 Cb comes from bytes 1090 and 1091, indices &H42 and &H43.
        TempInt = Data_Byte(1090) + (TempInt << 8)
        If TempInt < 1 Then
            TempInt = 1
        ElseIf TempInt > 1019 Then
            TempInt = 1019
        End If
        WriteIniInt("SDI_Error", "ColorErrorLevel_Input1_Cb", TempInt, INIFileName)

        TempInt = Data_Byte(1093)
        ' Input 1 Cr comes from bytes 1092 and 1093, indices &H44 and &H45.
        TempInt = Data_Byte(1092) + (TempInt << 8)
        If TempInt < 1 Then
            TempInt = 1
        ElseIf TempInt > 1019 Then
            TempInt = 1019
        End If
        WriteIniInt("SDI_Error", "ColorErrorLevel_Input1_Cr", TempInt, INIFileName)

        TempInt = Data_Byte(1095)
        ' Input 2 Y comes from bytes 1094 and 1095, indices &H46 and &H47; the three input 2
        ' levels continue the two-byte layout directly after input 1's.
        TempInt = Data_Byte(1094) + (TempInt << 8)
        If TempInt < 1 Then
            TempInt = 1
        ElseIf TempInt > 1019 Then
            TempInt = 1019
        End If
        WriteIniInt("SDI_Error", "ColorErrorLevel_Input2_Y", TempInt, INIFileName)

        TempInt = Data_Byte(1097)
        ' Input 2 Cb comes from bytes 1096 and 1097, indices &H48 and &H49.
        TempInt = Data_Byte(1096) + (TempInt << 8)
        If TempInt < 1 Then
            TempInt = 1
        ElseIf TempInt > 1019 Then
            TempInt = 1019
        End If
        WriteIniInt("SDI_Error", "ColorErrorLevel_Input2_Cb", TempInt, INIFileName)

        TempInt = Data_Byte(1099)
        ' Input 2 Cr comes from bytes 1098 and 1099, indices &H4A and &H4B, the last two-byte
        ' value of the error block.
        TempInt = Data_Byte(1098) + (TempInt << 8)
        If TempInt < 1 Then
            TempInt = 1
        ElseIf TempInt > 1019 Then
            TempInt = 1019
        End If
        WriteIniInt("SDI_Error", "ColorErrorLevel_Input2_Cr", TempInt, INIFileName)

        ' From AudioNone on, each group writes its wait time before its time mode. AudioNone uses
        ' bytes 1080 and 1081, wait 1117 and time mode 1109, which are indices &H38, &H39, &H5D
        ' and &H55.
        WriteIniInt("SDI_Error", "AudioNoneError_Switch", Data_Byte(1080), INIFileName)
        WriteIniInt("SDI_Error", "AudioNoneError_Detect", Data_Byte(1081), INIFileName)
        TempInt = Data_Byte(1117)
        If TempInt > 60 Then
            TempInt = 60
        End If
        WriteIniInt("SDI_Error", "AudioNoneError_WaitTime", TempInt, INIFileName)
        WriteIniInt("SDI_Error", "AudioNoneError_TimeMode", Data_Byte(1109), INIFileName)

        ' CSParity uses bytes 1082 and 1083, wait 1118 and time mode 1110, which are indices &H3A,
        ' &H3B, &H5E and &H56.
        WriteIniInt("SDI_Error", "CSParityError_Switch", Data_Byte(1082), INIFileName)
        WriteIniInt("SDI_Error", "CSParityError_Detect", Data_Byte(1083), INIFileName)
        TempInt = Data_Byte(1118)
        If TempInt > 60 Then
            TempInt = 60
        End If
        WriteIniInt("SDI_Error", "CSParityError_WaitTime", TempInt, INIFileName)
        WriteIniInt("SDI_Error", "CSParityError_TimeMode", Data_Byte(1110), INIFileName)

        ' AudioMute uses bytes 1084 and 1085, wait 1119 and time mode 1111, which are indices
        ' &H3C, &H3D, &H5F and &H57.
        WriteIniInt("SDI_Error", "AudioMuteError_Switch", Data_Byte(1084), INIFileName)
        WriteIniInt("SDI_Error", "AudioMuteError_Detect", Data_Byte(1085), INIFileName)
        TempInt = Data_Byte(1119)
        If TempInt > 60 Then
            TempInt = 60
        End If
        WriteIniInt("SDI_Error", "AudioMuteError_WaitTime", TempInt, INIFileName)
        WriteIniInt("SDI_Error", "AudioMuteError_TimeMode", Data_Byte(1111), INIFileName)

        ' AudioMuteMask is clamped to 1..24 on both save and send.
        TempInt = Data_Byte(1100)
        ' Byte 1100 is index &H4C; 0 is written as 1, and 25 to 255 are written as 24.
        If TempInt < 1 Then
            TempInt = 1
        ElseIf TempInt > 24 Then
            TempInt = 24
        End If
        WriteIniInt("SDI_Error", "AudioMuteMask", TempInt, INIFileName)

        ' The NoErrorSwitch wait (1121, &H61) and time mode (1120, &H60) close the error range.
        TempInt = Data_Byte(1121)
        ' SendSDIErrorSettingData reads this key with no cap, so the limit of 60 on this wait is
        ' applied only when saving.
        If TempInt > 60 Then
            TempInt = 60
        End If
        WriteIniInt("SDI_Error", "NoErrorSwitch_WaitTime", TempInt, INIFileName)

        ' No key here covers bytes 1101 and 1102 (indices &H4D and &H4E). Byte 1103 is read
        ' instead by SaveTSTimeSettingData, as NTPIP1.
        WriteIniInt("SDI_Error", "NoErrorSwitch_TimeMode", Data_Byte(1120), INIFileName)
    End Sub

    ''' <summary>
    ''' Fourteen bytes, 1126..1139, map to indices &amp;H66..&amp;H73, two per GPI.
    ''' </summary>
    Public Sub SaveSDIGPISettingData(ByVal INIFileName As String)

        ' Each GPI has two keys: GPInn_1 takes the even index and GPInn_2 the odd one after it, so
        ' GPI03_1 is byte 1130, index &H6A. Values are written as 0..255 with no checks.
        WriteIniInt("SDI_GPI", "GPI01_1", Data_Byte(1126), INIFileName)
        WriteIniInt("SDI_GPI", "GPI01_2", Data_Byte(1127), INIFileName)
        WriteIniInt("SDI_GPI", "GPI02_1", Data_Byte(1128), INIFileName)
        WriteIniInt("SDI_GPI", "GPI02_2", Data_Byte(1129), INIFileName)
        WriteIniInt("SDI_GPI", "GPI03_1", Data_Byte(1130), INIFileName)
        WriteIniInt("SDI_GPI", "GPI03_2", Data_Byte(1131), INIFileName)
        WriteIniInt("SDI_GPI", "GPI04_1", Data_Byte(1132), INIFileName)
        WriteIniInt("SDI_GPI", "GPI04_2", Data_Byte(1133), INIFileName)
        WriteIniInt("SDI_GPI", "GPI05_1", Data_Byte(1134), INIFileName)
        WriteIniInt("SDI_GPI", "GPI05_2", Data_Byte(1135), INIFileName)
        WriteIniInt("SDI_GPI", "GPI06_1", Data_Byte(1136), INIFileName)
        WriteIniInt("SDI_GPI", "GPI06_2", Data_Byte(1137), INIFileName)
        WriteIniInt("SDI_GPI", "GPI07_1", Data_Byte(1138), INIFileName)
        ' Byte 1139 is index &H73, the last entry that SendSDIGPISettingData sends.
        WriteIniInt("SDI_GPI", "GPI07_2", Data_Byte(1139), INIFileName)

    End Sub
    ''' <summary>
    ''' Saves the SDI clock offset, NTP flag and NTP server address.
    ''' </summary>
    Public Sub SaveSDITimeSettingData(ByVal INIFileName As String)

        ' Scratch for the offset, the only signed value this method writes.
        Dim TempInt As Integer

        ' Offset is saved as the byte minus 24, so a byte of 33 is written as 9 and a byte of 15
        ' as -9. SendSDITimeSettingData adds the 24 back before sending it as SETUP 252.
        TempInt = 24 - Data_Byte(1908)
        ' Multiplying by -1 turns 24 - byte into byte - 24, so the written offset lies in
        ' -24..231. A byte of 24 gives 0, and a byte of 0 gives -24.
        TempInt = TempInt * -1
        WriteIniInt("SDI_Time", "Offset", TempInt, INIFileName)
        ' Any byte value is written here, although SendSDITimeSettingData only tests this key for
        ' nonzero.
        WriteIniInt("SDI_Time", "SynchronizeWithNTP", Data_Byte(1907), INIFileName)

        ' NTP address bytes 1152..1155 are indices 128..131, the SETUP numbers
        ' SendSDITimeSettingData uses.
        WriteIniInt("SDI_Time", "NTPIP1", Data_Byte(1152), INIFileName)
        WriteIniInt("SDI_Time", "NTPIP2", Data_Byte(1153), INIFileName)
        WriteIniInt("SDI_Time", "NTPIP3", Data_Byte(1154), INIFileName)
        WriteIniInt("SDI_Time", "NTPIP4", Data_Byte(1155), INIFileName)
    End Sub

    ''' <summary>
    ''' LogMode (1905) and TimeStep (1910) are SETUP 249 and 254. These bytes, like the time bytes
    ''' 1907 and 1908 (SETUP 251 and 252), sit 1656 above their index rather than 1024.
    ''' </summary>
    Public Sub SaveSDILogModeData(ByVal INIFileName As String)
        ' Written as the raw byte, 0..255, in the section named by KEY_LOGSETUP.
        WriteIniInt(KEY_LOGSETUP, "LogMode", Data_Byte(1905), INIFileName)
        ' A stored TimeStep of 0 is written as 0. The send side's default of 1 applies only when
        ' the key is missing from the file.
        WriteIniInt(KEY_LOGSETUP, "TimeStep", Data_Byte(1910), INIFileName)
    End Sub

    ''' <summary>
    ''' Rebuilds indices &amp;H10..&amp;H2D and &amp;H62..&amp;H64 of Init_Byte from the file and
    ''' sends them as one message of "SETUP,index,value" lines, decimal on both sides. Missing keys
    ''' send 0.
    ''' </summary>
    Public Sub SendSDICommonSettingData(ByVal IniFileName As String, ByVal WindowName As String)
        ' Holds a value between reading it and splitting it into Init_Byte entries, and while
        ' FormatMode_SelectedIndex is range-tested.
        Dim TempValue As Integer
        Dim i As Integer
        Dim StrMsg As String

        ' Init_Byte is a Byte array, so each single-byte value read from the file must lie between
        ' 0 and 255. Any other value raises OverflowException on the assignment, before any clamp
        ' further down can run. The two-byte values below are masked first, so they cannot
        ' overflow.
        Init_Byte(&H10) = GetPrivateProfileInt("SDI_Common", "FunctionMode", 0, IniFileName)
        Init_Byte(&H11) = GetPrivateProfileInt("SDI_Common", "AutoModeSelect", 0, IniFileName)
        Init_Byte(&H12) = GetPrivateProfileInt("SDI_Common", "DelayTime_Input1_Frame", 0, IniFileName)
        Init_Byte(&H13) = GetPrivateProfileInt("SDI_Common", "DelayTime_Input2_Frame", 0, IniFileName)

        TempValue = GetPrivateProfileInt("SDI_Common", "DelayTime_Input1_Line", 0, IniFileName)
        ' Two-byte settings are split low byte first. For example, 1125 is &H465, which gives &H65
        ' (101) at &H14 and 4 at &H15. Bits above 15 are dropped by the masks.
        Init_Byte(&H14) = TempValue And &HFF
        ' Values above 65535 lose their extra bits to the masks; 65636 (&H10064), for example,
        ' gives &H64 at &H14 and 0 at &H15.
        Init_Byte(&H15) = (TempValue And &HFF00) >> 8

        TempValue = GetPrivateProfileInt("SDI_Common", "DelayTime_Input2_Line", 0, IniFileName)
        Init_Byte(&H16) = TempValue And &HFF
        ' Input 2's line delay goes to &H16 and &H17 in the same low-byte-first order.
        Init_Byte(&H17) = (TempValue And &HFF00) >> 8

        TempValue = GetPrivateProfileInt("SDI_Common", "FormatMode_SelectedIndex", 0, IniFileName)
        ' Format indices &HB to &HD, the three 1080 PsF constants, are not restored: a file
        ' holding one of them sends format 0 instead. The save side writes the index unchanged, so
        ' a save followed by a send does not give back the same format there.
        If ((TempValue >= FORMAT_1080_25PSF) And (TempValue <= FORMAT_1080_30PSF)) Then
            TempValue = 0
        End If
        ' Index &H18 goes out as decimal 24 through the first loop below.
        Init_Byte(&H18) = TempValue

        Init_Byte(&H19) = GetPrivateProfileInt("SDI_Common", "FormatMode_DetectTime", 0, IniFileName)
        Init_Byte(&H1A) = GetPrivateProfileInt("SDI_Common", "AudioMode_SelectedIndex", 0, IniFileName)
        Init_Byte(&H1B) = GetPrivateProfileInt("SDI_Common", "AudioMode_DetectTime", 0, IniFileName)
        Init_Byte(&H1C) = GetPrivateProfileInt("SDI_Common", "AudioMode_SRC", 0, IniFileName)
        Init_Byte(&H1D) = GetPrivateProfileInt("SDI_Common", "AudioMode_Fader", 0, IniFileName)
        Init_Byte(&H1E) = GetPrivateProfileInt("SDI_Common", "ReferenceSelect", 0, IniFileName)
        Init_Byte(&H1F) = GetPrivateProfileInt("SDI_Common", "ErrorOutputMode_Mode", 0, IniFileName)

        TempValue = GetPrivateProfileInt("SDI_Common", "ErrorOutputMode_Color_Y", 0, IniFileName)
        ' For example, 512 gives 0 at &H20 and 2 at &H21.
        Init_Byte(&H20) = TempValue And &HFF
        Init_Byte(&H21) = (TempValue And &HFF00) >> 8

        TempValue = GetPrivateProfileInt("SDI_Common", "ErrorOutputMode_Color_Cb", 0, IniFileName)
        ' Cb goes to &H22 and &H23 here, and Cr below to &H24 and &H25.
        Init_Byte(&H22) = TempValue And &HFF
        Init_Byte(&H23) = (TempValue And &HFF00) >> 8

        TempValue = GetPrivateProfileInt("SDI_Common", "ErrorOutputMode_Color_Cr", 0, IniFileName)
        Init_Byte(&H24) = TempValue And &HFF
        Init_Byte(&H25) = (TempValue And &HFF00) >> 8

        Init_Byte(&H26) = GetPrivateProfileInt("SDI_Common", "DelayDetectSelect", 0, IniFileName)

        Init_Byte(&H27) = GetPrivateProfileInt("SDI_Common", "FS", 0, IniFileName)
        Init_Byte(&H28) = GetPrivateProfileInt("SDI_Common", "SWDelayMode", 0, IniFileName)

        Init_Byte(&H29) = GetPrivateProfileInt("SDI_Common", "AutoReturn_Mode", 0, IniFileName)

        TempValue = GetPrivateProfileInt("SDI_Common", "AutoReturn_Time", 0, IniFileName)
        ' No clamp on this side: 600 gives &H58 at &H2A and 2 at &H2B, and a missing key sends 0
        ' and 0, although the save side never writes a value below 1.
        Init_Byte(&H2A) = TempValue And &HFF
        Init_Byte(&H2B) = (TempValue And &HFF00) >> 8

        ' &H2C and &H2D close the first block; the first loop below sends every index from &H10 up
        ' to here.
        Init_Byte(&H2C) = GetPrivateProfileInt("SDI_Common", "AutoReturn_ParityIN_IN1", 0, IniFileName)
        Init_Byte(&H2D) = GetPrivateProfileInt("SDI_Common", "PriorityErrorSwitch", 0, IniFileName)
        Init_Byte(&H62) = GetPrivateProfileInt("SDI_Common", "Output1Select_IN1", 0, IniFileName)
        Init_Byte(&H63) = GetPrivateProfileInt("SDI_Common", "Output2Select_IN1", 0, IniFileName)
        Init_Byte(&H64) = GetPrivateProfileInt("SDI_Common", "BypassMode", 0, IniFileName)

        ' Starts empty, so the message holds only lines built in this call.
        StrMsg = ""
        ' 98 is &H62, the Output1Select_IN1 index. With BypassMode 0 that index is sent as 0
        ' first, and the second loop below then sends the value read from the file for the same
        ' index, later in the same message.
        If Init_Byte(&H64) = 0 Then
            StrMsg = "SETUP,98,0" & vbCrLf
        End If

        ' This loop sends every index from &H10 to &H2D, all of which are set above, so no stale
        ' entries go out.
        For i = &H10 To &H2D
            ' i.ToString gives decimal, so &H10 appears as 16 and &H2D as 45. This loop adds 30
            ' lines.
            StrMsg = StrMsg & "SETUP," & i.ToString & "," & Init_Byte(i).ToString & vbCrLf
        Next

        ' Adds three lines for indices 98, 99 and 100, so the message has 34 lines when BypassMode
        ' is 0 and 33 otherwise.
        For i = &H62 To &H64
            StrMsg = StrMsg & "SETUP," & i.ToString & "," & Init_Byte(i).ToString & vbCrLf
        Next

        ' The whole block goes out in one call. Init_Byte keeps these entries after the call
        ' returns.
        SendStringDataMain(StrMsg, WindowName)
    End Sub

    ''' <summary>
    ''' Fills &amp;H2E..&amp;H61 from the file and sends the whole range in one message. Missing
    ''' keys send 0, except where a clamp raises 0 to 1.
    ''' </summary>
    Public Sub SendSDIErrorSettingData(ByVal IniFileName As String, ByVal WindowName As String)
        Dim TempValue As Integer
        Dim StrMsg As String
        Dim i As Integer

        ' The first five wait times are capped at 60 right after they are read.
        Init_Byte(&H2E) = GetPrivateProfileInt("SDI_Error", "SyncError_Switch", 0, IniFileName)
        Init_Byte(&H2F) = GetPrivateProfileInt("SDI_Error", "SyncError_Detect", 0, IniFileName)
        Init_Byte(&H50) = GetPrivateProfileInt("SDI_Error", "SyncError_TimeMode", 0, IniFileName)
        ' The cap runs after the Byte assignment, so it sees only 0..255 and lowers 61..255 to 60;
        ' a file value of 90, for example, is sent as 60.
        Init_Byte(&H58) = GetPrivateProfileInt("SDI_Error", "SyncError_WaitTime", 0, IniFileName)
        If Init_Byte(&H58) > 60 Then Init_Byte(&H58) = 60

        Init_Byte(&H32) = GetPrivateProfileInt("SDI_Error", "FreezeError_Switch", 0, IniFileName)
        Init_Byte(&H33) = GetPrivateProfileInt("SDI_Error", "FreezeError_Detect", 0, IniFileName)
        Init_Byte(&H52) = GetPrivateProfileInt("SDI_Error", "FreezeError_TimeMode", 0, IniFileName)
        Init_Byte(&H5A) = GetPrivateProfileInt("SDI_Error", "FreezeError_WaitTime", 0, IniFileName)
        If Init_Byte(&H5A) > 60 Then Init_Byte(&H5A) = 60

        Init_Byte(&H36) = GetPrivateProfileInt("SDI_Error", "BlackError_Switch", 0, IniFileName)
        Init_Byte(&H37) = GetPrivateProfileInt("SDI_Error", "BlackError_Detect", 0, IniFileName)
        Init_Byte(&H54) = GetPrivateProfileInt("SDI_Error", "BlackError_TimeMode", 0, IniFileName)
        Init_Byte(&H5C) = GetPrivateProfileInt("SDI_Error", "BlackError_WaitTime", 0, IniFileName)
        If Init_Byte(&H5C) > 60 Then Init_Byte(&H5C) = 60

        Init_Byte(&H30) = GetPrivateProfileInt("SDI_Error", "VideoCRCError_Switch", 0, IniFileName)
        Init_Byte(&H31) = GetPrivateProfileInt("SDI_Error", "VideoCRCError_Detect", 0, IniFileName)
        Init_Byte(&H51) = GetPrivateProfileInt("SDI_Error", "VideoCRCError_TimeMode", 0, IniFileName)
        Init_Byte(&H59) = GetPrivateProfileInt("SDI_Error", "VideoCRCError_WaitTime", 0, IniFileName)
        If Init_Byte(&H59) > 60 Then Init_Byte(&H59) = 60

        Init_Byte(&H34) = GetPrivateProfileInt("SDI_Error", "ColorError_Switch", 0, IniFileName)
        Init_Byte(&H35) = GetPrivateProfileInt("SDI_Error", "ColorError_Detect", 0, IniFileName)
        Init_Byte(&H53) = GetPrivateProfileInt("SDI_Error", "ColorError_TimeMode", 0, IniFileName)
        Init_Byte(&H5B) = GetPrivateProfileInt("SDI_Error", "ColorError_WaitTime", 0, IniFileName)
        If Init_Byte(&H5B) > 60 Then Init_Byte(&H5B) = 60

        ' A 0 in the file is raised to 1 before sending.
        Init_Byte(&H3E) = GetPrivateProfileInt("SDI_Error", "VideoCRCThreshold", 0, IniFileName)
        ' Only a 0 changes, to 1; 1 to 255 pass unchanged.
        If Init_Byte(&H3E) < 1 Then
            Init_Byte(&H3E) = 1
        ElseIf Init_Byte(&H3E) > 255 Then
            Init_Byte(&H3E) = 255
        End If

        ' BlackDetectionLevel is capped at 10.
        Init_Byte(&H3F) = GetPrivateProfileInt("SDI_Error", "BlackDetectionLevel", 0, IniFileName)
        ' A value from 11 to 255 is lowered to 10.
        If Init_Byte(&H3F) > 10 Then Init_Byte(&H3F) = 10

        ' Each level is clamped to 1..1019 before the byte split, as on save.
        TempValue = GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input1_Y", 0, IniFileName)
        If TempValue < 1 Then
            TempValue = 1
        ElseIf TempValue > 1019 Then
            TempValue = 1019
        End If
        Init_Byte(&H40) = TempValue And &HFF
        Init_Byte(&H41) = (TempValue And &HFF00) >> 8

        TempValue = GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input1_Cb", 0, IniFileName)
        If TempValue < 1 Then
            TempValue = 1
        ElseIf TempValue > 1019 Then
            TempValue = 1019
        End If
        Init_Byte(&H42) = TempValue And &HFF
        Init_Byte(&H43) = (TempValue And &HFF00) >> 8

        TempValue = GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input1_Cr", 0, IniFileName)
        If TempValue < 1 Then
            TempValue = 1
        ElseIf TempValue > 1019 Then
            TempValue = 1019
        End If
        Init_Byte(&H44) = TempValue And &HFF
        Init_Byte(&H45) = (TempValue And &HFF00) >> 8

        ' Input 2's levels take &H46 to &H4B, continuing input 1's &H40 to &H45 in the same Y, Cb,
        ' Cr order.
        TempValue = GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input2_Y", 0, IniFileName)
        If TempValue < 1 Then
            TempValue = 1
        ElseIf TempValue > 1019 Then
            TempValue = 1019
        End If
        Init_Byte(&H46) = TempValue And &HFF
        Init_Byte(&H47) = (TempValue And &HFF00) >> 8

        TempValue = GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input2_Cb", 0, IniFileName)
        If TempValue < 1 Then
            TempValue = 1
        ElseIf TempValue > 1019 Then
            TempValue = 1019
        End If
        Init_Byte(&H48) = TempValue And &HFF
        Init_Byte(&H49) = (TempValue And &HFF00) >> 8

        TempValue = GetPrivateProfileInt("SDI_Error", "ColorErrorLevel_Input2_Cr", 0, IniFileName)
        If TempValue < 1 Then
            TempValue = 1
        ElseIf TempValue > 1019 Then
            TempValue = 1019
        End If
        Init_Byte(&H4A) = TempValue And &HFF
        Init_Byte(&H4B) = (TempValue And &HFF00) >> 8

        ' AudioNone's switch and detect pair is &H38 and &H39; its wait goes to &H5D and its time
        ' mode to &H55.
        Init_Byte(&H38) = GetPrivateProfileInt("SDI_Error", "AudioNoneError_Switch", 0, IniFileName)
        Init_Byte(&H39) = GetPrivateProfileInt("SDI_Error", "AudioNoneError_Detect", 0, IniFileName)
        ' Unlike the five wait times above, the AudioNone, CSParity and AudioMute wait times are
        ' not capped at 60 on this side. SaveSDIErrorSettingData caps all eight when writing the
        ' file.
        Init_Byte(&H5D) = GetPrivateProfileInt("SDI_Error", "AudioNoneError_WaitTime", 0, IniFileName)
        Init_Byte(&H55) = GetPrivateProfileInt("SDI_Error", "AudioNoneError_TimeMode", 0, IniFileName)

        ' CSParity uses &H3A and &H3B for switch and detect, &H5E for the wait and &H56 for the
        ' time mode.
        Init_Byte(&H3A) = GetPrivateProfileInt("SDI_Error", "CSParityError_Switch", 0, IniFileName)
        Init_Byte(&H3B) = GetPrivateProfileInt("SDI_Error", "CSParityError_Detect", 0, IniFileName)
        Init_Byte(&H5E) = GetPrivateProfileInt("SDI_Error", "CSParityError_WaitTime", 0, IniFileName)
        Init_Byte(&H56) = GetPrivateProfileInt("SDI_Error", "CSParityError_TimeMode", 0, IniFileName)

        ' AudioMute uses &H3C and &H3D for switch and detect, &H5F for the wait and &H57 for the
        ' time mode.
        Init_Byte(&H3C) = GetPrivateProfileInt("SDI_Error", "AudioMuteError_Switch", 0, IniFileName)
        Init_Byte(&H3D) = GetPrivateProfileInt("SDI_Error", "AudioMuteError_Detect", 0, IniFileName)
        Init_Byte(&H5F) = GetPrivateProfileInt("SDI_Error", "AudioMuteError_WaitTime", 0, IniFileName)
        Init_Byte(&H57) = GetPrivateProfileInt("SDI_Error", "AudioMuteError_TimeMode", 0, IniFileName)

        ' AudioMuteMask is clamped to 1..24; a 0 or a missing key sends 1.
        Init_Byte(&H4C) = GetPrivateProfileInt("SDI_Error", "AudioMuteMask", 0, IniFileName)
        If Init_Byte(&H4C) < 1 Then
            Init_Byte(&H4C) = 1
        ElseIf Init_Byte(&H4C) > 24 Then
            Init_Byte(&H4C) = 24
        End If

        ' This wait is not capped on this side either, although SaveSDIErrorSettingData caps it at
        ' 60; any value up to 255 is sent.
        Init_Byte(&H61) = GetPrivateProfileInt("SDI_Error", "NoErrorSwitch_WaitTime", 0, IniFileName)
        Init_Byte(&H60) = GetPrivateProfileInt("SDI_Error", "NoErrorSwitch_TimeMode", 0, IniFileName)

        ' Starts empty, so the message carries only this method's range.
        StrMsg = ""
        ' Every index from &H2E to &H61 is sent, including &H4D to &H4F. This module never writes
        ' those three, so they always go out as 0. The indices filled by SendSDICommonSettingData
        ' lie outside this range, so the two methods do not overwrite each other's entries.
        For i = &H2E To &H61
            StrMsg = StrMsg & "SETUP," & i.ToString & "," & Init_Byte(i).ToString & vbCrLf
        Next

        ' All 52 lines go out in a single call.
        SendStringDataMain(StrMsg, WindowName)
    End Sub

    ''' <summary>
    ''' Sends the fourteen GPI bytes, &amp;H66..&amp;H73, in one message.
    ''' </summary>
    Public Sub SendSDIGPISettingData(ByVal IniFileName As String, ByVal WindowName As String)
        Dim StrMsg As String
        Dim i As Integer

        ' No range checks here: a value outside 0..255 raises OverflowException at its Byte
        ' assignment, before anything is sent.
        Init_Byte(&H66) = GetPrivateProfileInt("SDI_GPI", "GPI01_1", 0, IniFileName)
        Init_Byte(&H67) = GetPrivateProfileInt("SDI_GPI", "GPI01_2", 0, IniFileName)
        Init_Byte(&H68) = GetPrivateProfileInt("SDI_GPI", "GPI02_1", 0, IniFileName)
        Init_Byte(&H69) = GetPrivateProfileInt("SDI_GPI", "GPI02_2", 0, IniFileName)
        Init_Byte(&H6A) = GetPrivateProfileInt("SDI_GPI", "GPI03_1", 0, IniFileName)
        Init_Byte(&H6B) = GetPrivateProfileInt("SDI_GPI", "GPI03_2", 0, IniFileName)
        Init_Byte(&H6C) = GetPrivateProfileInt("SDI_GPI", "GPI04_1", 0, IniFileName)
        Init_Byte(&H6D) = GetPrivateProfileInt("SDI_GPI", "GPI04_2", 0, IniFileName)
        Init_Byte(&H6E) = GetPrivateProfileInt("SDI_GPI", "GPI05_1", 0, IniFileName)
        Init_Byte(&H6F) = GetPrivateProfileInt("SDI_GPI", "GPI05_2", 0, IniFileName)
        Init_Byte(&H70) = GetPrivateProfileInt("SDI_GPI", "GPI06_1", 0, IniFileName)
        Init_Byte(&H71) = GetPrivateProfileInt("SDI_GPI", "GPI06_2", 0, IniFileName)
        Init_Byte(&H72) = GetPrivateProfileInt("SDI_GPI", "GPI07_1", 0, IniFileName)
        Init_Byte(&H73) = GetPrivateProfileInt("SDI_GPI", "GPI07_2", 0, IniFileName)

        StrMsg = ""
        ' Seven passes of i = &H66, &H68 ... &H72 each send i and i + 1, covering &H66 to &H73 in
        ' GPI order.
        For i = &H66 To &H72 Step 2
            StrMsg = StrMsg & "SETUP," & i.ToString & "," & Init_Byte(i).ToString & vbCrLf
            ' i + 1 is computed before ToString, so the odd index appears in decimal too, for
            ' example 103 after 102.
            StrMsg = StrMsg & "SETUP," & (i + 1).ToString & "," & Init_Byte(i + 1).ToString & vbCrLf
        Next

        ' All fourteen lines go out in one call.
        SendStringDataMain(StrMsg, WindowName)
    End Sub

    ''' <summary>
    ''' Sends the clock, the offset and the NTP settings in one message. The offset goes out in the
    ''' register's form, the file's value plus 24, with no range check.
    ''' </summary>
    Public Sub SendSDITimeSettingData(ByVal IniFileName As String, ByVal WindowName As String)
        Dim StrMsg As String
        Dim StrDate As String
        Dim SM_Adj As Integer
        Dim SM_NTP As Integer
        Dim IP1 As Integer, IP2 As Integer, IP3 As Integer, IP4 As Integer

        ' Read as a signed offset; the message adds 24, so a file offset of 9 sends SETUP,252,33.
        SM_Adj = GetPrivateProfileInt("SDI_Time", "Offset", 0, IniFileName)
        ' Only tested for nonzero; the value itself is never sent.
        SM_NTP = GetPrivateProfileInt("SDI_Time", "SynchronizeWithNTP", 0, IniFileName)

        ' The four address parts are sent in decimal with no range checks.
        IP1 = GetPrivateProfileInt("SDI_Time", "NTPIP1", 0, IniFileName)
        IP2 = GetPrivateProfileInt("SDI_Time", "NTPIP2", 0, IniFileName)
        IP3 = GetPrivateProfileInt("SDI_Time", "NTPIP3", 0, IniFileName)
        IP4 = GetPrivateProfileInt("SDI_Time", "NTPIP4", 0, IniFileName)

        ' The device clock is set from this PC's local time at the moment of import, not from
        ' anything in the file.
        StrDate = "" & Now.Year.ToString & _
                  "," & Now.Month.ToString & _
                  "," & Now.Day.ToString & _
                  "," & Now.Hour.ToString & _
                  "," & Now.Minute.ToString & _
                  "," & Now.Second.ToString

        ' RTC_SET is the first line and has a space after its comma, unlike the SETUP lines.
        StrMsg = "RTC_SET, " & StrDate & vbCrLf
        StrMsg = StrMsg + "SETUP,252," & (SM_Adj + 24) & vbCrLf
        ' The four NTP address bytes are sent only when synchronisation is on.
        ' SendTSTimeSettingData sends them in both cases.
        If SM_NTP <> 0 Then
            StrMsg = StrMsg + "SETUP,251,1" & vbCrLf
            StrMsg = StrMsg + "SETUP,128," & IP1.ToString & vbCrLf
            StrMsg = StrMsg + "SETUP,129," & IP2.ToString & vbCrLf
            StrMsg = StrMsg + "SETUP,130," & IP3.ToString & vbCrLf
            StrMsg = StrMsg + "SETUP,131," & IP4.ToString & vbCrLf
        Else
            StrMsg = StrMsg + "SETUP,251,0" & vbCrLf
        End If

        ' RTC_SET, the offset and the NTP lines go out together in one message.
        SendStringDataMain(StrMsg, WindowName)
    End Sub

    ''' <summary>
    ''' Sends the log mode and the log time step in one message.
    ''' </summary>
    Public Sub SendSDILogModeData(ByVal IniFileName As String, ByVal WindowName As String)
        ' In VB.NET the As clause applies to both names, so LogMode and timestep are both Integer.
        Dim LogMode, timestep As Integer
        Dim StrMsg As String

        LogMode = GetPrivateProfileInt(KEY_LOGSETUP, "LogMode", 0, IniFileName)
        ' TimeStep is the only key in this module that defaults to 1 when missing. LogMode is
        ' reduced to 0 or 1, so any nonzero value sends 1.
        timestep = GetPrivateProfileInt(KEY_LOGSETUP, "TimeStep", 1, IniFileName)

        ' Only zero is tested, so any other value, such as 5, sends 1.
        If LogMode = 0 Then
            StrMsg = "SETUP,249,0" & vbCrLf
        Else
            StrMsg = "SETUP,249,1" & vbCrLf
        End If
        ' TimeStep has no range check; a 0 in the file sends 0.
        StrMsg = StrMsg + "SETUP,254," & timestep.ToString & vbCrLf
        SendStringDataMain(StrMsg, WindowName)
    End Sub

    ''' <summary>
    ''' TS registers are written as hexadecimal addresses and values with a 0x prefix, while indices
    ''' 17 to 48 and 190 are decimal. Everything goes out in one message.
    ''' </summary>
    Public Sub SendTSCommonSettingData(ByVal IniFileName As String, ByVal WindowName As String)
        Dim StrMsg As String
        ' Holds the Mode key, from which the optional 0x18001018 line is chosen.
        Dim CSUMode As Integer
        ' Holds DelayOffset until Mod and \ split it for the four delay lines.
        Dim DelayOffset As Integer

        Dim Seamless, SML_OutPacketSize, SML_KeyLock, SML_Out1MonitorOut As Integer
        Dim SML_Out2MonitorOut, SML_AutoReturn, SML_AutoReturnTime As Integer
        Dim MD_DisableEnable As Integer
        Dim MD_Schedule1_Start_L As Integer, MD_Schedule1_Start_H As Integer
        Dim MD_Schedule2_Start_L As Integer, MD_Schedule2_Start_H As Integer
        Dim MD_Schedule3_Start_L As Integer, MD_Schedule3_Start_H As Integer
        Dim MD_Schedule4_Start_L As Integer, MD_Schedule4_Start_H As Integer
        Dim MD_Schedule1_End_L As Integer, MD_Schedule1_End_H As Integer
        Dim MD_Schedule2_End_L As Integer, MD_Schedule2_End_H As Integer
        Dim MD_Schedule3_End_L As Integer, MD_Schedule3_End_H As Integer
        Dim MD_Schedule4_End_L As Integer, MD_Schedule4_End_H As Integer
        ' Receives bit 7 of Mode, shifted down to 0 or 1.
        Dim SaveValue As Integer

        ' Receives bits 0 and 1 of Mode, so it always lies in 0..3.
        Dim ParamValue As Integer

        ' Seamless is bit 4 of the word at 0x18001004, so any nonzero value sends &H10. The save
        ' side reads the same bit from BufStatus_CS6(2).
        Seamless = GetPrivateProfileInt("TS_Common", "Seamless", 0, IniFileName)
        ' After this line Seamless is only ever 0 or &H10, so the 0x18001004 line always sends 0x0
        ' or 0x10.
        If Seamless <> 0 Then Seamless = &H10

        ' An OutPacketSize above 2 falls back to 0, not to 2; negative values pass through.
        SML_OutPacketSize = GetPrivateProfileInt("TS_Common", "OutPacketSize", 0, IniFileName)
        If SML_OutPacketSize > 2 Then SML_OutPacketSize = 0

        ' A KeyLock above 1 is reduced to 1.
        SML_KeyLock = GetPrivateProfileInt("TS_Common", "KeyLock", 0, IniFileName)
        ' KeyLock values of 0 and 1 pass unchanged; the comparison only lowers values above 1.
        If SML_KeyLock > 1 Then SML_KeyLock = 1

        ' A monitor output above 2 falls back to 0.
        SML_Out1MonitorOut = GetPrivateProfileInt("TS_Common", "Out1MonitorOut", 0, IniFileName)
        If SML_Out1MonitorOut > 2 Then SML_Out1MonitorOut = 0

        SML_Out2MonitorOut = GetPrivateProfileInt("TS_Common", "Out2MonitorOut", 0, IniFileName)
        ' Out2MonitorOut follows the same rule as Out1: anything above 2 becomes 0.
        If SML_Out2MonitorOut > 2 Then SML_Out2MonitorOut = 0

        ' AutoReturn and AutoReturnTime are sent unchecked, as decimal, under SETUP 21 and 22.
        SML_AutoReturn = GetPrivateProfileInt("TS_Common", "AutoReturn", 0, IniFileName)
        SML_AutoReturnTime = GetPrivateProfileInt("TS_Common", "AutoReturnTime", 0, IniFileName)

        ' Read unchecked and split further down into a low and a high byte for both rows.
        DelayOffset = GetPrivateProfileInt("TS_Common", "DelayOffset", 0, IniFileName)

        ' Sent unchecked as SETUP 24, the index SaveTSCommonSettingData reads from entry 1032.
        MD_DisableEnable = GetPrivateProfileInt("TS_DisableSchedule", "Enable", 0, IniFileName)


        Dim ScheduleValueStart As Integer
        Dim ScheduleValueEnd As Integer

        Dim Cnt As Integer
        ' Each schedule value is a 16-bit number split into low and high bytes; 304 (&H130), for
        ' example, gives L 48 and H 1. Starts go to SETUP 25 to 32 and ends to SETUP 41 to 48, low
        ' byte first.
        For Cnt = 0 To 3
            ' Keys are Strt1 to Strt4 and End1 to End4, built from Cnt + 1.
            ScheduleValueStart = GetPrivateProfileInt("TS_DisableSchedule", "Strt" & (Cnt + 1).ToString, 0, IniFileName)
            ScheduleValueEnd = GetPrivateProfileInt("TS_DisableSchedule", "End" & (Cnt + 1).ToString, 0, IniFileName)
            ' All four passes run, so every schedule variable is assigned; a missing key gives 0
            ' and 0.
            Select Case Cnt
                Case 0
                    ' Values up to 65535 split into two bytes; a larger one leaves a high part
                    ' above 255, so 70000 gives L 112 and H 273, both sent as decimal.
                    MD_Schedule1_Start_L = ScheduleValueStart Mod &H100
                    MD_Schedule1_Start_H = ScheduleValueStart \ &H100
                    MD_Schedule1_End_L = ScheduleValueEnd Mod &H100
                    MD_Schedule1_End_H = ScheduleValueEnd \ &H100
                Case 1
                    MD_Schedule2_Start_L = ScheduleValueStart Mod &H100
                    MD_Schedule2_Start_H = ScheduleValueStart \ &H100
                    MD_Schedule2_End_L = ScheduleValueEnd Mod &H100
                    MD_Schedule2_End_H = ScheduleValueEnd \ &H100
                Case 2
                    MD_Schedule3_Start_L = ScheduleValueStart Mod &H100
                    MD_Schedule3_Start_H = ScheduleValueStart \ &H100
                    MD_Schedule3_End_L = ScheduleValueEnd Mod &H100
                    MD_Schedule3_End_H = ScheduleValueEnd \ &H100
                Case 3
                    MD_Schedule4_Start_L = ScheduleValueStart Mod &H100
                    MD_Schedule4_Start_H = ScheduleValueStart \ &H100
                    MD_Schedule4_End_L = ScheduleValueEnd Mod &H100
                    MD_Schedule4_End_H = ScheduleValueEnd \ &H100
            End Select
        Next

        ' DelayOffset goes to both rows, 0x140000xx and 0x140001xx, with the same value. The save
        ' side reads only row 0.
        StrMsg = "SETUP,0x14000035,0x" & Hex(DelayOffset Mod &H100) & vbCrLf
        StrMsg = StrMsg + "SETUP,0x14000036,0x" & Hex(DelayOffset \ &H100) & vbCrLf
        StrMsg = StrMsg + "SETUP,0x14000135,0x" & Hex(DelayOffset Mod &H100) & vbCrLf
        StrMsg = StrMsg + "SETUP,0x14000136,0x" & Hex(DelayOffset \ &H100) & vbCrLf

        ' Hex(Seamless) prints either 0 or 10.
        StrMsg = StrMsg + "SETUP,0x18001004,0x" & Hex(Seamless) & vbCrLf
        ' OutPacketSize is sent in hex, so 2 goes out as 0x2.
        StrMsg = StrMsg + "SETUP,0x18001036,0x" & Hex(SML_OutPacketSize) & vbCrLf
        ' From this line on, the SETUP indices and values are decimal, as in the SDI sends.
        StrMsg = StrMsg + "SETUP,17," & SML_KeyLock.ToString & vbCrLf
        StrMsg = StrMsg + "SETUP,19," & SML_Out1MonitorOut.ToString & vbCrLf
        StrMsg = StrMsg + "SETUP,20," & SML_Out2MonitorOut.ToString & vbCrLf
        StrMsg = StrMsg + "SETUP,21," & SML_AutoReturn.ToString & vbCrLf
        StrMsg = StrMsg + "SETUP,22," & SML_AutoReturnTime.ToString & vbCrLf
        ' SETUP 23, and SETUP 190 below, are always sent as 0, whatever the file holds.
        StrMsg = StrMsg + "SETUP,23,0" & vbCrLf
        ' & converts each Integer to decimal text, so the schedule bytes appear as, for example,
        ' 48 and 1.
        StrMsg = StrMsg + "SETUP,24," & MD_DisableEnable & vbCrLf
        StrMsg = StrMsg + "SETUP,25," & MD_Schedule1_Start_L & vbCrLf
        StrMsg = StrMsg + "SETUP,26," & MD_Schedule1_Start_H & vbCrLf
        StrMsg = StrMsg + "SETUP,27," & MD_Schedule2_Start_L & vbCrLf
        StrMsg = StrMsg + "SETUP,28," & MD_Schedule2_Start_H & vbCrLf
        StrMsg = StrMsg + "SETUP,29," & MD_Schedule3_Start_L & vbCrLf
        StrMsg = StrMsg + "SETUP,30," & MD_Schedule3_Start_H & vbCrLf
        StrMsg = StrMsg + "SETUP,31," & MD_Schedule4_Start_L & vbCrLf
        StrMsg = StrMsg + "SETUP,32," & MD_Schedule4_Start_H & vbCrLf

        ' The four end values follow at SETUP 41 to 48, again low byte first.
        StrMsg = StrMsg + "SETUP,41," & MD_Schedule1_End_L & vbCrLf
        StrMsg = StrMsg + "SETUP,42," & MD_Schedule1_End_H & vbCrLf
        StrMsg = StrMsg + "SETUP,43," & MD_Schedule2_End_L & vbCrLf
        StrMsg = StrMsg + "SETUP,44," & MD_Schedule2_End_H & vbCrLf
        StrMsg = StrMsg + "SETUP,45," & MD_Schedule3_End_L & vbCrLf
        StrMsg = StrMsg + "SETUP,46," & MD_Schedule3_End_H & vbCrLf
        StrMsg = StrMsg + "SETUP,47," & MD_Schedule4_End_L & vbCrLf
        StrMsg = StrMsg + "SETUP,48," & MD_Schedule4_End_H & vbCrLf
        StrMsg = StrMsg + "SETUP,190,0" & vbCrLf

        ' Read only after all the other lines are built, so the Mode line, when there is one, is
        ' the last in the message.
        CSUMode = GetPrivateProfileInt("TS_Common", "Mode", 0, IniFileName)

        ' Mode keeps the value in bits 0 and 1 and a flag in bit 7, as built by
        ' SaveTSCommonSettingData. Values 0 and 1 are always sent, but 2 and 3 only when bit 7 is
        ' set. A Mode of 2 therefore sends no 0x18001018 line at all, while &H82 (130) sends 02.
        ParamValue = CSUMode And &H3

        ' The mask keeps only bit 7, so the shift gives 0 or 1 whatever Mode holds.
        SaveValue = (CSUMode And &H80) >> 7

        If ParamValue = 0 Then
            StrMsg = StrMsg + "SETUP,0x18001018,0x" + "00" + vbCrLf
        ElseIf ParamValue = 1 Then
            StrMsg = StrMsg + "SETUP,0x18001018,0x" + "01" + vbCrLf
        ElseIf ParamValue = 2 And SaveValue = 1 Then
            StrMsg = StrMsg + "SETUP,0x18001018,0x" + "02" + vbCrLf
        ElseIf ParamValue = 3 And SaveValue = 1 Then
            StrMsg = StrMsg + "SETUP,0x18001018,0x" + "03" + vbCrLf
        End If

        ' One call sends the delay lines, the CS6 words, the decimal indices and the optional Mode
        ' line together.
        SendStringDataMain(StrMsg, WindowName)

    End Sub

    ''' <summary>
    ''' Saves TS common settings from the unpacked BufStatus arrays, so InitImportExport must run
    ''' first.
    ''' </summary>
    Public Sub SaveTSCommonSettingData(ByVal INIFileName As String)
        Dim CSUMode As Integer
        Dim ParamValue As Integer
        Dim DelayOffset As Integer

        ' The SDI common save writes 1 under the same key, so a file written by both methods keeps
        ' the value from whichever ran last.
        WriteIniInt("Common", "Module_Type", 2, INIFileName)

        ' Mode joins bits 0 and 1 of the word for 0x18001018 with bit 7 of the word for
        ' 0x18001016. For example, words 3 and &H80 give 131. Only bits 0, 1 and 7 are meaningful
        ' to SendTSCommonSettingData.
        CSUMode = (BufStatus_CS6(&HC) And &H3) Or (BufStatus_CS6(&HB) And &H80)

        WriteIniInt("TS_Common", "Mode", CSUMode, INIFileName)

        ' The low byte at 0x14000035 plus the high byte at 0x14000036 times 256. For example, &H34
        ' and &H12 give &H1234 (4660).
        DelayOffset = Val(BufStatus_CS5(0, &H35)) + Val(BufStatus_CS5(0, &H36) * &H100)
        WriteIniInt("TS_Common", "DelayOffset", DelayOffset, INIFileName)

        ' Only bit 4 of word 2 is tested; the other bits of that word are not saved.
        If (BufStatus_CS6(&H2) And &H10) = &H10 Then
            ParamValue = 1
        Else
            ParamValue = 0
        End If
        WriteIniInt("TS_Common", "Seamless", ParamValue, INIFileName)

        ' Word 27 is the word for 0x18001036, which SendTSCommonSettingData writes back.
        WriteIniInt("TS_Common", "OutPacketSize", BufStatus_CS6(27), INIFileName)

        ' Entries 1025 to 1032 are SETUP 17 to 24 (1008 + index), the same numbers the common send
        ' uses.
        WriteIniInt("TS_Common", "KeyLock", BufStatus_CS5_Other(1025), INIFileName)

        ' Entries 1027 and 1028 are SETUP 19 and 20; entry 1026, SETUP 18, has no key.
        WriteIniInt("TS_Common", "Out1MonitorOut", BufStatus_CS5_Other(1027), INIFileName)

        WriteIniInt("TS_Common", "Out2MonitorOut", BufStatus_CS5_Other(1028), INIFileName)

        ' Entries 1029 and 1030 are SETUP 21 and 22, written unchanged.
        WriteIniInt("TS_Common", "AutoReturn", BufStatus_CS5_Other(1029), INIFileName)

        WriteIniInt("TS_Common", "AutoReturnTime", BufStatus_CS5_Other(1030), INIFileName)


        ' Entry 1032 is SETUP 24. Entry 1031, SETUP 23, is not saved, and the send side always
        ' sends 23 as 0.
        WriteIniInt("TS_DisableSchedule", "Enable", BufStatus_CS5_Other(1032), INIFileName)

        Dim Cnt As Integer
        ' Cnt 3 reads entries 1039 and 1040 for the start and 1055 and 1056 for the end, which are
        ' SETUP 31, 32, 47 and 48, the last pairs the send side writes.
        For Cnt = 0 To 3
            ' Schedule n's start is entries 1031 + 2n and 1032 + 2n, which is SETUP 23 + 2n and 24
            ' + 2n. Its end is entries 1047 + 2n and 1048 + 2n. Both are read low byte first, so
            ' schedule 1 is entries 1033/1034 and 1049/1050.
            WriteIniInt("TS_DisableSchedule", "Strt" & (Cnt + 1).ToString, BufStatus_CS5_Other((Cnt * 2) + 1033) + (BufStatus_CS5_Other((Cnt * 2) + 1034) * &H100), INIFileName)
            ' The entries are Long, so the sum is Long and narrows to Integer when passed to
            ' WriteIniInt; two bytes give at most 65535.
            WriteIniInt("TS_DisableSchedule", "End" & (Cnt + 1).ToString, BufStatus_CS5_Other((Cnt * 2) + 1049) + (BufStatus_CS5_Other((Cnt * 2) + 1050) * &H100), INIFileName)
        Next

    End Sub

    ''' <summary>
    ''' Saves the TS expert settings: two PIDs, the jitter filter and the per-input mark/delete
    ''' flags and counts.
    ''' </summary>
    Public Sub SaveTSExpertSettingData(ByVal INIFileName As String)

        ' Each of these CS6 words is treated as holding one byte and recombined as low + high *
        ' 256. For example, &HFF and &H1F give 8191. The send side splits the PID again into
        ' 0x1800101A and 0x1800101C.
        WriteIniInt("TS_Expert", "MARK_PID", Val(BufStatus_CS6(&HD) + BufStatus_CS6(&HE) * &H100), INIFileName)
        ' Words &H12 and &H13 pair with 0x18001024 and 0x18001026, where SendTSExpertSettingData
        ' writes DEL_PID's low and high bytes.
        WriteIniInt("TS_Expert", "DEL_PID", Val(BufStatus_CS6(&H12) + BufStatus_CS6(&H13) * &H100), INIFileName)
        ' DJ_ON_H is read from row 0 only. SendTSExpertSettingData puts the same value into bit 0
        ' of both inputs' command bytes.
        WriteIniInt("TS_Expert", "DJ_ON_H", Val(BufStatus_CS5(0, &H3D) And &H1), INIFileName)

        ' The filter factor is bytes &H47 and &H48 of row 0. The send side writes it to both
        ' inputs.
        WriteIniInt("TS_Expert", "DJ_FILTER_FACTOR", Val(BufStatus_CS5(0, &H47) + BufStatus_CS5(0, &H48) * &H100), INIFileName)

        ' (x And &H2) / &H2 turns one bit into 0 or 1. For example, a byte of &H1A gives 1 for
        ' &H2, 0 for &H4, 1 for &H8 and 1 for &H10.
        WriteIniInt("TS_Expert", "IN1_MARK_ON_H", Val((BufStatus_CS5(0, &H3D) And &H2) / &H2), INIFileName)
        ' / is floating-point division, but the masked value is either 0 or exactly the divisor,
        ' so each flag comes out as 0 or 1.
        WriteIniInt("TS_Expert", "IN1_DEL_ON_H", Val((BufStatus_CS5(0, &H3D) And &H4) / &H4), INIFileName)
        WriteIniInt("TS_Expert", "IN1_MARK_NULL_CHG_ON_H", Val((BufStatus_CS5(0, &H3D) And &H8) / &H8), INIFileName)
        ' DJ_ON_H and these four flags save bits 0 to 4 of &H3D; bits 5 to 7 are not saved.
        WriteIniInt("TS_Expert", "IN1_PCR_CHG_ON_H", Val((BufStatus_CS5(0, &H3D) And &H10) / &H10), INIFileName)

        ' The counts keep only their low 7 bits; bit 7 of &H40 and &H43 is not saved. The send
        ' side passes the file value through unmasked.
        WriteIniInt("TS_Expert", "IN1_MARK_COUNT", Val((BufStatus_CS5(0, &H40) And &H7F)), INIFileName)
        ' &H40 and &H43 pair with 0x14000040 and 0x14000043 on the send side.
        WriteIniInt("TS_Expert", "IN1_DEL_COUNT", Val((BufStatus_CS5(0, &H43) And &H7F)), INIFileName)

        ' Row 1 flags come from &H3D of row 1, the byte sent back to 0x1400013D. Bit 0 of this
        ' byte is not saved, because DJ_ON_H is taken from row 0.
        WriteIniInt("TS_Expert", "IN2_MARK_ON_H", Val((BufStatus_CS5(1, &H3D) And &H2) / &H2), INIFileName)
        WriteIniInt("TS_Expert", "IN2_DEL_ON_H", Val((BufStatus_CS5(1, &H3D) And &H4) / &H4), INIFileName)
        WriteIniInt("TS_Expert", "IN2_MARK_NULL_CHG_ON_H", Val((BufStatus_CS5(1, &H3D) And &H8) / &H8), INIFileName)
        WriteIniInt("TS_Expert", "IN2_PCR_CHG_ON_H", Val((BufStatus_CS5(1, &H3D) And &H10) / &H10), INIFileName)

        ' Row 1 counts keep the same low 7 bits as row 0's.
        WriteIniInt("TS_Expert", "IN2_MARK_COUNT", Val((BufStatus_CS5(1, &H40) And &H7F)), INIFileName)
        WriteIniInt("TS_Expert", "IN2_DEL_COUNT", Val((BufStatus_CS5(1, &H43) And &H7F)), INIFileName)
    End Sub

    ''' <summary>
    ''' Rebuilds both inputs' command bytes from the saved flags and sends the PID words separately.
    ''' </summary>
    Public Sub SendTSExpertSettingData(ByVal IniFileName As String, ByVal WindowName As String)
        ' The As clause applies to all three names, so all are String.
        Dim StrMsg1, StrMsg2, StrMsg3 As String

        ' The single As clause makes all six names Integer.
        Dim Mark_PID, Mark_PID_L, Mark_PID_H, Del_PID, Del_PID_L, Del_PID_H As Integer
        Dim DJ_Filter_Factor As Integer, DJ_Filter_Factor_L, DJ_Filter_Factor_H As Integer
        Dim In1_CMD_B, In2_CMD_B As Integer
        Dim DJ_ON_H As Integer
        Dim IN1_MARK_ON_H, IN1_DEL_ON_H, IN1_MARK_NULL_CHG_ON_H, IN1_PCR_CHG_ON_H As Integer
        Dim IN2_MARK_ON_H, IN2_DEL_ON_H, IN2_MARK_NULL_CHG_ON_H, IN2_PCR_CHG_ON_H As Integer
        Dim IN1_MARK_COUNT, IN1_DEL_COUNT As Integer
        Dim IN2_MARK_COUNT, IN2_DEL_COUNT As Integer

        ' The PID is split into a low byte and a high byte. For example, 8191 gives L 255 and H
        ' 31, sent as FF and 1F.
        Mark_PID = GetPrivateProfileInt("TS_Expert", "MARK_PID", 0, IniFileName)
        Mark_PID_L = Mark_PID Mod &H100
        Mark_PID_H = Mark_PID \ &H100

        Del_PID = GetPrivateProfileInt("TS_Expert", "DEL_PID", 0, IniFileName)
        ' DEL_PID splits the same way, so 8190 gives 254 and 31, sent as FE and 1F.
        Del_PID_L = Del_PID Mod &H100
        Del_PID_H = Del_PID \ &H100

        DJ_Filter_Factor = GetPrivateProfileInt("TS_Expert", "DJ_FILTER_FACTOR", 0, IniFileName)
        ' The filter factor splits the same way, so 300 gives 44 and 1, sent as 2C and 1.
        DJ_Filter_Factor_L = DJ_Filter_Factor Mod &H100
        DJ_Filter_Factor_H = DJ_Filter_Factor \ &H100

        ' Added unmasked into bit 0 of both command bytes.
        DJ_ON_H = GetPrivateProfileInt("TS_Expert", "DJ_ON_H", 0, IniFileName)

        IN1_MARK_ON_H = GetPrivateProfileInt("TS_Expert", "IN1_MARK_ON_H", 0, IniFileName)
        IN1_DEL_ON_H = GetPrivateProfileInt("TS_Expert", "IN1_DEL_ON_H", 0, IniFileName)
        IN1_MARK_NULL_CHG_ON_H = GetPrivateProfileInt("TS_Expert", "IN1_MARK_NULL_CHG_ON_H", 0, IniFileName)
        IN1_PCR_CHG_ON_H = GetPrivateProfileInt("TS_Expert", "IN1_PCR_CHG_ON_H", 0, IniFileName)
        ' Bit 0 is DJ_ON_H, bit 1 mark, bit 2 delete, bit 3 mark-null change and bit 4 PCR change,
        ' as on the save side. Flags other than 0 or 1 spill into neighbouring bits; a mark flag
        ' of 2, for example, sets bit 2 instead of bit 1.
        In1_CMD_B = DJ_ON_H + (IN1_MARK_ON_H * &H2) + (IN1_DEL_ON_H * &H4) + (IN1_MARK_NULL_CHG_ON_H * &H8) + (IN1_PCR_CHG_ON_H * &H10)

        IN2_MARK_ON_H = GetPrivateProfileInt("TS_Expert", "IN2_MARK_ON_H", 0, IniFileName)
        IN2_DEL_ON_H = GetPrivateProfileInt("TS_Expert", "IN2_DEL_ON_H", 0, IniFileName)
        IN2_MARK_NULL_CHG_ON_H = GetPrivateProfileInt("TS_Expert", "IN2_MARK_NULL_CHG_ON_H", 0, IniFileName)
        IN2_PCR_CHG_ON_H = GetPrivateProfileInt("TS_Expert", "IN2_PCR_CHG_ON_H", 0, IniFileName)
        ' Same layout as In1_CMD_B, built from the IN2 flags and the shared DJ_ON_H.
        In2_CMD_B = DJ_ON_H + (IN2_MARK_ON_H * &H2) + (IN2_DEL_ON_H * &H4) + (IN2_MARK_NULL_CHG_ON_H * &H8) + (IN2_PCR_CHG_ON_H * &H10)

        ' Counts are sent unmasked, so a file value of 128 sends 0x80 and sets the bit the save
        ' side drops.
        IN1_MARK_COUNT = GetPrivateProfileInt("TS_Expert", "IN1_MARK_COUNT", 0, IniFileName)
        IN1_DEL_COUNT = GetPrivateProfileInt("TS_Expert", "IN1_DEL_COUNT", 0, IniFileName)

        IN2_MARK_COUNT = GetPrivateProfileInt("TS_Expert", "IN2_MARK_COUNT", 0, IniFileName)
        IN2_DEL_COUNT = GetPrivateProfileInt("TS_Expert", "IN2_DEL_COUNT", 0, IniFileName)

        ' Hex gives upper-case digits without leading zeros, so a command byte of 31, all five
        ' flags set, is sent as 0x1F.
        StrMsg1 = "SETUP,0x1400003D,0x" + Hex(In1_CMD_B) + vbCrLf
        StrMsg1 = StrMsg1 + "SETUP,0x14000040,0x" + Hex(IN1_MARK_COUNT) + vbCrLf
        StrMsg1 = StrMsg1 + "SETUP,0x14000043,0x" + Hex(IN1_DEL_COUNT) + vbCrLf
        ' The same filter bytes go to row 0 here and to row 1 at &H147 and &H148 below.
        StrMsg1 = StrMsg1 + "SETUP,0x14000047,0x" + Hex(DJ_Filter_Factor_L) + vbCrLf
        StrMsg1 = StrMsg1 + "SETUP,0x14000048,0x" + Hex(DJ_Filter_Factor_H) + vbCrLf

        ' Row 1 lines mirror row 0 at 0x140001xx, with the IN2 values.
        StrMsg2 = "SETUP,0x1400013D,0x" + Hex(In2_CMD_B) + vbCrLf
        StrMsg2 = StrMsg2 + "SETUP,0x14000140,0x" + Hex(IN2_MARK_COUNT) + vbCrLf
        StrMsg2 = StrMsg2 + "SETUP,0x14000143,0x" + Hex(IN2_DEL_COUNT) + vbCrLf
        StrMsg2 = StrMsg2 + "SETUP,0x14000147,0x" + Hex(DJ_Filter_Factor_L) + vbCrLf
        StrMsg2 = StrMsg2 + "SETUP,0x14000148,0x" + Hex(DJ_Filter_Factor_H) + vbCrLf

        ' The PID lines go to CS6 word addresses two apart: 0x1A and 0x1C for MARK_PID, 0x24 and
        ' 0x26 for DEL_PID.
        StrMsg3 = "SETUP,0x1800101A,0x" + Hex(Mark_PID_L) + vbCrLf
        StrMsg3 = StrMsg3 + "SETUP,0x1800101C,0x" + Hex(Mark_PID_H) + vbCrLf
        StrMsg3 = StrMsg3 + "SETUP,0x18001024,0x" + Hex(Del_PID_L) + vbCrLf
        StrMsg3 = StrMsg3 + "SETUP,0x18001026,0x" + Hex(Del_PID_H) + vbCrLf

        ' Both inputs' registers (0x1400xxxx) go in one message. The PID words (0x1800xxxx) follow
        ' in a second message after a 200 ms pause.
        SendStringDataMain(StrMsg1 & StrMsg2, WindowName)
        System.Threading.Thread.Sleep(200)

        SendStringDataMain(StrMsg3, WindowName)
    End Sub

    ''' <summary>
    ''' Sends seven 16-bit GPI values as fourteen decimal SETUP lines.
    ''' </summary>
    Public Sub SendTSGPISettingData(ByVal IniFileName As String, ByVal WindowName As String)
        Dim StrMsg As String
        ' The As clause makes all seven names Integer.
        Dim GPI1, GPI2, GPI3, GPI4, GPI5, GPI6, GPI7 As Integer

        ' A missing key sends 0 for both halves of that GPI.
        GPI1 = GetPrivateProfileInt("TS_GPI", "GPI1", 0, IniFileName)
        GPI2 = GetPrivateProfileInt("TS_GPI", "GPI2", 0, IniFileName)
        GPI3 = GetPrivateProfileInt("TS_GPI", "GPI3", 0, IniFileName)
        GPI4 = GetPrivateProfileInt("TS_GPI", "GPI4", 0, IniFileName)
        GPI5 = GetPrivateProfileInt("TS_GPI", "GPI5", 0, IniFileName)
        GPI6 = GetPrivateProfileInt("TS_GPI", "GPI6", 0, IniFileName)
        GPI7 = GetPrivateProfileInt("TS_GPI", "GPI7", 0, IniFileName)

        ' Each GPI value is split into two SETUP indices, low byte first. For example, GPI1 of 513
        ' sends 1 to index 57 and 2 to index 58.
        StrMsg = "SETUP,57," & (GPI1 Mod &H100) & vbCrLf + "SETUP,58," & (GPI1 \ &H100) & vbCrLf
        ' GPI2 to GPI7 follow at consecutive pairs, ending at 69 and 70.
        StrMsg = StrMsg + "SETUP,59," & (GPI2 Mod &H100) & vbCrLf + "SETUP,60," & (GPI2 \ &H100) & vbCrLf
        StrMsg = StrMsg + "SETUP,61," & (GPI3 Mod &H100) & vbCrLf + "SETUP,62," & (GPI3 \ &H100) & vbCrLf
        StrMsg = StrMsg + "SETUP,63," & (GPI4 Mod &H100) & vbCrLf + "SETUP,64," & (GPI4 \ &H100) & vbCrLf
        StrMsg = StrMsg + "SETUP,65," & (GPI5 Mod &H100) & vbCrLf + "SETUP,66," & (GPI5 \ &H100) & vbCrLf
        StrMsg = StrMsg + "SETUP,67," & (GPI6 Mod &H100) & vbCrLf + "SETUP,68," & (GPI6 \ &H100) & vbCrLf
        StrMsg = StrMsg + "SETUP,69," & (GPI7 Mod &H100) & vbCrLf + "SETUP,70," & (GPI7 \ &H100) & vbCrLf

        ' All fourteen lines go out in one call.
        SendStringDataMain(StrMsg, WindowName)
    End Sub

    ''' <summary>
    ''' Saves seven GPI values, each built from two bytes.
    ''' </summary>
    Public Sub SaveTSGPISettingData(ByVal INIFileName As String)
        Dim i As Integer
        Dim TempIniValue As Integer
        ' i runs from 0 to 6 for GPI1 to GPI7; GPI7 reads entries 1077 and 1078, SETUP 69 and 70,
        ' the last pair the send side writes.
        For i = 0 To 6
            ' GPI n is entries 1063 + 2n and 1064 + 2n, which is SETUP 55 + 2n and 56 + 2n, low
            ' byte first. GPI1 is entries 1065 and 1066.
            TempIniValue = BufStatus_CS5_Other((i * 2) + 1065) + (BufStatus_CS5_Other((i * 2) + 1066) * &H100)
            ' The Long sum narrows to Integer when passed; two bytes give at most 65535.
            WriteIniInt("TS_GPI", "GPI" & (i + 1).ToString, TempIniValue, INIFileName)

        Next
    End Sub

    ''' <summary>
    ''' Offset and NTP flag are sent as read from the file. The four IP bytes are sent whether or
    ''' not NTP is on.
    ''' </summary>
    Public Sub SendTSTimeSettingData(ByVal IniFileName As String, ByVal WindowName As String)
        Dim StrMsg As String
        Dim StrDate As String
        Dim TS_SM_Adj As Integer
        Dim TS_SM_NTP As Integer
        Dim TS_IP1 As Integer, TS_IP2 As Integer, TS_IP3 As Integer, TS_IP4 As Integer

        ' Sent unchanged as SETUP 187, with no 24 added, unlike the SDI offset.
        TS_SM_Adj = GetPrivateProfileInt("TS_Time", "Offset", 0, IniFileName)
        ' Any nonzero value sends SETUP,186,1.
        TS_SM_NTP = GetPrivateProfileInt("TS_Time", "SynchronizeWithNTP", 0, IniFileName)

        ' The address parts are sent in decimal with no range checks.
        TS_IP1 = GetPrivateProfileInt("TS_Time", "NTPIP1", 0, IniFileName)
        TS_IP2 = GetPrivateProfileInt("TS_Time", "NTPIP2", 0, IniFileName)
        TS_IP3 = GetPrivateProfileInt("TS_Time", "NTPIP3", 0, IniFileName)
        TS_IP4 = GetPrivateProfileInt("TS_Time", "NTPIP4", 0, IniFileName)

        ' Built from this PC's local clock, as in the SDI time send, in year, month, day, hour,
        ' minute, second order, without padding.
        StrDate = "" & Now.Year.ToString & _
                  "," & Now.Month.ToString & _
                  "," & Now.Day.ToString & _
                  "," & Now.Hour.ToString & _
                  "," & Now.Minute.ToString & _
                  "," & Now.Second.ToString

        ' RTC_SET leads the message, followed by the offset, the NTP flag and the four address
        ' lines.
        StrMsg = "RTC_SET, " & StrDate & vbCrLf

        StrMsg = StrMsg + "SETUP,187," & TS_SM_Adj & vbCrLf
        If TS_SM_NTP <> 0 Then
            StrMsg = StrMsg + "SETUP,186,1" & vbCrLf
        Else
            StrMsg = StrMsg + "SETUP,186,0" & vbCrLf
        End If

        ' SETUP 79..82 are read back from Data_Byte(1103..1106), following the 1024 + index rule.
        StrMsg = StrMsg + "SETUP,79," & TS_IP1.ToString & vbCrLf
        StrMsg = StrMsg + "SETUP,80," & TS_IP2.ToString & vbCrLf
        StrMsg = StrMsg + "SETUP,81," & TS_IP3.ToString & vbCrLf
        StrMsg = StrMsg + "SETUP,82," & TS_IP4.ToString & vbCrLf

        SendStringDataMain(StrMsg, WindowName)

    End Sub
    ''' <summary>
    ''' Saves the TS time settings straight from the Data_Byte snapshot.
    ''' </summary>
    Public Sub SaveTSTimeSettingData(ByVal INIFileName As String)

        ' Unlike the SDI save, the offset byte is written raw, with no 24 subtracted.
        WriteIniInt("TS_Time", "Offset", Data_Byte(1908), INIFileName)
        ' Same byte 1907 that the SDI time save reads, written raw.
        WriteIniInt("TS_Time", "SynchronizeWithNTP", Data_Byte(1907), INIFileName)

        ' These are Data_Byte 1103..1106 (1024 + 79..82). SaveSDIErrorSettingData also reads bytes
        ' 1104 to 1106, under its TimeMode keys.
        WriteIniInt("TS_Time", "NTPIP1", Data_Byte(1103), INIFileName)
        WriteIniInt("TS_Time", "NTPIP2", Data_Byte(1104), INIFileName)
        WriteIniInt("TS_Time", "NTPIP3", Data_Byte(1105), INIFileName)
        WriteIniInt("TS_Time", "NTPIP4", Data_Byte(1106), INIFileName)

    End Sub

    ''' <summary>
    ''' Saves each TS error flag as 0 or 1 from single bits of CS5 row 0 and CS6 words, and each
    ''' threshold as a whole CS6 word. Every bit position read here is the one
    ''' SendTSErrorSettingData packs, so a change on one side needs the same change on the other.
    ''' </summary>
    Public Sub SaveTSErrorSettingData(ByVal INIFileName As String)
        ' Bit 1 of &H4 is not saved; the send side always writes it as 0.
        WriteIniInt("TR_ErrorSet", "SET_STD_PKT_LOSS", Val((BufStatus_CS5(0, &H4) And &H1)), INIFileName)
        ' For example, &H1D And &H4 is 4, and 4 / &H4 gives 1, while a byte of &H19 gives 0.
        WriteIniInt("TR_ErrorSet", "SET_STD_SYNC_ERR", Val((BufStatus_CS5(0, &H4) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_STD_TS_ERR", Val((BufStatus_CS5(0, &H4) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_STD_CC_ERR", Val((BufStatus_CS5(0, &H4) And &H10) / &H10), INIFileName)
        ' Bit 7 of &H4 pairs with NULL_ONLY * &H80 on the send side.
        WriteIniInt("TR_ErrorSet", "SET_STD_NULL_ONLY", Val((BufStatus_CS5(0, &H4) And &H80) / &H80), INIFileName)
        ' Bit 0 of &H5 is not saved, and the send side writes it as 0.
        WriteIniInt("TR_ErrorSet", "SET_STD_PCR_ERR", Val((BufStatus_CS5(0, &H5) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_STD_PID_ERR", Val((BufStatus_CS5(0, &H5) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_STD_PTS_ERR", Val((BufStatus_CS5(0, &H5) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_STD_CAT_ERR", Val((BufStatus_CS5(0, &H5) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_STD_CRC_ERR", Val((BufStatus_CS5(0, &H5) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_STD_PCR_JIT_ERR", Val((BufStatus_CS5(0, &H5) And &H40) / &H40), INIFileName)
        ' Bit 7 of &H5 is the last flag taken from the STD bytes.
        WriteIniInt("TR_ErrorSet", "SET_STD_PMT_ERR2", Val((BufStatus_CS5(0, &H5) And &H80) / &H80), INIFileName)
        ' The null-only threshold is the low byte at &H74 plus 256 times the high byte at &H75,
        ' both from row 0. For example, &H2C and 1 give 300.
        WriteIniInt("TR_ErrorSet", "SET_STD_NULL_ONLY_Thresh", Val((BufStatus_CS5(0, &H74) + BufStatus_CS5(0, &H75) * &H100)), INIFileName)

        ' Bits 5, 6 and 7 of words &H15, &H17 and &H19 are the per-user flags. Bits 0 to 4 of the
        ' same words are the top of the PID, masked off below.
        WriteIniInt("TR_ErrorSet", "SET_USER1_Use", Val((BufStatus_CS6(&H15) And &H20) / &H20), INIFileName)
        ' USER2's flags come from word &H17, and USER3's below from word &H19.
        WriteIniInt("TR_ErrorSet", "SET_USER2_Use", Val((BufStatus_CS6(&H17) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_USER3_Use", Val((BufStatus_CS6(&H19) And &H20) / &H20), INIFileName)

        ' USER PIDs keep 13 bits: the low word plus bits 0 to 4 of the next word. Bits 5, 6 and 7
        ' of that next word are the Use, CC and PID error flags saved nearby. For example, words
        ' &H34 and &HB2 give PID &H1234 with Use 1, CC 0 and PID error 1.
        WriteIniInt("TR_ErrorSet", "USER1_PID", Val(BufStatus_CS6(&H14) + (BufStatus_CS6(&H15) And &H1F) * &H100), INIFileName)
        ' USER2's PID comes from words &H16 and &H17, which the send side writes to 0x1800102C and
        ' 0x1800102E.
        WriteIniInt("TR_ErrorSet", "USER2_PID", Val(BufStatus_CS6(&H16) + (BufStatus_CS6(&H17) And &H1F) * &H100), INIFileName)
        ' USER3's PID comes from words &H18 and &H19, written back to 0x18001030 and 0x18001032.
        WriteIniInt("TR_ErrorSet", "USER3_PID", Val(BufStatus_CS6(&H18) + (BufStatus_CS6(&H19) And &H1F) * &H100), INIFileName)

        ' Bit 6 of each USER high word is its CC flag.
        WriteIniInt("TR_ErrorSet", "SET_USER1_CC_ERR", Val((BufStatus_CS6(&H15) And &H40) / &H40), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_USER2_CC_ERR", Val((BufStatus_CS6(&H17) And &H40) / &H40), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_USER3_CC_ERR", Val((BufStatus_CS6(&H19) And &H40) / &H40), INIFileName)

        ' Bit 7 of each USER high word is its PID error flag.
        WriteIniInt("TR_ErrorSet", "SET_USER1_PID_ERR", Val((BufStatus_CS6(&H15) And &H80) / &H80), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_USER2_PID_ERR", Val((BufStatus_CS6(&H17) And &H80) / &H80), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_USER3_PID_ERR", Val((BufStatus_CS6(&H19) And &H80) / &H80), INIFileName)

        ' Thresholds are whole CS6 words, saved without masking.
        WriteIniInt("TR_ErrorSet", "USER1_PID_ERR_Thresh", Val(BufStatus_CS6(&H56)), INIFileName)
        ' Word &H57 pairs with 0x180010AE, and &H56 and &H58 pair with 0x180010AC and 0x180010B0.
        WriteIniInt("TR_ErrorSet", "USER2_PID_ERR_Thresh", Val(BufStatus_CS6(&H57)), INIFileName)
        WriteIniInt("TR_ErrorSet", "USER3_PID_ERR_Thresh", Val(BufStatus_CS6(&H58)), INIFileName)

        ' CRC flags are bits 0 to 5 of &H32, PAT first, SDT last.
        WriteIniInt("TR_ErrorSet", "SET_PAT_CRC_ERR", Val((BufStatus_CS5(0, &H32) And &H1)), INIFileName)
        ' Each CRC flag is masked and divided down to 0 or 1, from NIT at bit 1 to SDT at bit 5.
        WriteIniInt("TR_ErrorSet", "SET_NIT_CRC_ERR", Val((BufStatus_CS5(0, &H32) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_CAT_CRC_ERR", Val((BufStatus_CS5(0, &H32) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_EIT_CRC_ERR", Val((BufStatus_CS5(0, &H32) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_BAT_CRC_ERR", Val((BufStatus_CS5(0, &H32) And &H10) / &H10), INIFileName)
        ' Bits 6 and 7 of &H32 are not saved and are sent as 0.
        WriteIniInt("TR_ErrorSet", "SET_SDT_CRC_ERR", Val((BufStatus_CS5(0, &H32) And &H20) / &H20), INIFileName)

        ' SET_PAT_CC_ERR comes from bit 0 of &H1E, the programme 1 CC byte, not from &H34 like the
        ' other table CC flags.
        WriteIniInt("TR_ErrorSet", "SET_PAT_CC_ERR", Val((BufStatus_CS5(0, &H1E) And &H1)), INIFileName)
        ' Bit 0 of &H34 is not saved here, and the send side writes it as 0.
        WriteIniInt("TR_ErrorSet", "SET_NIT_CC_ERR", Val((BufStatus_CS5(0, &H34) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_CAT_CC_ERR", Val((BufStatus_CS5(0, &H34) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_EIT_CC_ERR", Val((BufStatus_CS5(0, &H34) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_BAT_CC_ERR", Val((BufStatus_CS5(0, &H34) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_SDT_CC_ERR", Val((BufStatus_CS5(0, &H34) And &H20) / &H20), INIFileName)

        ' SET_PAT_ERR is bit 0 of &H1C only. On import it is copied into bit 0 of all four
        ' programme PID bytes.
        WriteIniInt("TR_ErrorSet", "SET_PAT_ERR", Val((BufStatus_CS5(0, &H1C) And &H1)), INIFileName)

        ' Programme 1's PID flags run from PMT at bit 1 to DAT1 at bit 7 of &H1C.
        WriteIniInt("TR_ErrorSet", "SET_MLT1_PMT_PID_ERR", Val((BufStatus_CS5(0, &H1C) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_VID_PID_ERR", Val((BufStatus_CS5(0, &H1C) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AUD1_PID_ERR", Val((BufStatus_CS5(0, &H1C) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AUD2_PID_ERR", Val((BufStatus_CS5(0, &H1C) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AAC1_PID_ERR", Val((BufStatus_CS5(0, &H1C) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AAC2_PID_ERR", Val((BufStatus_CS5(0, &H1C) And &H40) / &H40), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_DAT1_PID_ERR", Val((BufStatus_CS5(0, &H1C) And &H80) / &H80), INIFileName)
        ' DAT2 is bit 0 of the next byte, &H1D; with a mask of 1 no division is needed.
        WriteIniInt("TR_ErrorSet", "SET_MLT1_DAT2_PID_ERR", Val(BufStatus_CS5(0, &H1D) And &H1), INIFileName)
        ' PCR is bit 5 of &H1D; bits 1 to 4, 6 and 7 of that byte are not saved.
        WriteIniInt("TR_ErrorSet", "SET_MLT1_PCR_PID_ERR", Val((BufStatus_CS5(0, &H1D) And &H20) / &H20), INIFileName)

        ' Programme 1's CC flags run from PMT at bit 1 to DAT1 at bit 7 of &H1E.
        WriteIniInt("TR_ErrorSet", "SET_MLT1_PMT_CC_ERR", Val((BufStatus_CS5(0, &H1E) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_VID_CC_ERR", Val((BufStatus_CS5(0, &H1E) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AUD1_CC_ERR", Val((BufStatus_CS5(0, &H1E) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AUD2_CC_ERR", Val((BufStatus_CS5(0, &H1E) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AAC1_CC_ERR", Val((BufStatus_CS5(0, &H1E) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AAC2_CC_ERR", Val((BufStatus_CS5(0, &H1E) And &H40) / &H40), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_DAT1_CC_ERR", Val((BufStatus_CS5(0, &H1E) And &H80) / &H80), INIFileName)
        ' DAT2 CC is bit 0 of &H1F, and PMT_ERR2, on the next line, is bit 7.
        WriteIniInt("TR_ErrorSet", "SET_MLT1_DAT2_CC_ERR", Val(BufStatus_CS5(0, &H1F) And &H1), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_PMT_ERR2", Val((BufStatus_CS5(0, &H1F) And &H80) / &H80), INIFileName)

        ' Dividing by &H1 changes nothing, because the bit 0 mask already gives 0 or 1.
        WriteIniInt("TR_ErrorSet", "SET_MLT1_PCR_JIT_ERR", Val((BufStatus_CS5(0, &H20) And &H1) / &H1), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_PMT_CRC_ERR", Val((BufStatus_CS5(0, &H20) And &H2) / &H2), INIFileName)
        ' The five PTS flags run from VID at bit 2 to AAC2 at bit 6 of &H20.
        WriteIniInt("TR_ErrorSet", "SET_MLT1_VID_PTS_ERR", Val((BufStatus_CS5(0, &H20) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AUD1_PTS_ERR", Val((BufStatus_CS5(0, &H20) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AUD2_PTS_ERR", Val((BufStatus_CS5(0, &H20) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AAC1_PTS_ERR", Val((BufStatus_CS5(0, &H20) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AAC2_PTS_ERR", Val((BufStatus_CS5(0, &H20) And &H40) / &H40), INIFileName)

        ' Programme 2 uses &HA1 to &HA5 with the same bit layout as &H1C to &H20. Bit 0 of &HA1
        ' carries the shared SET_PAT_ERR and is not read here.
        WriteIniInt("TR_ErrorSet", "SET_MLT2_PMT_PID_ERR", Val((BufStatus_CS5(0, &HA1) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_VID_PID_ERR", Val((BufStatus_CS5(0, &HA1) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AUD1_PID_ERR", Val((BufStatus_CS5(0, &HA1) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AUD2_PID_ERR", Val((BufStatus_CS5(0, &HA1) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AAC1_PID_ERR", Val((BufStatus_CS5(0, &HA1) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AAC2_PID_ERR", Val((BufStatus_CS5(0, &HA1) And &H40) / &H40), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_DAT1_PID_ERR", Val((BufStatus_CS5(0, &HA1) And &H80) / &H80), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_DAT2_PID_ERR", Val(BufStatus_CS5(0, &HA2) And &H1), INIFileName)
        ' PCR is bit 5 of &HA2, as for programme 1 at &H1D.
        WriteIniInt("TR_ErrorSet", "SET_MLT2_PCR_PID_ERR", Val((BufStatus_CS5(0, &HA2) And &H20) / &H20), INIFileName)

        ' Bit 0 of &HA3 is not saved; only programme 1's CC byte carries SET_PAT_CC_ERR.
        WriteIniInt("TR_ErrorSet", "SET_MLT2_PMT_CC_ERR", Val((BufStatus_CS5(0, &HA3) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_VID_CC_ERR", Val((BufStatus_CS5(0, &HA3) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AUD1_CC_ERR", Val((BufStatus_CS5(0, &HA3) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AUD2_CC_ERR", Val((BufStatus_CS5(0, &HA3) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AAC1_CC_ERR", Val((BufStatus_CS5(0, &HA3) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AAC2_CC_ERR", Val((BufStatus_CS5(0, &HA3) And &H40) / &H40), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_DAT1_CC_ERR", Val((BufStatus_CS5(0, &HA3) And &H80) / &H80), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_DAT2_CC_ERR", Val(BufStatus_CS5(0, &HA4) And &H1), INIFileName)
        ' PMT_ERR2 is bit 7 of &HA4.
        WriteIniInt("TR_ErrorSet", "SET_MLT2_PMT_ERR2", Val((BufStatus_CS5(0, &HA4) And &H80) / &H80), INIFileName)

        ' Jitter and CRC flags are bits 0 and 1 of &HA5, and the PTS flags bits 2 to 6.
        WriteIniInt("TR_ErrorSet", "SET_MLT2_PCR_JIT_ERR", Val((BufStatus_CS5(0, &HA5) And &H1) / &H1), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_PMT_CRC_ERR", Val((BufStatus_CS5(0, &HA5) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_VID_PTS_ERR", Val((BufStatus_CS5(0, &HA5) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AUD1_PTS_ERR", Val((BufStatus_CS5(0, &HA5) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AUD2_PTS_ERR", Val((BufStatus_CS5(0, &HA5) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AAC1_PTS_ERR", Val((BufStatus_CS5(0, &HA5) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AAC2_PTS_ERR", Val((BufStatus_CS5(0, &HA5) And &H40) / &H40), INIFileName)

        ' Programme 3 uses &HC1 to &HC5 with the same layout as programme 2.
        WriteIniInt("TR_ErrorSet", "SET_MLT3_PMT_PID_ERR", Val((BufStatus_CS5(0, &HC1) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_VID_PID_ERR", Val((BufStatus_CS5(0, &HC1) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AUD1_PID_ERR", Val((BufStatus_CS5(0, &HC1) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AUD2_PID_ERR", Val((BufStatus_CS5(0, &HC1) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AAC1_PID_ERR", Val((BufStatus_CS5(0, &HC1) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AAC2_PID_ERR", Val((BufStatus_CS5(0, &HC1) And &H40) / &H40), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_DAT1_PID_ERR", Val((BufStatus_CS5(0, &HC1) And &H80) / &H80), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_DAT2_PID_ERR", Val(BufStatus_CS5(0, &HC2) And &H1), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_PCR_PID_ERR", Val((BufStatus_CS5(0, &HC2) And &H20) / &H20), INIFileName)

        ' Bit 0 of &HC3 is not saved, as for &HA3.
        WriteIniInt("TR_ErrorSet", "SET_MLT3_PMT_CC_ERR", Val((BufStatus_CS5(0, &HC3) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_VID_CC_ERR", Val((BufStatus_CS5(0, &HC3) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AUD1_CC_ERR", Val((BufStatus_CS5(0, &HC3) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AUD2_CC_ERR", Val((BufStatus_CS5(0, &HC3) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AAC1_CC_ERR", Val((BufStatus_CS5(0, &HC3) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AAC2_CC_ERR", Val((BufStatus_CS5(0, &HC3) And &H40) / &H40), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_DAT1_CC_ERR", Val((BufStatus_CS5(0, &HC3) And &H80) / &H80), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_DAT2_CC_ERR", Val(BufStatus_CS5(0, &HC4) And &H1), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_PMT_ERR2", Val((BufStatus_CS5(0, &HC4) And &H80) / &H80), INIFileName)

        ' &HC5 holds programme 3's jitter, CRC and PTS flags.
        WriteIniInt("TR_ErrorSet", "SET_MLT3_PCR_JIT_ERR", Val((BufStatus_CS5(0, &HC5) And &H1) / &H1), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_PMT_CRC_ERR", Val((BufStatus_CS5(0, &HC5) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_VID_PTS_ERR", Val((BufStatus_CS5(0, &HC5) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AUD1_PTS_ERR", Val((BufStatus_CS5(0, &HC5) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AUD2_PTS_ERR", Val((BufStatus_CS5(0, &HC5) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AAC1_PTS_ERR", Val((BufStatus_CS5(0, &HC5) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AAC2_PTS_ERR", Val((BufStatus_CS5(0, &HC5) And &H40) / &H40), INIFileName)

        ' Programme 4 uses &HE1 to &HE4 for its PID and CC flags.
        WriteIniInt("TR_ErrorSet", "SET_MLT4_PMT_PID_ERR", Val((BufStatus_CS5(0, &HE1) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_VID_PID_ERR", Val((BufStatus_CS5(0, &HE1) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AUD1_PID_ERR", Val((BufStatus_CS5(0, &HE1) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AUD2_PID_ERR", Val((BufStatus_CS5(0, &HE1) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AAC1_PID_ERR", Val((BufStatus_CS5(0, &HE1) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AAC2_PID_ERR", Val((BufStatus_CS5(0, &HE1) And &H40) / &H40), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_DAT1_PID_ERR", Val((BufStatus_CS5(0, &HE1) And &H80) / &H80), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_DAT2_PID_ERR", Val(BufStatus_CS5(0, &HE2) And &H1), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_PCR_PID_ERR", Val((BufStatus_CS5(0, &HE2) And &H20) / &H20), INIFileName)

        ' Bit 0 of &HE3 is not saved, as for &HA3 and &HC3.
        WriteIniInt("TR_ErrorSet", "SET_MLT4_PMT_CC_ERR", Val((BufStatus_CS5(0, &HE3) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_VID_CC_ERR", Val((BufStatus_CS5(0, &HE3) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AUD1_CC_ERR", Val((BufStatus_CS5(0, &HE3) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AUD2_CC_ERR", Val((BufStatus_CS5(0, &HE3) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AAC1_CC_ERR", Val((BufStatus_CS5(0, &HE3) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AAC2_CC_ERR", Val((BufStatus_CS5(0, &HE3) And &H40) / &H40), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_DAT1_CC_ERR", Val((BufStatus_CS5(0, &HE3) And &H80) / &H80), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_DAT2_CC_ERR", Val(BufStatus_CS5(0, &HE4) And &H1), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_PMT_ERR2", Val((BufStatus_CS5(0, &HE4) And &H80) / &H80), INIFileName)

        ' Programme 4 keeps its PTS and jitter flags at &HFD. The send side writes the same
        ' address, 0x140000FD, and the other programmes use &H20, &HA5 and &HC5.
        WriteIniInt("TR_ErrorSet", "SET_MLT4_PCR_JIT_ERR", Val((BufStatus_CS5(0, &HFD) And &H1) / &H1), INIFileName)
        ' Bit 1 of &HFD is PMT CRC, and bits 2 to 6 below are the PTS flags, as in the other
        ' programmes' last byte.
        WriteIniInt("TR_ErrorSet", "SET_MLT4_PMT_CRC_ERR", Val((BufStatus_CS5(0, &HFD) And &H2) / &H2), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_VID_PTS_ERR", Val((BufStatus_CS5(0, &HFD) And &H4) / &H4), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AUD1_PTS_ERR", Val((BufStatus_CS5(0, &HFD) And &H8) / &H8), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AUD2_PTS_ERR", Val((BufStatus_CS5(0, &HFD) And &H10) / &H10), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AAC1_PTS_ERR", Val((BufStatus_CS5(0, &HFD) And &H20) / &H20), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AAC2_PTS_ERR", Val((BufStatus_CS5(0, &HFD) And &H40) / &H40), INIFileName)


        '閾値設定読み込み
        WriteIniInt("TR_ErrorSet", "SET_PAT_ERR_Thresh", Val(BufStatus_CS6(&H50)), INIFileName)
        ' Each programme's threshold block is 18 words after the previous one (&H59, &H6B, &H7D,
        ' &H8F). Within a block, PCR PID comes second, although in the flag bytes it sits in the
        ' following byte at bit 5.
        WriteIniInt("TR_ErrorSet", "SET_MLT1_PMT_PID_ERR_Thresh", Val(BufStatus_CS6(&H59)), INIFileName)
        ' Word &H5A pairs with 0x180010B4, where the send side writes the PCR PID threshold; each
        ' word n pairs with 0x18001000 + 2 * n.
        WriteIniInt("TR_ErrorSet", "SET_MLT1_PCR_PID_ERR_Thresh", Val(BufStatus_CS6(&H5A)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_VID_PID_ERR_Thresh", Val(BufStatus_CS6(&H5B)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AUD1_PID_ERR_Thresh", Val(BufStatus_CS6(&H5C)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AUD2_PID_ERR_Thresh", Val(BufStatus_CS6(&H5D)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AAC1_PID_ERR_Thresh", Val(BufStatus_CS6(&H5E)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AAC2_PID_ERR_Thresh", Val(BufStatus_CS6(&H5F)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_DAT1_PID_ERR_Thresh", Val(BufStatus_CS6(&H60)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_DAT2_PID_ERR_Thresh", Val(BufStatus_CS6(&H61)), INIFileName)
        ' Word &H62 pairs with 0x180010C4, the first PTS threshold of programme 1.
        WriteIniInt("TR_ErrorSet", "SET_MLT1_VID_PTS_ERR_Thresh", Val(BufStatus_CS6(&H62)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AUD1_PTS_ERR_Thresh", Val(BufStatus_CS6(&H63)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AUD2_PTS_ERR_Thresh", Val(BufStatus_CS6(&H64)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AAC1_PTS_ERR_Thresh", Val(BufStatus_CS6(&H65)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT1_AAC2_PTS_ERR_Thresh", Val(BufStatus_CS6(&H66)), INIFileName)
        ' Word &H67 pairs with 0x180010CE. The send side likewise skips 0x180010D0 to 0x180010D4,
        ' words &H68 to &H6A, before programme 2.
        WriteIniInt("TR_ErrorSet", "SET_MLT1_PCR_JIT_ERR_Thresh", Val(BufStatus_CS6(&H67)), INIFileName)

        ' Programme 2's block starts at word &H6B, sent to 0x180010D6.
        WriteIniInt("TR_ErrorSet", "SET_MLT2_PMT_PID_ERR_Thresh", Val(BufStatus_CS6(&H6B)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_PCR_PID_ERR_Thresh", Val(BufStatus_CS6(&H6C)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_VID_PID_ERR_Thresh", Val(BufStatus_CS6(&H6D)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AUD1_PID_ERR_Thresh", Val(BufStatus_CS6(&H6E)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AUD2_PID_ERR_Thresh", Val(BufStatus_CS6(&H6F)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AAC1_PID_ERR_Thresh", Val(BufStatus_CS6(&H70)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AAC2_PID_ERR_Thresh", Val(BufStatus_CS6(&H71)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_DAT1_PID_ERR_Thresh", Val(BufStatus_CS6(&H72)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_DAT2_PID_ERR_Thresh", Val(BufStatus_CS6(&H73)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_VID_PTS_ERR_Thresh", Val(BufStatus_CS6(&H74)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AUD1_PTS_ERR_Thresh", Val(BufStatus_CS6(&H75)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AUD2_PTS_ERR_Thresh", Val(BufStatus_CS6(&H76)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AAC1_PTS_ERR_Thresh", Val(BufStatus_CS6(&H77)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT2_AAC2_PTS_ERR_Thresh", Val(BufStatus_CS6(&H78)), INIFileName)
        ' Word &H79 pairs with 0x180010F2.
        WriteIniInt("TR_ErrorSet", "SET_MLT2_PCR_JIT_ERR_Thresh", Val(BufStatus_CS6(&H79)), INIFileName)

        ' Programme 3's block starts at word &H7D, sent to 0x180010FA.
        WriteIniInt("TR_ErrorSet", "SET_MLT3_PMT_PID_ERR_Thresh", Val(BufStatus_CS6(&H7D)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_PCR_PID_ERR_Thresh", Val(BufStatus_CS6(&H7E)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_VID_PID_ERR_Thresh", Val(BufStatus_CS6(&H7F)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AUD1_PID_ERR_Thresh", Val(BufStatus_CS6(&H80)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AUD2_PID_ERR_Thresh", Val(BufStatus_CS6(&H81)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AAC1_PID_ERR_Thresh", Val(BufStatus_CS6(&H82)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AAC2_PID_ERR_Thresh", Val(BufStatus_CS6(&H83)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_DAT1_PID_ERR_Thresh", Val(BufStatus_CS6(&H84)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_DAT2_PID_ERR_Thresh", Val(BufStatus_CS6(&H85)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_VID_PTS_ERR_Thresh", Val(BufStatus_CS6(&H86)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AUD1_PTS_ERR_Thresh", Val(BufStatus_CS6(&H87)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AUD2_PTS_ERR_Thresh", Val(BufStatus_CS6(&H88)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AAC1_PTS_ERR_Thresh", Val(BufStatus_CS6(&H89)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT3_AAC2_PTS_ERR_Thresh", Val(BufStatus_CS6(&H8A)), INIFileName)
        ' Word &H8B pairs with 0x18001116.
        WriteIniInt("TR_ErrorSet", "SET_MLT3_PCR_JIT_ERR_Thresh", Val(BufStatus_CS6(&H8B)), INIFileName)

        ' Programme 4's block starts at word &H8F, sent to 0x1800111E.
        WriteIniInt("TR_ErrorSet", "SET_MLT4_PMT_PID_ERR_Thresh", Val(BufStatus_CS6(&H8F)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_PCR_PID_ERR_Thresh", Val(BufStatus_CS6(&H90)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_VID_PID_ERR_Thresh", Val(BufStatus_CS6(&H91)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AUD1_PID_ERR_Thresh", Val(BufStatus_CS6(&H92)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AUD2_PID_ERR_Thresh", Val(BufStatus_CS6(&H93)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AAC1_PID_ERR_Thresh", Val(BufStatus_CS6(&H94)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AAC2_PID_ERR_Thresh", Val(BufStatus_CS6(&H95)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_DAT1_PID_ERR_Thresh", Val(BufStatus_CS6(&H96)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_DAT2_PID_ERR_Thresh", Val(BufStatus_CS6(&H97)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_VID_PTS_ERR_Thresh", Val(BufStatus_CS6(&H98)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AUD1_PTS_ERR_Thresh", Val(BufStatus_CS6(&H99)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AUD2_PTS_ERR_Thresh", Val(BufStatus_CS6(&H9A)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AAC1_PTS_ERR_Thresh", Val(BufStatus_CS6(&H9B)), INIFileName)
        WriteIniInt("TR_ErrorSet", "SET_MLT4_AAC2_PTS_ERR_Thresh", Val(BufStatus_CS6(&H9C)), INIFileName)
        ' Word &H9D pairs with 0x1800113A, the last address that SendTSErrorSettingData writes.
        WriteIniInt("TR_ErrorSet", "SET_MLT4_PCR_JIT_ERR_Thresh", Val(BufStatus_CS6(&H9D)), INIFileName)

    End Sub

    ''' <summary>
    ''' Reads every TR_ErrorSet key and packs the flags into the bit positions
    ''' SaveTSErrorSettingData reads. A missing key counts as 0, so a file that omits a flag clears
    ''' it on the device. Row 0 and row 1 registers receive identical values.
    ''' </summary>
    Public Sub SendTSErrorSettingData(ByVal IniFileName As String, ByVal WindowName As String)

        ' Collects one message per batch, so the loop at the end can pause after each one.
        Dim StrMsgList As List(Of String)
        Dim StrMsg As String

        ' Each key has its own Integer. None is range-checked, so each value is packed exactly as
        ' read.
        Dim TR_ErrorSet_SET_STD_PKT_LOSS As Integer
        Dim TR_ErrorSet_SET_STD_SYNC_ERR As Integer
        Dim TR_ErrorSet_SET_STD_TS_ERR As Integer
        Dim TR_ErrorSet_SET_STD_CC_ERR As Integer
        Dim TR_ErrorSet_SET_STD_NULL_ONLY As Integer
        Dim TR_ErrorSet_SET_STD_PCR_ERR As Integer
        Dim TR_ErrorSet_SET_STD_PID_ERR As Integer
        Dim TR_ErrorSet_SET_STD_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_STD_CAT_ERR As Integer
        Dim TR_ErrorSet_SET_STD_CRC_ERR As Integer
        Dim TR_ErrorSet_SET_STD_PCR_JIT_ERR As Integer
        Dim TR_ErrorSet_SET_STD_PMT_ERR2 As Integer

        ' The threshold is read whole and then split into the low and high parts declared next.
        Dim TR_ErrorSet_SET_STD_NULL_ONLY_Thresh As Integer
        Dim TR_ErrorSet_SET_STD_NULL_ONLY_Thresh_L As Integer
        Dim TR_ErrorSet_SET_STD_NULL_ONLY_Thresh_H As Integer

        Dim TR_ErrorSet_SET_USER1_Use As Integer
        Dim TR_ErrorSet_SET_USER2_Use As Integer
        Dim TR_ErrorSet_SET_USER3_Use As Integer

        Dim TR_ErrorSet_SET_USER1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_USER2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_USER3_CC_ERR As Integer
        Dim TR_ErrorSet_SET_USER1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_USER2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_USER3_PID_ERR As Integer

        ' These thresholds are sent whole, each to a single CS6 word, with no split.
        Dim TR_ErrorSet_Thresh_SET_USER1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_USER2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_USER3_PID_ERR_Thresh As Integer

        Dim TR_ErrorSet_SET_PAT_CRC_ERR As Integer
        Dim TR_ErrorSet_SET_NIT_CRC_ERR As Integer
        Dim TR_ErrorSet_SET_CAT_CRC_ERR As Integer
        Dim TR_ErrorSet_SET_EIT_CRC_ERR As Integer
        Dim TR_ErrorSet_SET_BAT_CRC_ERR As Integer
        Dim TR_ErrorSet_SET_SDT_CRC_ERR As Integer

        Dim TR_ErrorSet_SET_PAT_CC_ERR As Integer
        Dim TR_ErrorSet_SET_NIT_CC_ERR As Integer
        Dim TR_ErrorSet_SET_CAT_CC_ERR As Integer
        Dim TR_ErrorSet_SET_EIT_CC_ERR As Integer
        Dim TR_ErrorSet_SET_BAT_CC_ERR As Integer
        Dim TR_ErrorSet_SET_SDT_CC_ERR As Integer

        ' SET_PAT_ERR feeds bit 0 of all four programme PID bytes.
        Dim TR_ErrorSet_SET_PAT_ERR As Integer
        Dim TR_ErrorSet_Thresh_SET_PAT_ERR_Thresh As Integer

        Dim TR_ErrorSet_SET_MLT1_PMT_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_VID_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AUD1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AUD2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AAC1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AAC2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_DAT1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_DAT2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_PCR_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_PMT_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_VID_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AUD1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AUD2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AAC1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AAC2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_DAT1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_DAT2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_PMT_ERR2 As Integer
        Dim TR_ErrorSet_SET_MLT1_PCR_JIT_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_PMT_CRC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_VID_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AUD1_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AUD2_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AAC1_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT1_AAC2_PTS_ERR As Integer

        Dim TR_ErrorSet_Thresh_SET_MLT1_PMT_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_PCR_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_VID_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_AUD1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_AUD2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_AAC1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_AAC2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_DAT1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_DAT2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_VID_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_AUD1_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_AUD2_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_AAC1_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_AAC2_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT1_PCR_JIT_ERR_Thresh As Integer

        Dim TR_ErrorSet_SET_MLT2_PMT_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_VID_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AUD1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AUD2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AAC1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AAC2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_DAT1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_DAT2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_PCR_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_PMT_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_VID_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AUD1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AUD2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AAC1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AAC2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_DAT1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_DAT2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_PMT_ERR2 As Integer
        Dim TR_ErrorSet_SET_MLT2_PCR_JIT_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_PMT_CRC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_VID_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AUD1_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AUD2_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AAC1_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT2_AAC2_PTS_ERR As Integer

        Dim TR_ErrorSet_Thresh_SET_MLT2_PMT_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_PCR_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_VID_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_AUD1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_AUD2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_AAC1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_AAC2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_DAT1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_DAT2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_VID_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_AUD1_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_AUD2_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_AAC1_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_AAC2_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT2_PCR_JIT_ERR_Thresh As Integer

        Dim TR_ErrorSet_SET_MLT3_PMT_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_VID_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AUD1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AUD2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AAC1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AAC2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_DAT1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_DAT2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_PCR_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_PMT_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_VID_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AUD1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AUD2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AAC1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AAC2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_DAT1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_DAT2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_PMT_ERR2 As Integer
        Dim TR_ErrorSet_SET_MLT3_PCR_JIT_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_PMT_CRC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_VID_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AUD1_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AUD2_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AAC1_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT3_AAC2_PTS_ERR As Integer

        Dim TR_ErrorSet_Thresh_SET_MLT3_PMT_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_PCR_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_VID_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_AUD1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_AUD2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_AAC1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_AAC2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_DAT1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_DAT2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_VID_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_AUD1_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_AUD2_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_AAC1_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_AAC2_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT3_PCR_JIT_ERR_Thresh As Integer

        Dim TR_ErrorSet_SET_MLT4_PMT_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_VID_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AUD1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AUD2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AAC1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AAC2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_DAT1_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_DAT2_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_PCR_PID_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_PMT_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_VID_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AUD1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AUD2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AAC1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AAC2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_DAT1_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_DAT2_CC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_PMT_ERR2 As Integer
        Dim TR_ErrorSet_SET_MLT4_PCR_JIT_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_PMT_CRC_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_VID_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AUD1_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AUD2_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AAC1_PTS_ERR As Integer
        Dim TR_ErrorSet_SET_MLT4_AAC2_PTS_ERR As Integer

        Dim TR_ErrorSet_Thresh_SET_MLT4_PMT_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_PCR_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_VID_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_AUD1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_AUD2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_AAC1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_AAC2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_DAT1_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_DAT2_PID_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_VID_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_AUD1_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_AUD2_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_AAC1_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_AAC2_PTS_ERR_Thresh As Integer
        Dim TR_ErrorSet_Thresh_SET_MLT4_PCR_JIT_ERR_Thresh As Integer

        ' The five STD flags for 0x14000004 are read first and packed directly below.
        TR_ErrorSet_SET_STD_PKT_LOSS = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_PKT_LOSS", 0, IniFileName)
        TR_ErrorSet_SET_STD_SYNC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_SYNC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_STD_TS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_TS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_STD_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_STD_NULL_ONLY = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_NULL_ONLY", 0, IniFileName)

        ' Holds the byte sent to both 0x14000004 and 0x14000104.
        Dim SET_STD_SYNC_ERR_DEL_PKT_LOSS_DEL_SYNC_ERR_DEL_TS_ERR_DEL_CC_ERR_DEL_NULL_ONLY As Integer
        ' PKT_LOSS goes to bit 0, SYNC to bit 2, TS to bit 3, CC to bit 4 and NULL_ONLY to bit 7;
        ' bits 1, 5 and 6 are always sent as 0. Flags are expected to be 0 or 1. A value of 2
        ' would land in the next bit up, for example SYNC 2 setting bit 3.
        SET_STD_SYNC_ERR_DEL_PKT_LOSS_DEL_SYNC_ERR_DEL_TS_ERR_DEL_CC_ERR_DEL_NULL_ONLY = _
            TR_ErrorSet_SET_STD_PKT_LOSS + (TR_ErrorSet_SET_STD_SYNC_ERR * &H4) + _
            (TR_ErrorSet_SET_STD_TS_ERR * &H8) + (TR_ErrorSet_SET_STD_CC_ERR * &H10) + _
            (TR_ErrorSet_SET_STD_NULL_ONLY * &H80)

        ' The seven flags for 0x14000005 and 0x14000105.
        TR_ErrorSet_SET_STD_PCR_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_PCR_ERR", 0, IniFileName)
        TR_ErrorSet_SET_STD_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_STD_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_STD_CAT_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_CAT_ERR", 0, IniFileName)
        TR_ErrorSet_SET_STD_CRC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_CRC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_STD_PCR_JIT_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_PCR_JIT_ERR", 0, IniFileName)
        TR_ErrorSet_SET_STD_PMT_ERR2 = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_PMT_ERR2", 0, IniFileName)

        ' PCR to PMT_ERR2 fill bits 1 to 7 of 0x14000005 in the order of the lines below. Bit 0 is
        ' always sent as 0.
        Dim SET_STD_PCR_JIT_ERR_PCR_ERR_PID_ERR_PTS_ERR_CAT_ERR_CRC_ERR_PMT_ERR2 As Integer
        SET_STD_PCR_JIT_ERR_PCR_ERR_PID_ERR_PTS_ERR_CAT_ERR_CRC_ERR_PMT_ERR2 = _
               (TR_ErrorSet_SET_STD_PCR_ERR * &H2) + _
               (TR_ErrorSet_SET_STD_PID_ERR * &H4) + _
               (TR_ErrorSet_SET_STD_PTS_ERR * &H8) + _
               (TR_ErrorSet_SET_STD_CAT_ERR * &H10) + _
               (TR_ErrorSet_SET_STD_CRC_ERR * &H20) + _
               (TR_ErrorSet_SET_STD_PCR_JIT_ERR * &H40) + _
               (TR_ErrorSet_SET_STD_PMT_ERR2 * &H80)


        ' A missing key sends 0 for both bytes.
        TR_ErrorSet_SET_STD_NULL_ONLY_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_STD_NULL_ONLY_Thresh", 0, IniFileName)
        ' The threshold is split into a low byte (0x14000074) and a high byte (0x14000075), and
        ' the pair is repeated for row 1 at 0x14000174 and 0x14000175. The row 1 pair ends one
        ' batch and starts the next, so its two halves arrive 200 ms apart. For example, 300
        ' (&H12C) gives 2C and 1.
        TR_ErrorSet_SET_STD_NULL_ONLY_Thresh_L = TR_ErrorSet_SET_STD_NULL_ONLY_Thresh Mod &H100
        ' A threshold above 65535 leaves a high part above 255, which Hex prints with more than
        ' two digits; 70000, for example, gives 111 and 70.
        TR_ErrorSet_SET_STD_NULL_ONLY_Thresh_H = TR_ErrorSet_SET_STD_NULL_ONLY_Thresh \ &H100

        ' The Use flags feed bit 5 of each USER high word.
        TR_ErrorSet_SET_USER1_Use = GetPrivateProfileInt("TR_ErrorSet", "SET_USER1_Use", 0, IniFileName)
        TR_ErrorSet_SET_USER2_Use = GetPrivateProfileInt("TR_ErrorSet", "SET_USER2_Use", 0, IniFileName)
        TR_ErrorSet_SET_USER3_Use = GetPrivateProfileInt("TR_ErrorSet", "SET_USER3_Use", 0, IniFileName)

        ' Declarations for the three USER PIDs and their split parts.
        Dim TR_ErrorSet_SET_USER1_PID_Value As Integer
        Dim TR_ErrorSet_SET_USER1_PID_Value_L As Integer
        Dim TR_ErrorSet_SET_USER1_PID_Value_H As Integer

        Dim TR_ErrorSet_SET_USER2_PID_Value As Integer
        Dim TR_ErrorSet_SET_USER2_PID_Value_L As Integer
        Dim TR_ErrorSet_SET_USER2_PID_Value_H As Integer

        Dim TR_ErrorSet_SET_USER3_PID_Value As Integer
        Dim TR_ErrorSet_SET_USER3_PID_Value_L As Integer
        Dim TR_ErrorSet_SET_USER3_PID_Value_H As Integer

        ' For example, PID &H1234 (4660) gives L &H34 and H &H12.
        TR_ErrorSet_SET_USER1_PID_Value = GetPrivateProfileInt("TR_ErrorSet", "USER1_PID", 0, IniFileName)
        TR_ErrorSet_SET_USER1_PID_Value_L = TR_ErrorSet_SET_USER1_PID_Value Mod &H100
        TR_ErrorSet_SET_USER1_PID_Value_H = TR_ErrorSet_SET_USER1_PID_Value \ &H100

        ' USER2 and USER3 PIDs split the same way.
        TR_ErrorSet_SET_USER2_PID_Value = GetPrivateProfileInt("TR_ErrorSet", "USER2_PID", 0, IniFileName)
        TR_ErrorSet_SET_USER2_PID_Value_L = TR_ErrorSet_SET_USER2_PID_Value Mod &H100
        TR_ErrorSet_SET_USER2_PID_Value_H = TR_ErrorSet_SET_USER2_PID_Value \ &H100

        TR_ErrorSet_SET_USER3_PID_Value = GetPrivateProfileInt("TR_ErrorSet", "USER3_PID", 0, IniFileName)
        TR_ErrorSet_SET_USER3_PID_Value_L = TR_ErrorSet_SET_USER3_PID_Value Mod &H100
        TR_ErrorSet_SET_USER3_PID_Value_H = TR_ErrorSet_SET_USER3_PID_Value \ &H100

        ' CC flags feed bit 6, and the PID error flags below bit 7, of each USER high word.
        TR_ErrorSet_SET_USER1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_USER1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_USER2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_USER2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_USER3_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_USER3_CC_ERR", 0, IniFileName)

        TR_ErrorSet_SET_USER1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_USER1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_USER2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_USER2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_USER3_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_USER3_PID_ERR", 0, IniFileName)

        ' USER1 goes through Double and Val. Hex rounds a Double to a whole number, and both
        ' values here are already whole, so the output matches USER2 and USER3.
        Dim SET_USER1_PID_L As Double
        Dim SET_USER1_PID_H_SET_USER1_Use_SET_USER1_CC_ERR_SET_USER1_PID_ERR As Double
        ' USER2 and USER3 stay Integer throughout.
        Dim SET_USER2_PID_L As Integer
        Dim SET_USER2_PID_H_SET_USER2_Use_SET_USER2_CC_ERR_SET_USER2_PID_ERR As Integer
        Dim SET_USER3_PID_L As Integer
        Dim SET_USER3_PID_H_SET_USER3_Use_SET_USER3_CC_ERR_SET_USER3_PID_ERR As Integer

        ' Val returns the same number as a Double, so 52 becomes 52.0, which Hex later prints as
        ' 34.
        SET_USER1_PID_L = Val(TR_ErrorSet_SET_USER1_PID_Value_L)
        ' The high PID byte shares its word with the flags: PID \ 256 in bits 0 to 4, Use in bit
        ' 5, CC in bit 6 and PID error in bit 7. For example, PID &H1234 with Use 1, CC 0 and PID
        ' error 1 gives &H12 + &H20 + &H80 = &HB2. A PID of &H2000 or more carries into the flag
        ' bits.
        SET_USER1_PID_H_SET_USER1_Use_SET_USER1_CC_ERR_SET_USER1_PID_ERR = Val(TR_ErrorSet_SET_USER1_PID_Value_H + _
                                                                              (TR_ErrorSet_SET_USER1_Use * &H20) + _
                                                                              (TR_ErrorSet_SET_USER1_CC_ERR * &H40) + _
                                                                              (TR_ErrorSet_SET_USER1_PID_ERR * &H80))

        ' Same packing as USER1 without Val; PID &H0100 with only Use set, for example, gives L 0
        ' and H &H21.
        SET_USER2_PID_L = TR_ErrorSet_SET_USER2_PID_Value_L
        SET_USER2_PID_H_SET_USER2_Use_SET_USER2_CC_ERR_SET_USER2_PID_ERR = TR_ErrorSet_SET_USER2_PID_Value_H + _
                                                                          (TR_ErrorSet_SET_USER2_Use * &H20) + _
                                                                          (TR_ErrorSet_SET_USER2_CC_ERR * &H40) + _
                                                                          (TR_ErrorSet_SET_USER2_PID_ERR * &H80)

        SET_USER3_PID_L = TR_ErrorSet_SET_USER3_PID_Value_L
        SET_USER3_PID_H_SET_USER3_Use_SET_USER3_CC_ERR_SET_USER3_PID_ERR = TR_ErrorSet_SET_USER3_PID_Value_H + _
                                                                          (TR_ErrorSet_SET_USER3_Use * &H20) + _
                                                                          (TR_ErrorSet_SET_USER3_CC_ERR * &H40) + _
                                                                          (TR_ErrorSet_SET_USER3_PID_ERR * &H80)

        ' Sent whole to 0x180010AC, 0x180010AE and 0x180010B0.
        TR_ErrorSet_Thresh_SET_USER1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "USER1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_USER2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "USER2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_USER3_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "USER3_PID_ERR_Thresh", 0, IniFileName)

        ' CRC flags for 0x14000032 and 0x14000132.
        TR_ErrorSet_SET_PAT_CRC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_PAT_CRC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_NIT_CRC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_NIT_CRC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_CAT_CRC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_CAT_CRC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_EIT_CRC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_EIT_CRC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_BAT_CRC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_BAT_CRC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_SDT_CRC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_SDT_CRC_ERR", 0, IniFileName)

        Dim SET_SDT_CRC_ERR_SET_BAT_CRC_ERR_SET_EIT_CRC_ERR_SET_CAT_CRC_ERR_SET_NIT_CRC_ERR_SET_PAT_CRC_ERR As Integer
        ' PAT takes bit 0 and SDT bit 5; bits 6 and 7 are sent as 0, so all six flags set gives
        ' &H3F.
        SET_SDT_CRC_ERR_SET_BAT_CRC_ERR_SET_EIT_CRC_ERR_SET_CAT_CRC_ERR_SET_NIT_CRC_ERR_SET_PAT_CRC_ERR = _
                (TR_ErrorSet_SET_PAT_CRC_ERR * &H1) + (TR_ErrorSet_SET_NIT_CRC_ERR * &H2) + _
                (TR_ErrorSet_SET_CAT_CRC_ERR * &H4) + (TR_ErrorSet_SET_EIT_CRC_ERR * &H8) + _
                (TR_ErrorSet_SET_BAT_CRC_ERR * &H10) + (TR_ErrorSet_SET_SDT_CRC_ERR * &H20)

        ' SET_PAT_CC_ERR is not read with these; it is read further down for programme 1's CC
        ' byte.
        TR_ErrorSet_SET_NIT_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_NIT_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_CAT_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_CAT_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_EIT_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_EIT_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_BAT_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_BAT_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_SDT_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_SDT_CC_ERR", 0, IniFileName)

        Dim SET_SDT_CC_ERR_SET_BAT_CC_ERR_SET_EIT_CC_ERR_SET_CAT_CC_ERR_SET_NIT_CC_ERR As Integer
        ' Only bits 1 to 5 are set, so all five flags set gives &H3E.
        SET_SDT_CC_ERR_SET_BAT_CC_ERR_SET_EIT_CC_ERR_SET_CAT_CC_ERR_SET_NIT_CC_ERR = _
                (TR_ErrorSet_SET_NIT_CC_ERR * &H2) + _
                (TR_ErrorSet_SET_CAT_CC_ERR * &H4) + (TR_ErrorSet_SET_EIT_CC_ERR * &H8) + _
                (TR_ErrorSet_SET_BAT_CC_ERR * &H10) + (TR_ErrorSet_SET_SDT_CC_ERR * &H20)

        TR_ErrorSet_SET_PAT_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_PAT_ERR", 0, IniFileName)
        ' Sent whole to 0x180010A0, the address of word &H50 on the save side.
        TR_ErrorSet_Thresh_SET_PAT_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_PAT_ERR_Thresh", 0, IniFileName)

        ' Programme 1's PID flags, packed together with SET_PAT_ERR into the bytes for 0x1400001C
        ' and 0x1400001D.
        TR_ErrorSet_SET_MLT1_PMT_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_PMT_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_VID_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_VID_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AUD1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AUD1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AUD2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AUD2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AAC1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AAC1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AAC2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AAC2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_DAT1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_DAT1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_DAT2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_DAT2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_PCR_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_PCR_PID_ERR", 0, IniFileName)

        ' Holds the byte for 0x1400001C and 0x1400011C; the next variable holds the byte for &H1D
        ' and &H11D.
        Dim SET_MLT1_PMT_PID_ERR_SET_MLT1_PID_ERR_SET_MLT1_PCR_PID_ERR_SET_MLT1_VID_PID_ERR_SET_MLT1_AUD1_PID_ERR_SET_MLT1_AUD2_PID_ERR_SET_MLT1_AAC1_PID_ERR_SET_MLT1_AAC2_PID_ERR_SET_MLT1_DAT1_PID_ERR As Integer
        Dim SET_MLT1_DAT2_PID_ERR_SET_MLT1_PID_ERR As Integer

        ' Bit 0 of every programme's PID byte (&H1C, &HA1, &HC1, &HE1) carries the one SET_PAT_ERR
        ' flag, so all four get the same value. The save side reads SET_PAT_ERR only from bit 0 of
        ' &H1C.
        SET_MLT1_PMT_PID_ERR_SET_MLT1_PID_ERR_SET_MLT1_PCR_PID_ERR_SET_MLT1_VID_PID_ERR_SET_MLT1_AUD1_PID_ERR_SET_MLT1_AUD2_PID_ERR_SET_MLT1_AAC1_PID_ERR_SET_MLT1_AAC2_PID_ERR_SET_MLT1_DAT1_PID_ERR = _
                  TR_ErrorSet_SET_PAT_ERR + _
                  (TR_ErrorSet_SET_MLT1_PMT_PID_ERR * &H2) + _
                  (TR_ErrorSet_SET_MLT1_VID_PID_ERR * &H4) + _
                  (TR_ErrorSet_SET_MLT1_AUD1_PID_ERR * &H8) + _
                  (TR_ErrorSet_SET_MLT1_AUD2_PID_ERR * &H10) + _
                  (TR_ErrorSet_SET_MLT1_AAC1_PID_ERR * &H20) + _
                  (TR_ErrorSet_SET_MLT1_AAC2_PID_ERR * &H40) + _
                  (TR_ErrorSet_SET_MLT1_DAT1_PID_ERR * &H80)

        ' DAT2 takes bit 0 and PCR bit 5 (32); bits 1 to 4, 6 and 7 of this byte are sent as 0.
        ' The save side reads the same two bits from &H1D.
        SET_MLT1_DAT2_PID_ERR_SET_MLT1_PID_ERR = (TR_ErrorSet_SET_MLT1_DAT2_PID_ERR) + _
                                                 (TR_ErrorSet_SET_MLT1_PCR_PID_ERR * 32)


        ' SET_PAT_CC_ERR is read here because it shares programme 1's CC byte at &H1E.
        TR_ErrorSet_SET_PAT_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_PAT_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_PMT_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_PMT_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_VID_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_VID_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AUD1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AUD1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AUD2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AUD2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AAC1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AAC1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AAC2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AAC2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_DAT1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_DAT1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_DAT2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_DAT2_CC_ERR", 0, IniFileName)
        ' PMT_ERR2 goes with DAT2 CC into the byte for &H1F.
        TR_ErrorSet_SET_MLT1_PMT_ERR2 = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_PMT_ERR2", 0, IniFileName)

        ' Holds the byte for 0x1400001E and 0x1400011E; the next variable holds the byte for &H1F
        ' and &H11F.
        Dim SET_PAT_CC_ERR_SET_MLT1_PMT_CC_ERR_SET_MLT1_VID_CC_ERR_SET_MLT1_AUD1_CC_ERR_SET_MLT1_AUD2_CC_ERR_SET_MLT1_AAC1_CC_ERR_SET_MLT1_AAC2_CC_ERR_SET_MLT1_DAT1_CC_ERR As Integer
        Dim SET_MLT1_DAT2_CC_ERR_SET_MLT1_PMT_ERR2 As Integer

        ' Bit 0 here is SET_PAT_CC_ERR, which only programme 1's CC byte carries; the CC bytes of
        ' programmes 2 to 4 leave bit 0 at 0. The NIT-to-SDT CC byte at &H34 likewise starts at
        ' bit 1, because PAT CC lives here.
        SET_PAT_CC_ERR_SET_MLT1_PMT_CC_ERR_SET_MLT1_VID_CC_ERR_SET_MLT1_AUD1_CC_ERR_SET_MLT1_AUD2_CC_ERR_SET_MLT1_AAC1_CC_ERR_SET_MLT1_AAC2_CC_ERR_SET_MLT1_DAT1_CC_ERR = _
                     TR_ErrorSet_SET_PAT_CC_ERR + _
                     (TR_ErrorSet_SET_MLT1_PMT_CC_ERR * &H2) + _
                     (TR_ErrorSet_SET_MLT1_VID_CC_ERR * &H4) + _
                     (TR_ErrorSet_SET_MLT1_AUD1_CC_ERR * &H8) + _
                     (TR_ErrorSet_SET_MLT1_AUD2_CC_ERR * &H10) + _
                     (TR_ErrorSet_SET_MLT1_AAC1_CC_ERR * &H20) + _
                     (TR_ErrorSet_SET_MLT1_AAC2_CC_ERR * &H40) + _
                     (TR_ErrorSet_SET_MLT1_DAT1_CC_ERR * &H80)


        ' DAT2 CC takes bit 0 and PMT_ERR2 bit 7, matching the save side's reads of &H1F, &HA4,
        ' &HC4 and &HE4.
        SET_MLT1_DAT2_CC_ERR_SET_MLT1_PMT_ERR2 = (TR_ErrorSet_SET_MLT1_DAT2_CC_ERR) + _
                                                 (TR_ErrorSet_SET_MLT1_PMT_ERR2 * &H80)

        ' Jitter, CRC and PTS flags for programme 1, packed into the byte for 0x14000020.
        TR_ErrorSet_SET_MLT1_PCR_JIT_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_PCR_JIT_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_PMT_CRC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_PMT_CRC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_VID_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_VID_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AUD1_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AUD1_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AUD2_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AUD2_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AAC1_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AAC1_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT1_AAC2_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AAC2_PTS_ERR", 0, IniFileName)

        ' Holds the byte sent to 0x14000020 and 0x14000120.
        Dim SET_MLT1_PCR_JIT_ERR_SET_MLT1_PMT_CRC_ERR_SET_MLT1_VID_PTS_ERR_SET_MLT1_AUD1_PTS_ERR_SET_MLT1_AUD2_PTS_ERR_SET_MLT1_AAC1_PTS_ERR_SET_MLT1_AAC2_PTS_ERR As Integer
        ' PCR jitter takes bit 0, PMT CRC bit 1 and the five PTS flags bits 2 to 6; bit 7 is
        ' always 0.
        SET_MLT1_PCR_JIT_ERR_SET_MLT1_PMT_CRC_ERR_SET_MLT1_VID_PTS_ERR_SET_MLT1_AUD1_PTS_ERR_SET_MLT1_AUD2_PTS_ERR_SET_MLT1_AAC1_PTS_ERR_SET_MLT1_AAC2_PTS_ERR = _
                                            (TR_ErrorSet_SET_MLT1_PCR_JIT_ERR * &H1) + _
                                            (TR_ErrorSet_SET_MLT1_PMT_CRC_ERR * &H2) + _
                                            (TR_ErrorSet_SET_MLT1_VID_PTS_ERR * &H4) + _
                                            (TR_ErrorSet_SET_MLT1_AUD1_PTS_ERR * &H8) + _
                                            (TR_ErrorSet_SET_MLT1_AUD2_PTS_ERR * &H10) + _
                                            (TR_ErrorSet_SET_MLT1_AAC1_PTS_ERR * &H20) + _
                                            (TR_ErrorSet_SET_MLT1_AAC2_PTS_ERR * &H40)


        ' Fifteen programme 1 thresholds, sent whole to 0x180010B2 through 0x180010CE, two apart.
        TR_ErrorSet_Thresh_SET_MLT1_PMT_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_PMT_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_PCR_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_PCR_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_VID_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_VID_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_AUD1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AUD1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_AUD2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AUD2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_AAC1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AAC1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_AAC2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AAC2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_DAT1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_DAT1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_DAT2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_DAT2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_VID_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_VID_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_AUD1_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AUD1_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_AUD2_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AUD2_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_AAC1_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AAC1_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_AAC2_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_AAC2_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT1_PCR_JIT_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT1_PCR_JIT_ERR_Thresh", 0, IniFileName)

        ' Programme 2 follows programme 1's pattern, with its bytes sent to &HA1 to &HA5.
        TR_ErrorSet_SET_MLT2_PMT_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_PMT_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_VID_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_VID_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AUD1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AUD1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AUD2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AUD2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AAC1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AAC1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AAC2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AAC2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_DAT1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_DAT1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_DAT2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_DAT2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_PCR_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_PCR_PID_ERR", 0, IniFileName)

        ' Holds the byte for 0x140000A1 and 0x140001A1.
        Dim SET_MLT2_PMT_PID_ERR_SET_MLT2_PID_ERR_SET_MLT2_PCR_PID_ERR_SET_MLT2_VID_PID_ERR_SET_MLT2_AUD1_PID_ERR_SET_MLT2_AUD2_PID_ERR_SET_MLT2_AAC1_PID_ERR_SET_MLT2_AAC2_PID_ERR_SET_MLT2_DAT1_PID_ERR As Integer
        Dim SET_MLT2_DAT2_PID_ERR_SET_MLT2_PID_ERR As Integer

        SET_MLT2_PMT_PID_ERR_SET_MLT2_PID_ERR_SET_MLT2_PCR_PID_ERR_SET_MLT2_VID_PID_ERR_SET_MLT2_AUD1_PID_ERR_SET_MLT2_AUD2_PID_ERR_SET_MLT2_AAC1_PID_ERR_SET_MLT2_AAC2_PID_ERR_SET_MLT2_DAT1_PID_ERR = _
                  TR_ErrorSet_SET_PAT_ERR + _
                  (TR_ErrorSet_SET_MLT2_PMT_PID_ERR * &H2) + _
                  (TR_ErrorSet_SET_MLT2_VID_PID_ERR * &H4) + _
                  (TR_ErrorSet_SET_MLT2_AUD1_PID_ERR * &H8) + _
                  (TR_ErrorSet_SET_MLT2_AUD2_PID_ERR * &H10) + _
                  (TR_ErrorSet_SET_MLT2_AAC1_PID_ERR * &H20) + _
                  (TR_ErrorSet_SET_MLT2_AAC2_PID_ERR * &H40) + _
                  (TR_ErrorSet_SET_MLT2_DAT1_PID_ERR * &H80)

        ' &H20 is the same bit 5 that programme 1 sets by multiplying by 32.
        SET_MLT2_DAT2_PID_ERR_SET_MLT2_PID_ERR = (TR_ErrorSet_SET_MLT2_DAT2_PID_ERR) + _
                                                 (TR_ErrorSet_SET_MLT2_PCR_PID_ERR * &H20)

        ' Programme 2's CC flags; no PAT flag is read for this byte.
        TR_ErrorSet_SET_MLT2_PMT_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_PMT_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_VID_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_VID_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AUD1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AUD1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AUD2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AUD2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AAC1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AAC1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AAC2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AAC2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_DAT1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_DAT1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_DAT2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_DAT2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_PMT_ERR2 = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_PMT_ERR2", 0, IniFileName)
        Dim SET_MLT2_PMT_CC_ERR_SET_MLT2_VID_CC_ERR_SET_MLT2_AUD1_CC_ERR_SET_MLT2_AUD2_CC_ERR_SET_MLT2_AAC1_CC_ERR_SET_MLT2_AAC2_CC_ERR_SET_MLT2_DAT1_CC_ERR As Integer
        Dim SET_MLT2_DAT2_CC_ERR_SET_MLT2_PMT_ERR2 As Integer

        ' Starts at bit 1, so bit 0 is sent as 0; only VID CC set, for example, gives &H4.
        SET_MLT2_PMT_CC_ERR_SET_MLT2_VID_CC_ERR_SET_MLT2_AUD1_CC_ERR_SET_MLT2_AUD2_CC_ERR_SET_MLT2_AAC1_CC_ERR_SET_MLT2_AAC2_CC_ERR_SET_MLT2_DAT1_CC_ERR = _
                     (TR_ErrorSet_SET_MLT2_PMT_CC_ERR * &H2) + _
                     (TR_ErrorSet_SET_MLT2_VID_CC_ERR * &H4) + _
                     (TR_ErrorSet_SET_MLT2_AUD1_CC_ERR * &H8) + _
                     (TR_ErrorSet_SET_MLT2_AUD2_CC_ERR * &H10) + _
                     (TR_ErrorSet_SET_MLT2_AAC1_CC_ERR * &H20) + _
                     (TR_ErrorSet_SET_MLT2_AAC2_CC_ERR * &H40) + _
                     (TR_ErrorSet_SET_MLT2_DAT1_CC_ERR * &H80)


        ' Byte for 0x140000A4 and 0x140001A4.
        SET_MLT2_DAT2_CC_ERR_SET_MLT2_PMT_ERR2 = (TR_ErrorSet_SET_MLT2_DAT2_CC_ERR) + _
                                                 (TR_ErrorSet_SET_MLT2_PMT_ERR2 * &H80)


        ' Flags for the byte at 0x140000A5.
        TR_ErrorSet_SET_MLT2_PCR_JIT_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_PCR_JIT_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_PMT_CRC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_PMT_CRC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_VID_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_VID_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AUD1_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AUD1_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AUD2_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AUD2_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AAC1_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AAC1_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT2_AAC2_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AAC2_PTS_ERR", 0, IniFileName)

        Dim SET_MLT2_PCR_JIT_ERR_SET_MLT2_PMT_CRC_ERR_SET_MLT2_VID_PTS_ERR_SET_MLT2_AUD1_PTS_ERR_SET_MLT2_AUD2_PTS_ERR_SET_MLT2_AAC1_PTS_ERR_SET_MLT2_AAC2_PTS_ERR As Integer
        ' Same layout as programme 1's &H20 byte, so all seven flags set gives &H7F.
        SET_MLT2_PCR_JIT_ERR_SET_MLT2_PMT_CRC_ERR_SET_MLT2_VID_PTS_ERR_SET_MLT2_AUD1_PTS_ERR_SET_MLT2_AUD2_PTS_ERR_SET_MLT2_AAC1_PTS_ERR_SET_MLT2_AAC2_PTS_ERR = _
                              (TR_ErrorSet_SET_MLT2_PCR_JIT_ERR * &H1) + _
                              (TR_ErrorSet_SET_MLT2_PMT_CRC_ERR * &H2) + _
                              (TR_ErrorSet_SET_MLT2_VID_PTS_ERR * &H4) + _
                              (TR_ErrorSet_SET_MLT2_AUD1_PTS_ERR * &H8) + _
                              (TR_ErrorSet_SET_MLT2_AUD2_PTS_ERR * &H10) + _
                              (TR_ErrorSet_SET_MLT2_AAC1_PTS_ERR * &H20) + _
                              (TR_ErrorSet_SET_MLT2_AAC2_PTS_ERR * &H40)


        ' Sent whole to 0x180010D6 through 0x180010F2.
        TR_ErrorSet_Thresh_SET_MLT2_PMT_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_PMT_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_PCR_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_PCR_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_VID_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_VID_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_AUD1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AUD1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_AUD2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AUD2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_AAC1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AAC1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_AAC2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AAC2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_DAT1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_DAT1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_DAT2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_DAT2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_VID_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_VID_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_AUD1_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AUD1_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_AUD2_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AUD2_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_AAC1_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AAC1_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_AAC2_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_AAC2_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT2_PCR_JIT_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT2_PCR_JIT_ERR_Thresh", 0, IniFileName)

        ' Programme 3's flags, for the bytes &HC1 to &HC5.
        TR_ErrorSet_SET_MLT3_PMT_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_PMT_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_VID_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_VID_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AUD1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AUD1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AUD2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AUD2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AAC1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AAC1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AAC2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AAC2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_DAT1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_DAT1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_DAT2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_DAT2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_PCR_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_PCR_PID_ERR", 0, IniFileName)

        Dim SET_MLT3_PMT_PID_ERR_SET_MLT3_PID_ERR_SET_MLT3_PCR_PID_ERR_SET_MLT3_VID_PID_ERR_SET_MLT3_AUD1_PID_ERR_SET_MLT3_AUD2_PID_ERR_SET_MLT3_AAC1_PID_ERR_SET_MLT3_AAC2_PID_ERR_SET_MLT3_DAT1_PID_ERR As Integer
        Dim SET_MLT3_DAT2_PID_ERR_SET_MLT3_PID_ERR As Integer

        ' PID byte for 0x140000C1, with SET_PAT_ERR in bit 0.
        SET_MLT3_PMT_PID_ERR_SET_MLT3_PID_ERR_SET_MLT3_PCR_PID_ERR_SET_MLT3_VID_PID_ERR_SET_MLT3_AUD1_PID_ERR_SET_MLT3_AUD2_PID_ERR_SET_MLT3_AAC1_PID_ERR_SET_MLT3_AAC2_PID_ERR_SET_MLT3_DAT1_PID_ERR = _
                 TR_ErrorSet_SET_PAT_ERR + _
                 (TR_ErrorSet_SET_MLT3_PMT_PID_ERR * &H2) + _
                 (TR_ErrorSet_SET_MLT3_VID_PID_ERR * &H4) + _
                 (TR_ErrorSet_SET_MLT3_AUD1_PID_ERR * &H8) + _
                 (TR_ErrorSet_SET_MLT3_AUD2_PID_ERR * &H10) + _
                 (TR_ErrorSet_SET_MLT3_AAC1_PID_ERR * &H20) + _
                 (TR_ErrorSet_SET_MLT3_AAC2_PID_ERR * &H40) + _
                 (TR_ErrorSet_SET_MLT3_DAT1_PID_ERR * &H80)

        ' Byte for 0x140000C2, with DAT2 in bit 0 and PCR in bit 5.
        SET_MLT3_DAT2_PID_ERR_SET_MLT3_PID_ERR = (TR_ErrorSet_SET_MLT3_DAT2_PID_ERR) + _
                                                 (TR_ErrorSet_SET_MLT3_PCR_PID_ERR * &H20)

        ' Programme 3's CC flags.
        TR_ErrorSet_SET_MLT3_PMT_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_PMT_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_VID_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_VID_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AUD1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AUD1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AUD2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AUD2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AAC1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AAC1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AAC2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AAC2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_DAT1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_DAT1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_DAT2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_DAT2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_PMT_ERR2 = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_PMT_ERR2", 0, IniFileName)
        Dim SET_MLT3_PMT_CC_ERR_SET_MLT3_VID_CC_ERR_SET_MLT3_AUD1_CC_ERR_SET_MLT3_AUD2_CC_ERR_SET_MLT3_AAC1_CC_ERR_SET_MLT3_AAC2_CC_ERR_SET_MLT3_DAT1_CC_ERR As Integer
        Dim SET_MLT3_DAT2_CC_ERR_SET_MLT3_PMT_ERR2 As Integer

        ' Starts at bit 1, so bit 0 is sent as 0.
        SET_MLT3_PMT_CC_ERR_SET_MLT3_VID_CC_ERR_SET_MLT3_AUD1_CC_ERR_SET_MLT3_AUD2_CC_ERR_SET_MLT3_AAC1_CC_ERR_SET_MLT3_AAC2_CC_ERR_SET_MLT3_DAT1_CC_ERR = _
                     (TR_ErrorSet_SET_MLT3_PMT_CC_ERR * &H2) + _
                     (TR_ErrorSet_SET_MLT3_VID_CC_ERR * &H4) + _
                     (TR_ErrorSet_SET_MLT3_AUD1_CC_ERR * &H8) + _
                     (TR_ErrorSet_SET_MLT3_AUD2_CC_ERR * &H10) + _
                     (TR_ErrorSet_SET_MLT3_AAC1_CC_ERR * &H20) + _
                     (TR_ErrorSet_SET_MLT3_AAC2_CC_ERR * &H40) + _
                     (TR_ErrorSet_SET_MLT3_DAT1_CC_ERR * &H80)


        ' Byte for 0x140000C4.
        SET_MLT3_DAT2_CC_ERR_SET_MLT3_PMT_ERR2 = (TR_ErrorSet_SET_MLT3_DAT2_CC_ERR) + _
                                                 (TR_ErrorSet_SET_MLT3_PMT_ERR2 * &H80)

        TR_ErrorSet_SET_MLT3_PCR_JIT_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_PCR_JIT_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_PMT_CRC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_PMT_CRC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_VID_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_VID_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AUD1_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AUD1_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AUD2_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AUD2_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AAC1_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AAC1_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT3_AAC2_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AAC2_PTS_ERR", 0, IniFileName)

        Dim SET_MLT3_PCR_JIT_ERR_SET_MLT3_PMT_CRC_ERR_SET_MLT3_VID_PTS_ERR_SET_MLT3_AUD1_PTS_ERR_SET_MLT3_AUD2_PTS_ERR_SET_MLT3_AAC1_PTS_ERR_SET_MLT3_AAC2_PTS_ERR As Integer
        ' Byte for 0x140000C5 and 0x140001C5.
        SET_MLT3_PCR_JIT_ERR_SET_MLT3_PMT_CRC_ERR_SET_MLT3_VID_PTS_ERR_SET_MLT3_AUD1_PTS_ERR_SET_MLT3_AUD2_PTS_ERR_SET_MLT3_AAC1_PTS_ERR_SET_MLT3_AAC2_PTS_ERR = _
                              (TR_ErrorSet_SET_MLT3_PCR_JIT_ERR * &H1) + _
                              (TR_ErrorSet_SET_MLT3_PMT_CRC_ERR * &H2) + _
                              (TR_ErrorSet_SET_MLT3_VID_PTS_ERR * &H4) + _
                              (TR_ErrorSet_SET_MLT3_AUD1_PTS_ERR * &H8) + _
                              (TR_ErrorSet_SET_MLT3_AUD2_PTS_ERR * &H10) + _
                              (TR_ErrorSet_SET_MLT3_AAC1_PTS_ERR * &H20) + _
                              (TR_ErrorSet_SET_MLT3_AAC2_PTS_ERR * &H40)

        ' Sent whole to 0x180010FA through 0x18001116.
        TR_ErrorSet_Thresh_SET_MLT3_PMT_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_PMT_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_PCR_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_PCR_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_VID_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_VID_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_AUD1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AUD1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_AUD2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AUD2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_AAC1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AAC1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_AAC2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AAC2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_DAT1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_DAT1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_DAT2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_DAT2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_VID_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_VID_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_AUD1_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AUD1_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_AUD2_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AUD2_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_AAC1_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AAC1_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_AAC2_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_AAC2_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT3_PCR_JIT_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT3_PCR_JIT_ERR_Thresh", 0, IniFileName)

        ' Programme 4's flags, for the bytes &HE1 to &HE4 and &HFD.
        TR_ErrorSet_SET_MLT4_PMT_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_PMT_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_VID_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_VID_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AUD1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AUD1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AUD2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AUD2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AAC1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AAC1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AAC2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AAC2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_DAT1_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_DAT1_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_DAT2_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_DAT2_PID_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_PCR_PID_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_PCR_PID_ERR", 0, IniFileName)

        Dim SET_MLT4_PMT_PID_ERR_SET_MLT4_PID_ERR_SET_MLT4_PCR_PID_ERR_SET_MLT4_VID_PID_ERR_SET_MLT4_AUD1_PID_ERR_SET_MLT4_AUD2_PID_ERR_SET_MLT4_AAC1_PID_ERR_SET_MLT4_AAC2_PID_ERR_SET_MLT4_DAT1_PID_ERR As Integer
        Dim SET_MLT4_DAT2_PID_ERR_SET_MLT4_PID_ERR As Integer

        ' PID byte for 0x140000E1, with SET_PAT_ERR in bit 0.
        SET_MLT4_PMT_PID_ERR_SET_MLT4_PID_ERR_SET_MLT4_PCR_PID_ERR_SET_MLT4_VID_PID_ERR_SET_MLT4_AUD1_PID_ERR_SET_MLT4_AUD2_PID_ERR_SET_MLT4_AAC1_PID_ERR_SET_MLT4_AAC2_PID_ERR_SET_MLT4_DAT1_PID_ERR = _
                  TR_ErrorSet_SET_PAT_ERR + _
                  (TR_ErrorSet_SET_MLT4_PMT_PID_ERR * &H2) + _
                  (TR_ErrorSet_SET_MLT4_VID_PID_ERR * &H4) + _
                  (TR_ErrorSet_SET_MLT4_AUD1_PID_ERR * &H8) + _
                  (TR_ErrorSet_SET_MLT4_AUD2_PID_ERR * &H10) + _
                  (TR_ErrorSet_SET_MLT4_AAC1_PID_ERR * &H20) + _
                  (TR_ErrorSet_SET_MLT4_AAC2_PID_ERR * &H40) + _
                  (TR_ErrorSet_SET_MLT4_DAT1_PID_ERR * &H80)

        ' Byte for 0x140000E2.
        SET_MLT4_DAT2_PID_ERR_SET_MLT4_PID_ERR = (TR_ErrorSet_SET_MLT4_DAT2_PID_ERR) + _
                                                 (TR_ErrorSet_SET_MLT4_PCR_PID_ERR * &H20)

        ' Programme 4's CC flags.
        TR_ErrorSet_SET_MLT4_PMT_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_PMT_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_VID_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_VID_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AUD1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AUD1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AUD2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AUD2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AAC1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AAC1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AAC2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AAC2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_DAT1_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_DAT1_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_DAT2_CC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_DAT2_CC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_PMT_ERR2 = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_PMT_ERR2", 0, IniFileName)
        Dim SET_MLT4_PMT_CC_ERR_SET_MLT4_VID_CC_ERR_SET_MLT4_AUD1_CC_ERR_SET_MLT4_AUD2_CC_ERR_SET_MLT4_AAC1_CC_ERR_SET_MLT4_AAC2_CC_ERR_SET_MLT4_DAT1_CC_ERR As Integer
        Dim SET_MLT4_DAT2_CC_ERR_SET_MLT4_PMT_ERR2 As Integer

        ' Byte for 0x140000E3; bit 0 is sent as 0.
        SET_MLT4_PMT_CC_ERR_SET_MLT4_VID_CC_ERR_SET_MLT4_AUD1_CC_ERR_SET_MLT4_AUD2_CC_ERR_SET_MLT4_AAC1_CC_ERR_SET_MLT4_AAC2_CC_ERR_SET_MLT4_DAT1_CC_ERR = _
                     (TR_ErrorSet_SET_MLT4_PMT_CC_ERR * &H2) + _
                     (TR_ErrorSet_SET_MLT4_VID_CC_ERR * &H4) + _
                     (TR_ErrorSet_SET_MLT4_AUD1_CC_ERR * &H8) + _
                     (TR_ErrorSet_SET_MLT4_AUD2_CC_ERR * &H10) + _
                     (TR_ErrorSet_SET_MLT4_AAC1_CC_ERR * &H20) + _
                     (TR_ErrorSet_SET_MLT4_AAC2_CC_ERR * &H40) + _
                     (TR_ErrorSet_SET_MLT4_DAT1_CC_ERR * &H80)


        ' Byte for 0x140000E4.
        SET_MLT4_DAT2_CC_ERR_SET_MLT4_PMT_ERR2 = (TR_ErrorSet_SET_MLT4_DAT2_CC_ERR) + _
                                                 (TR_ErrorSet_SET_MLT4_PMT_ERR2 * &H80)

        ' Flags for the byte at 0x140000FD.
        TR_ErrorSet_SET_MLT4_PCR_JIT_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_PCR_JIT_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_PMT_CRC_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_PMT_CRC_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_VID_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_VID_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AUD1_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AUD1_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AUD2_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AUD2_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AAC1_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AAC1_PTS_ERR", 0, IniFileName)
        TR_ErrorSet_SET_MLT4_AAC2_PTS_ERR = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AAC2_PTS_ERR", 0, IniFileName)

        Dim SET_MLT4_PCR_JIT_ERR_SET_MLT4_PMT_CRC_ERR_SET_MLT4_VID_PTS_ERR_SET_MLT4_AUD1_PTS_ERR_SET_MLT4_AUD2_PTS_ERR_SET_MLT4_AAC1_PTS_ERR_SET_MLT4_AAC2_PTS_ERR As Integer
        ' Byte for 0x140000FD and 0x140001FD.
        SET_MLT4_PCR_JIT_ERR_SET_MLT4_PMT_CRC_ERR_SET_MLT4_VID_PTS_ERR_SET_MLT4_AUD1_PTS_ERR_SET_MLT4_AUD2_PTS_ERR_SET_MLT4_AAC1_PTS_ERR_SET_MLT4_AAC2_PTS_ERR = _
                              (TR_ErrorSet_SET_MLT4_PCR_JIT_ERR * &H1) + _
                              (TR_ErrorSet_SET_MLT4_PMT_CRC_ERR * &H2) + _
                              (TR_ErrorSet_SET_MLT4_VID_PTS_ERR * &H4) + _
                              (TR_ErrorSet_SET_MLT4_AUD1_PTS_ERR * &H8) + _
                              (TR_ErrorSet_SET_MLT4_AUD2_PTS_ERR * &H10) + _
                              (TR_ErrorSet_SET_MLT4_AAC1_PTS_ERR * &H20) + _
                              (TR_ErrorSet_SET_MLT4_AAC2_PTS_ERR * &H40)


        ' Sent whole to 0x1800111E through 0x1800113A.
        TR_ErrorSet_Thresh_SET_MLT4_PMT_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_PMT_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_PCR_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_PCR_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_VID_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_VID_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_AUD1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AUD1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_AUD2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AUD2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_AAC1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AAC1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_AAC2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AAC2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_DAT1_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_DAT1_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_DAT2_PID_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_DAT2_PID_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_VID_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_VID_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_AUD1_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AUD1_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_AUD2_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AUD2_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_AAC1_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AAC1_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_AAC2_PTS_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_AAC2_PTS_ERR_Thresh", 0, IniFileName)
        TR_ErrorSet_Thresh_SET_MLT4_PCR_JIT_ERR_Thresh = GetPrivateProfileInt("TR_ErrorSet", "SET_MLT4_PCR_JIT_ERR_Thresh", 0, IniFileName)

        ' Commands go out in twelve batches of at most ten lines, each sent as its own message
        ' with 200 ms after it. Row 0 registers (0x140000xx) come first. Row 1 registers
        ' (0x140001xx) follow with the same values, then the CS6 words (0x1800xxxx). A line moved
        ' between batches changes how many messages it takes, not its content.
        StrMsgList = New List(Of String)

        ' First batch, nine lines: row 0 STD bytes &H4 and &H5, programme 1's bytes &H1C to &H20,
        ' then the CRC and CC bytes at &H32 and &H34.
        StrMsg = "SETUP,0x14000004,0x" & Hex(SET_STD_SYNC_ERR_DEL_PKT_LOSS_DEL_SYNC_ERR_DEL_TS_ERR_DEL_CC_ERR_DEL_NULL_ONLY) & vbCrLf & _
                 "SETUP,0x14000005,0x" & Hex(SET_STD_PCR_JIT_ERR_PCR_ERR_PID_ERR_PTS_ERR_CAT_ERR_CRC_ERR_PMT_ERR2) & vbCrLf & _
                 "SETUP,0x1400001C,0x" & Hex(SET_MLT1_PMT_PID_ERR_SET_MLT1_PID_ERR_SET_MLT1_PCR_PID_ERR_SET_MLT1_VID_PID_ERR_SET_MLT1_AUD1_PID_ERR_SET_MLT1_AUD2_PID_ERR_SET_MLT1_AAC1_PID_ERR_SET_MLT1_AAC2_PID_ERR_SET_MLT1_DAT1_PID_ERR) & vbCrLf & _
                 "SETUP,0x1400001D,0x" & Hex(SET_MLT1_DAT2_PID_ERR_SET_MLT1_PID_ERR) & vbCrLf & _
                 "SETUP,0x1400001E,0x" & Hex(SET_PAT_CC_ERR_SET_MLT1_PMT_CC_ERR_SET_MLT1_VID_CC_ERR_SET_MLT1_AUD1_CC_ERR_SET_MLT1_AUD2_CC_ERR_SET_MLT1_AAC1_CC_ERR_SET_MLT1_AAC2_CC_ERR_SET_MLT1_DAT1_CC_ERR) & vbCrLf & _
                 "SETUP,0x1400001F,0x" & Hex(SET_MLT1_DAT2_CC_ERR_SET_MLT1_PMT_ERR2) & vbCrLf & _
                 "SETUP,0x14000020,0x" & Hex(SET_MLT1_PCR_JIT_ERR_SET_MLT1_PMT_CRC_ERR_SET_MLT1_VID_PTS_ERR_SET_MLT1_AUD1_PTS_ERR_SET_MLT1_AUD2_PTS_ERR_SET_MLT1_AAC1_PTS_ERR_SET_MLT1_AAC2_PTS_ERR) & vbCrLf & _
                 "SETUP,0x14000032,0x" & Hex(SET_SDT_CRC_ERR_SET_BAT_CRC_ERR_SET_EIT_CRC_ERR_SET_CAT_CRC_ERR_SET_NIT_CRC_ERR_SET_PAT_CRC_ERR) & vbCrLf & _
                 "SETUP,0x14000034,0x" & Hex(SET_SDT_CC_ERR_SET_BAT_CC_ERR_SET_EIT_CC_ERR_SET_CAT_CC_ERR_SET_NIT_CC_ERR) & vbCrLf
        ' The list keeps insertion order, which is the order in which the batches are sent.
        StrMsgList.Add(StrMsg)

        ' Second batch, ten lines: the null-only threshold pair, programme 2's five bytes and
        ' programme 3's first three.
        StrMsg = "SETUP,0x14000074,0x" & Hex(TR_ErrorSet_SET_STD_NULL_ONLY_Thresh_L) & vbCrLf & _
                 "SETUP,0x14000075,0x" & Hex(TR_ErrorSet_SET_STD_NULL_ONLY_Thresh_H) & vbCrLf & _
                 "SETUP,0x140000A1,0x" & Hex(SET_MLT2_PMT_PID_ERR_SET_MLT2_PID_ERR_SET_MLT2_PCR_PID_ERR_SET_MLT2_VID_PID_ERR_SET_MLT2_AUD1_PID_ERR_SET_MLT2_AUD2_PID_ERR_SET_MLT2_AAC1_PID_ERR_SET_MLT2_AAC2_PID_ERR_SET_MLT2_DAT1_PID_ERR) & vbCrLf & _
                 "SETUP,0x140000A2,0x" & Hex(SET_MLT2_DAT2_PID_ERR_SET_MLT2_PID_ERR) & vbCrLf & _
                 "SETUP,0x140000A3,0x" & Hex(SET_MLT2_PMT_CC_ERR_SET_MLT2_VID_CC_ERR_SET_MLT2_AUD1_CC_ERR_SET_MLT2_AUD2_CC_ERR_SET_MLT2_AAC1_CC_ERR_SET_MLT2_AAC2_CC_ERR_SET_MLT2_DAT1_CC_ERR) & vbCrLf & _
                 "SETUP,0x140000A4,0x" & Hex(SET_MLT2_DAT2_CC_ERR_SET_MLT2_PMT_ERR2) & vbCrLf & _
                 "SETUP,0x140000A5,0x" & Hex(SET_MLT2_PCR_JIT_ERR_SET_MLT2_PMT_CRC_ERR_SET_MLT2_VID_PTS_ERR_SET_MLT2_AUD1_PTS_ERR_SET_MLT2_AUD2_PTS_ERR_SET_MLT2_AAC1_PTS_ERR_SET_MLT2_AAC2_PTS_ERR) & vbCrLf & _
                 "SETUP,0x140000C1,0x" & Hex(SET_MLT3_PMT_PID_ERR_SET_MLT3_PID_ERR_SET_MLT3_PCR_PID_ERR_SET_MLT3_VID_PID_ERR_SET_MLT3_AUD1_PID_ERR_SET_MLT3_AUD2_PID_ERR_SET_MLT3_AAC1_PID_ERR_SET_MLT3_AAC2_PID_ERR_SET_MLT3_DAT1_PID_ERR) & vbCrLf & _
                 "SETUP,0x140000C2,0x" & Hex(SET_MLT3_DAT2_PID_ERR_SET_MLT3_PID_ERR) & vbCrLf & _
                 "SETUP,0x140000C3,0x" & Hex(SET_MLT3_PMT_CC_ERR_SET_MLT3_VID_CC_ERR_SET_MLT3_AUD1_CC_ERR_SET_MLT3_AUD2_CC_ERR_SET_MLT3_AAC1_CC_ERR_SET_MLT3_AAC2_CC_ERR_SET_MLT3_DAT1_CC_ERR) & vbCrLf
        StrMsgList.Add(StrMsg)

        ' Third batch, seven lines: the rest of programme 3 and all of programme 4, ending at
        ' &HFD.
        StrMsg = "SETUP,0x140000C4,0x" & Hex(SET_MLT3_DAT2_CC_ERR_SET_MLT3_PMT_ERR2) & vbCrLf & _
                 "SETUP,0x140000C5,0x" & Hex(SET_MLT3_PCR_JIT_ERR_SET_MLT3_PMT_CRC_ERR_SET_MLT3_VID_PTS_ERR_SET_MLT3_AUD1_PTS_ERR_SET_MLT3_AUD2_PTS_ERR_SET_MLT3_AAC1_PTS_ERR_SET_MLT3_AAC2_PTS_ERR) & vbCrLf & _
                 "SETUP,0x140000E1,0x" & Hex(SET_MLT4_PMT_PID_ERR_SET_MLT4_PID_ERR_SET_MLT4_PCR_PID_ERR_SET_MLT4_VID_PID_ERR_SET_MLT4_AUD1_PID_ERR_SET_MLT4_AUD2_PID_ERR_SET_MLT4_AAC1_PID_ERR_SET_MLT4_AAC2_PID_ERR_SET_MLT4_DAT1_PID_ERR) & vbCrLf & _
                 "SETUP,0x140000E2,0x" & Hex(SET_MLT4_DAT2_PID_ERR_SET_MLT4_PID_ERR) & vbCrLf & _
                 "SETUP,0x140000E3,0x" & Hex(SET_MLT4_PMT_CC_ERR_SET_MLT4_VID_CC_ERR_SET_MLT4_AUD1_CC_ERR_SET_MLT4_AUD2_CC_ERR_SET_MLT4_AAC1_CC_ERR_SET_MLT4_AAC2_CC_ERR_SET_MLT4_DAT1_CC_ERR) & vbCrLf & _
                 "SETUP,0x140000E4,0x" & Hex(SET_MLT4_DAT2_CC_ERR_SET_MLT4_PMT_ERR2) & vbCrLf & _
                 "SETUP,0x140000FD,0x" & Hex(SET_MLT4_PCR_JIT_ERR_SET_MLT4_PMT_CRC_ERR_SET_MLT4_VID_PTS_ERR_SET_MLT4_AUD1_PTS_ERR_SET_MLT4_AUD2_PTS_ERR_SET_MLT4_AAC1_PTS_ERR_SET_MLT4_AAC2_PTS_ERR) & vbCrLf
        StrMsgList.Add(StrMsg)

        ' Fourth batch: the first batch's nine lines repeated for row 1 at 0x140001xx, plus the
        ' low threshold byte.
        StrMsg = "SETUP,0x14000104,0x" & Hex(SET_STD_SYNC_ERR_DEL_PKT_LOSS_DEL_SYNC_ERR_DEL_TS_ERR_DEL_CC_ERR_DEL_NULL_ONLY) & vbCrLf & _
                 "SETUP,0x14000105,0x" & Hex(SET_STD_PCR_JIT_ERR_PCR_ERR_PID_ERR_PTS_ERR_CAT_ERR_CRC_ERR_PMT_ERR2) & vbCrLf & _
                 "SETUP,0x1400011C,0x" & Hex(SET_MLT1_PMT_PID_ERR_SET_MLT1_PID_ERR_SET_MLT1_PCR_PID_ERR_SET_MLT1_VID_PID_ERR_SET_MLT1_AUD1_PID_ERR_SET_MLT1_AUD2_PID_ERR_SET_MLT1_AAC1_PID_ERR_SET_MLT1_AAC2_PID_ERR_SET_MLT1_DAT1_PID_ERR) & vbCrLf & _
                 "SETUP,0x1400011D,0x" & Hex(SET_MLT1_DAT2_PID_ERR_SET_MLT1_PID_ERR) & vbCrLf & _
                 "SETUP,0x1400011E,0x" & Hex(SET_PAT_CC_ERR_SET_MLT1_PMT_CC_ERR_SET_MLT1_VID_CC_ERR_SET_MLT1_AUD1_CC_ERR_SET_MLT1_AUD2_CC_ERR_SET_MLT1_AAC1_CC_ERR_SET_MLT1_AAC2_CC_ERR_SET_MLT1_DAT1_CC_ERR) & vbCrLf & _
                 "SETUP,0x1400011F,0x" & Hex(SET_MLT1_DAT2_CC_ERR_SET_MLT1_PMT_ERR2) & vbCrLf & _
                 "SETUP,0x14000120,0x" & Hex(SET_MLT1_PCR_JIT_ERR_SET_MLT1_PMT_CRC_ERR_SET_MLT1_VID_PTS_ERR_SET_MLT1_AUD1_PTS_ERR_SET_MLT1_AUD2_PTS_ERR_SET_MLT1_AAC1_PTS_ERR_SET_MLT1_AAC2_PTS_ERR) & vbCrLf & _
                 "SETUP,0x14000132,0x" & Hex(SET_SDT_CRC_ERR_SET_BAT_CRC_ERR_SET_EIT_CRC_ERR_SET_CAT_CRC_ERR_SET_NIT_CRC_ERR_SET_PAT_CRC_ERR) & vbCrLf & _
                 "SETUP,0x14000134,0x" & Hex(SET_SDT_CC_ERR_SET_BAT_CC_ERR_SET_EIT_CC_ERR_SET_CAT_CC_ERR_SET_NIT_CC_ERR) & vbCrLf & _
                 "SETUP,0x14000174,0x" & Hex(TR_ErrorSet_SET_STD_NULL_ONLY_Thresh_L) & vbCrLf
        StrMsgList.Add(StrMsg)

        ' Fifth batch, ten lines: the high threshold byte, row 1 programme 2 and the first three
        ' bytes of row 1 programme 3.
        StrMsg = "SETUP,0x14000175,0x" & Hex(TR_ErrorSet_SET_STD_NULL_ONLY_Thresh_H) & vbCrLf & _
                 "SETUP,0x140001A1,0x" & Hex(SET_MLT2_PMT_PID_ERR_SET_MLT2_PID_ERR_SET_MLT2_PCR_PID_ERR_SET_MLT2_VID_PID_ERR_SET_MLT2_AUD1_PID_ERR_SET_MLT2_AUD2_PID_ERR_SET_MLT2_AAC1_PID_ERR_SET_MLT2_AAC2_PID_ERR_SET_MLT2_DAT1_PID_ERR) & vbCrLf & _
                 "SETUP,0x140001A2,0x" & Hex(SET_MLT2_DAT2_PID_ERR_SET_MLT2_PID_ERR) & vbCrLf & _
                 "SETUP,0x140001A3,0x" & Hex(SET_MLT2_PMT_CC_ERR_SET_MLT2_VID_CC_ERR_SET_MLT2_AUD1_CC_ERR_SET_MLT2_AUD2_CC_ERR_SET_MLT2_AAC1_CC_ERR_SET_MLT2_AAC2_CC_ERR_SET_MLT2_DAT1_CC_ERR) & vbCrLf & _
                 "SETUP,0x140001A4,0x" & Hex(SET_MLT2_DAT2_CC_ERR_SET_MLT2_PMT_ERR2) & vbCrLf & _
                 "SETUP,0x140001A5,0x" & Hex(SET_MLT2_PCR_JIT_ERR_SET_MLT2_PMT_CRC_ERR_SET_MLT2_VID_PTS_ERR_SET_MLT2_AUD1_PTS_ERR_SET_MLT2_AUD2_PTS_ERR_SET_MLT2_AAC1_PTS_ERR_SET_MLT2_AAC2_PTS_ERR) & vbCrLf & _
                 "SETUP,0x140001C1,0x" & Hex(SET_MLT3_PMT_PID_ERR_SET_MLT3_PID_ERR_SET_MLT3_PCR_PID_ERR_SET_MLT3_VID_PID_ERR_SET_MLT3_AUD1_PID_ERR_SET_MLT3_AUD2_PID_ERR_SET_MLT3_AAC1_PID_ERR_SET_MLT3_AAC2_PID_ERR_SET_MLT3_DAT1_PID_ERR) & vbCrLf & _
                 "SETUP,0x140001C2,0x" & Hex(SET_MLT3_DAT2_PID_ERR_SET_MLT3_PID_ERR) & vbCrLf & _
                 "SETUP,0x140001C3,0x" & Hex(SET_MLT3_PMT_CC_ERR_SET_MLT3_VID_CC_ERR_SET_MLT3_AUD1_CC_ERR_SET_MLT3_AUD2_CC_ERR_SET_MLT3_AAC1_CC_ERR_SET_MLT3_AAC2_CC_ERR_SET_MLT3_DAT1_CC_ERR) & vbCrLf & _
                 "SETUP,0x140001C4,0x" & Hex(SET_MLT3_DAT2_CC_ERR_SET_MLT3_PMT_ERR2) & vbCrLf
        StrMsgList.Add(StrMsg)

        ' Sixth batch, six lines: the rest of row 1, ending at 0x140001FD; after it every row 1
        ' register has been sent the same value as row 0.
        StrMsg = "SETUP,0x140001C5,0x" & Hex(SET_MLT3_PCR_JIT_ERR_SET_MLT3_PMT_CRC_ERR_SET_MLT3_VID_PTS_ERR_SET_MLT3_AUD1_PTS_ERR_SET_MLT3_AUD2_PTS_ERR_SET_MLT3_AAC1_PTS_ERR_SET_MLT3_AAC2_PTS_ERR) & vbCrLf & _
                 "SETUP,0x140001E1,0x" & Hex(SET_MLT4_PMT_PID_ERR_SET_MLT4_PID_ERR_SET_MLT4_PCR_PID_ERR_SET_MLT4_VID_PID_ERR_SET_MLT4_AUD1_PID_ERR_SET_MLT4_AUD2_PID_ERR_SET_MLT4_AAC1_PID_ERR_SET_MLT4_AAC2_PID_ERR_SET_MLT4_DAT1_PID_ERR) & vbCrLf & _
                 "SETUP,0x140001E2,0x" & Hex(SET_MLT4_DAT2_PID_ERR_SET_MLT4_PID_ERR) & vbCrLf & _
                 "SETUP,0x140001E3,0x" & Hex(SET_MLT4_PMT_CC_ERR_SET_MLT4_VID_CC_ERR_SET_MLT4_AUD1_CC_ERR_SET_MLT4_AUD2_CC_ERR_SET_MLT4_AAC1_CC_ERR_SET_MLT4_AAC2_CC_ERR_SET_MLT4_DAT1_CC_ERR) & vbCrLf & _
                 "SETUP,0x140001E4,0x" & Hex(SET_MLT4_DAT2_CC_ERR_SET_MLT4_PMT_ERR2) & vbCrLf & _
                 "SETUP,0x140001FD,0x" & Hex(SET_MLT4_PCR_JIT_ERR_SET_MLT4_PMT_CRC_ERR_SET_MLT4_VID_PTS_ERR_SET_MLT4_AUD1_PTS_ERR_SET_MLT4_AUD2_PTS_ERR_SET_MLT4_AAC1_PTS_ERR_SET_MLT4_AAC2_PTS_ERR) & vbCrLf
        ' The batch built next starts the CS6 words: the USER PID words at 0x18001028 to
        ' 0x18001032, then the PAT and USER thresholds.
        StrMsgList.Add(StrMsg)

        ' Addresses step by 2 because each CS6 entry is one 16-bit word, at 0x18001000 + 2 *
        ' entry; USER1 PID low (entry &H14) is 0x18001028. Thresholds are sent whole, with no byte
        ' split. Hex adds no leading zeros, so 5 becomes 0x5, and a negative Integer becomes eight
        ' hex digits.
        StrMsg = "SETUP,0x18001028,0x" & Hex(SET_USER1_PID_L) & vbCrLf & _
                 "SETUP,0x1800102A,0x" & Hex(SET_USER1_PID_H_SET_USER1_Use_SET_USER1_CC_ERR_SET_USER1_PID_ERR) & vbCrLf & _
                 "SETUP,0x1800102C,0x" & Hex(SET_USER2_PID_L) & vbCrLf & _
                 "SETUP,0x1800102E,0x" & Hex(SET_USER2_PID_H_SET_USER2_Use_SET_USER2_CC_ERR_SET_USER2_PID_ERR) & vbCrLf & _
                 "SETUP,0x18001030,0x" & Hex(SET_USER3_PID_L) & vbCrLf & _
                 "SETUP,0x18001032,0x" & Hex(SET_USER3_PID_H_SET_USER3_Use_SET_USER3_CC_ERR_SET_USER3_PID_ERR) & vbCrLf & _
                 "SETUP,0x180010A0,0x" & Hex(TR_ErrorSet_Thresh_SET_PAT_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010AC,0x" & Hex(TR_ErrorSet_Thresh_SET_USER1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010AE,0x" & Hex(TR_ErrorSet_Thresh_SET_USER2_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010B0,0x" & Hex(TR_ErrorSet_Thresh_SET_USER3_PID_ERR_Thresh) & vbCrLf
        StrMsgList.Add(StrMsg)

        ' Eighth batch: programme 1 thresholds from PMT PID at 0x180010B2 to VID PTS at
        ' 0x180010C4.
        StrMsg = "SETUP,0x180010B2,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_PMT_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010B4,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_PCR_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010B6,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_VID_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010B8,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_AUD1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010BA,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_AUD2_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010BC,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_AAC1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010BE,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_AAC2_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010C0,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_DAT1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010C2,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_DAT2_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010C4,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_VID_PTS_ERR_Thresh) & vbCrLf
        StrMsgList.Add(StrMsg)

        ' Ninth batch: the rest of programme 1, up to 0x180010CE, then programme 2 from
        ' 0x180010D6.
        StrMsg = "SETUP,0x180010C6,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_AUD1_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010C8,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_AUD2_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010CA,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_AAC1_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010CC,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_AAC2_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010CE,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT1_PCR_JIT_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010D6,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_PMT_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010D8,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_PCR_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010DA,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_VID_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010DC,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_AUD1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010DE,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_AUD2_PID_ERR_Thresh) & vbCrLf
        StrMsgList.Add(StrMsg)

        ' Tenth batch: the rest of programme 2, ending at 0x180010F2.
        StrMsg = "SETUP,0x180010E0,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_AAC1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010E2,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_AAC2_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010E4,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_DAT1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010E6,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_DAT2_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010E8,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_VID_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010EA,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_AUD1_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010EC,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_AUD2_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010EE,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_AAC1_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010F0,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_AAC2_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010F2,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT2_PCR_JIT_ERR_Thresh) & vbCrLf
        StrMsgList.Add(StrMsg)

        ' Eleventh batch: programme 3 from 0x180010FA.
        StrMsg = "SETUP,0x180010FA,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_PMT_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010FC,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_PCR_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x180010FE,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_VID_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001100,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_AUD1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001102,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_AUD2_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001104,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_AAC1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001106,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_AAC2_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001108,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_DAT1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x1800110A,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_DAT2_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x1800110C,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_VID_PTS_ERR_Thresh) & vbCrLf
        StrMsgList.Add(StrMsg)

        ' Twelfth batch: the rest of programme 3, then programme 4 from 0x1800111E.
        StrMsg = "SETUP,0x1800110E,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_AUD1_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001110,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_AUD2_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001112,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_AAC1_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001114,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_AAC2_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001116,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT3_PCR_JIT_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x1800111E,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_PMT_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001120,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_PCR_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001122,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_VID_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001124,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_AUD1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001126,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_AUD2_PID_ERR_Thresh) & vbCrLf
        StrMsgList.Add(StrMsg)

        ' Thirteenth and last batch: the rest of programme 4, ending at 0x1800113A. With thirteen
        ' list entries and a 200 ms pause after each, the loop below sleeps 2.6 s in total.
        StrMsg = "SETUP,0x18001128,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_AAC1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x1800112A,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_AAC2_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x1800112C,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_DAT1_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x1800112E,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_DAT2_PID_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001130,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_VID_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001132,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_AUD1_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001134,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_AUD2_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001136,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_AAC1_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x18001138,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_AAC2_PTS_ERR_Thresh) & vbCrLf & _
                 "SETUP,0x1800113A,0x" & Hex(TR_ErrorSet_Thresh_SET_MLT4_PCR_JIT_ERR_Thresh) & vbCrLf
        StrMsgList.Add(StrMsg)

        ' The 200 ms pause also follows the last batch, so the twelve batches take at least 2.4 s.
        For Each MsgStr As String In StrMsgList
            ' Each list entry is sent as its own message, in the order it was added.
            SendStringDataMain(MsgStr, WindowName)
            Thread.Sleep(200)
        Next

    End Sub

End Module
