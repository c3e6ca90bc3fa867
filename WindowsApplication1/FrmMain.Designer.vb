Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Main_IP As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_ErrSetup As System.Windows.Forms.Button
    Friend WithEvents Btn_SNMP As System.Windows.Forms.Button
    Friend WithEvents Grpb_Input1 As System.Windows.Forms.GroupBox
    Friend WithEvents TimerServerStart As System.Windows.Forms.Timer
    Friend WithEvents Polling_Timer As System.Windows.Forms.Timer
    Friend WithEvents Lbl_Main_Connect As System.Windows.Forms.Label
    Friend WithEvents Btn_Ethernet As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Grpb_Main As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_AlarmLED As System.Windows.Forms.Label
    Friend WithEvents Lbl_Date As System.Windows.Forms.Label
    Friend WithEvents Lbl_Time As System.Windows.Forms.Label
    Friend WithEvents Btn_Mode As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Btn_GPI As System.Windows.Forms.Button
    Friend WithEvents GrpLogMenu As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_Log_Clear As System.Windows.Forms.Button
    Friend WithEvents Btn_Log_Start As System.Windows.Forms.Button
    Friend WithEvents Btn_LogSet As System.Windows.Forms.Button
    Friend WithEvents Btn_Expert As System.Windows.Forms.Button
    Friend WithEvents Btn_Time As System.Windows.Forms.Button
    Friend WithEvents Btn_Setup As System.Windows.Forms.Button
    Friend WithEvents Lbl_Week As System.Windows.Forms.Label
    Friend WithEvents Btn_Log_Stop As System.Windows.Forms.Button
    Friend WithEvents Btn_DIR As System.Windows.Forms.Button
    Friend WithEvents Txt_Log_SaveFolder As System.Windows.Forms.Label
    Friend WithEvents Chk_AutoScroll As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_LogMode As System.Windows.Forms.Label
    Friend WithEvents Lbl_DelayDiffer As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn_Log_SAVE As System.Windows.Forms.Button
    Friend WithEvents Lbl_LED_AutoSave As System.Windows.Forms.Label
    Friend WithEvents Btn_OutErrClr As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lbl_ErrCount As System.Windows.Forms.Label
    Friend WithEvents Pnl_SettingMenu As System.Windows.Forms.Panel
    Friend WithEvents Pnl_LogMenu As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BypassTimer1 As System.Windows.Forms.Timer
    Friend WithEvents IN1_DlyAdjTimer As System.Windows.Forms.Timer
    Friend WithEvents IN2_DlyAdjTimer As System.Windows.Forms.Timer
    Friend WithEvents IN1_BP_BlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents BypassTimer2 As System.Windows.Forms.Timer
    Friend WithEvents IN2_BP_BlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents MarkerCheckTimer As System.Windows.Forms.Timer
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents AlarmBlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents Lbl_DlyDetect As System.Windows.Forms.Label
    Friend WithEvents Lbl_DlyMode As System.Windows.Forms.Label
    Friend WithEvents Lbl_Reference As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_SystemLock As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Btn_IN1 As System.Windows.Forms.Button
    Friend WithEvents Btn_IN2 As System.Windows.Forms.Button
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Grpb_Input2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents IN2_Lbl_II_LTC As System.Windows.Forms.Label
    Friend WithEvents IN2_Lbl_II_VITC As System.Windows.Forms.Label
    Friend WithEvents IN2_Lbl_II_AudioGrp4 As System.Windows.Forms.Label
    Friend WithEvents IN2_Lbl_II_AudioGrp3 As System.Windows.Forms.Label
    Friend WithEvents IN2_Lbl_II_AudioGrp2 As System.Windows.Forms.Label
    Friend WithEvents IN2_Lbl_II_AudioGrp1 As System.Windows.Forms.Label
    Friend WithEvents IN2_Lbl_II_VideoFromat As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents IN2_Lbl_AudioMuteError As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents IN2_Nud_MemoryPosition As System.Windows.Forms.NumericUpDown
    Friend WithEvents IN2_Lbl_MemPosition As System.Windows.Forms.Label
    Friend WithEvents IN2_Lbl_AudioCSParityError As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_NoEmbeddedAudio As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_BlackError As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_ColorDetectionError As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_NoSync As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_FreezeError As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_VideoCRCError As System.Windows.Forms.Label
    Friend WithEvents Lbl_SystemFormat As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Lbl_AudioMode As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Indicator_SystemLock As System.Windows.Forms.Label
    Friend WithEvents Lbl_Indicator_IN2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Indicator_IN1 As System.Windows.Forms.Label
    Friend WithEvents Timer_InputButtons_Blink As System.Windows.Forms.Timer
    Friend WithEvents PnlLogMenu2 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Log_Download As System.Windows.Forms.Button
    Friend WithEvents Btn_Log_Open As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Btn_Version As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents IN1_Led_NoSync As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_VideoCRCError As System.Windows.Forms.Label
    Friend WithEvents IN1_Lbl_AudioMuteError As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_FreezeError As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_ColorDetectionError As System.Windows.Forms.Label
    Friend WithEvents IN1_Lbl_AudioCSParityError As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_BlackError As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_NoEmbeddedAudio As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents IN1_Lbl_MemPosition As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents IN1_Lbl_II_LTC As System.Windows.Forms.Label
    Friend WithEvents IN1_Lbl_II_VITC As System.Windows.Forms.Label
    Friend WithEvents IN1_Lbl_II_AudioGrp4 As System.Windows.Forms.Label
    Friend WithEvents IN1_Lbl_II_AudioGrp3 As System.Windows.Forms.Label
    Friend WithEvents IN1_Lbl_II_AudioGrp2 As System.Windows.Forms.Label
    Friend WithEvents IN1_Lbl_II_AudioGrp1 As System.Windows.Forms.Label
    Friend WithEvents IN1_Lbl_II_VideoFromat As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents IN1_Nud_MemoryPosition As System.Windows.Forms.NumericUpDown
    Friend WithEvents MemoryPositionError1 As System.Windows.Forms.Label
    Friend WithEvents MemoryPositionError2 As System.Windows.Forms.Label
    Friend WithEvents MachineName As System.Windows.Forms.Label
    Friend WithEvents Btn_PanelLock As System.Windows.Forms.Button
    Friend WithEvents PnlDelayTime1 As System.Windows.Forms.Panel
    Friend WithEvents PnlDelayTime2 As System.Windows.Forms.Panel
    Friend WithEvents lbl_In1_DelayTimeMask As System.Windows.Forms.Label
    Friend WithEvents lbl_In2_DelayTimeMask As System.Windows.Forms.Label
    Friend WithEvents Lbl_Indicator_SeamlessSwitch As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Indicator_DelayMatch As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Timer_Blink_DelayMatch As System.Windows.Forms.Timer
    Friend WithEvents Btn_system As System.Windows.Forms.Button

    Private ecUni As System.Text.Encoding = System.Text.Encoding.GetEncoding("utf-16")
    Private ecSjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift-jis")
    Private client As System.Net.Sockets.TcpClient = Nothing
    Private threadClient As System.Threading.Thread = Nothing
    Private LLOG_DATA(Buffer_Len) As Byte
    Private DownloadedSize As Integer
    Private CSVDownloadFileName As String
    Private Enabled_IN1_Nud_MemoryPosition As Boolean = True
    Private Enabled_IN2_Nud_MemoryPosition As Boolean = True
    Private AfterBypassMode As Boolean = False
    Private timerDelegate As System.Threading.TimerCallback = New System.Threading.TimerCallback(AddressOf MyClock)
    Private timer As System.Threading.Timer = New System.Threading.Timer(timerDelegate, Nothing, 0, 50)
    Private Const Buffer_Len As Integer = 48016
    Private connect_count As Long
    Private mutexForFileMap As System.Threading.Mutex
    Private fileMap As IntPtr
    Private mapData As IntPtr
    Private Const WM_NEW_DAT As Integer = &H8000
    Private SameTimeCounter As Integer = 0
    Private PreviousHour As Integer = 0
    Private PreviousMinute As Integer = 0
    Private PreviousSecond As Integer = 0
    Private InvalidDataCount As Integer = 0
    Private InvalidModuleType As Boolean = False
    Private InDownloading As Boolean = False
    Private IN1_Detail_Name() As System.Windows.Forms.Label
    Private IN1_Detail_Para() As System.Windows.Forms.Label
    Private IN2_Detail_Name() As System.Windows.Forms.Label
    Private IN2_Detail_Para() As System.Windows.Forms.Label
    Public OpeningLog As Boolean = False
    Private Counter_DelayMatch As Integer

End Class
