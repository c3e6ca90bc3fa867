Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.MachineName = New System.Windows.Forms.Label
        Me.Lbl_Main_Connect = New System.Windows.Forms.Label
        Me.Lbl_Main_IP = New System.Windows.Forms.Label
        Me.Btn_Ethernet = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Pnl_SettingMenu = New System.Windows.Forms.Panel
        Me.Btn_system = New System.Windows.Forms.Button
        Me.Btn_Version = New System.Windows.Forms.Button
        Me.Btn_Time = New System.Windows.Forms.Button
        Me.Btn_Setup = New System.Windows.Forms.Button
        Me.Btn_GPI = New System.Windows.Forms.Button
        Me.Btn_ErrSetup = New System.Windows.Forms.Button
        Me.Btn_SNMP = New System.Windows.Forms.Button
        Me.Grpb_Input1 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.IN1_Led_NoSync = New System.Windows.Forms.Label
        Me.IN1_Led_VideoCRCError = New System.Windows.Forms.Label
        Me.IN1_Lbl_AudioMuteError = New System.Windows.Forms.Label
        Me.IN1_Led_FreezeError = New System.Windows.Forms.Label
        Me.IN1_Led_ColorDetectionError = New System.Windows.Forms.Label
        Me.IN1_Lbl_AudioCSParityError = New System.Windows.Forms.Label
        Me.IN1_Led_BlackError = New System.Windows.Forms.Label
        Me.IN1_Led_NoEmbeddedAudio = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.PnlDelayTime1 = New System.Windows.Forms.Panel
        Me.lbl_In1_DelayTimeMask = New System.Windows.Forms.Label
        Me.IN1_Nud_MemoryPosition = New System.Windows.Forms.NumericUpDown
        Me.MemoryPositionError1 = New System.Windows.Forms.Label
        Me.IN1_Lbl_MemPosition = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.IN1_Lbl_II_LTC = New System.Windows.Forms.Label
        Me.IN1_Lbl_II_VITC = New System.Windows.Forms.Label
        Me.IN1_Lbl_II_AudioGrp4 = New System.Windows.Forms.Label
        Me.IN1_Lbl_II_AudioGrp3 = New System.Windows.Forms.Label
        Me.IN1_Lbl_II_AudioGrp2 = New System.Windows.Forms.Label
        Me.IN1_Lbl_II_AudioGrp1 = New System.Windows.Forms.Label
        Me.IN1_Lbl_II_VideoFromat = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TimerServerStart = New System.Windows.Forms.Timer(Me.components)
        Me.Polling_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Lbl_Week = New System.Windows.Forms.Label
        Me.Lbl_Date = New System.Windows.Forms.Label
        Me.Lbl_Time = New System.Windows.Forms.Label
        Me.Grpb_Main = New System.Windows.Forms.GroupBox
        Me.Lbl_Indicator_SeamlessSwitch = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Lbl_Indicator_DelayMatch = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Btn_PanelLock = New System.Windows.Forms.Button
        Me.Lbl_Indicator_IN2 = New System.Windows.Forms.Label
        Me.Lbl_Indicator_IN1 = New System.Windows.Forms.Label
        Me.Lbl_Indicator_SystemLock = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lbl_DelayDiffer = New System.Windows.Forms.Label
        Me.Btn_IN1 = New System.Windows.Forms.Button
        Me.Btn_IN2 = New System.Windows.Forms.Button
        Me.Btn_Mode = New System.Windows.Forms.Button
        Me.lbl_SystemLock = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Btn_OutErrClr = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Lbl_ErrCount = New System.Windows.Forms.Label
        Me.Lbl_AlarmLED = New System.Windows.Forms.Label
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Lbl_DlyDetect = New System.Windows.Forms.Label
        Me.Lbl_DlyMode = New System.Windows.Forms.Label
        Me.Lbl_Reference = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GrpLogMenu = New System.Windows.Forms.GroupBox
        Me.PnlLogMenu2 = New System.Windows.Forms.Panel
        Me.Btn_Log_Download = New System.Windows.Forms.Button
        Me.Pnl_LogMenu = New System.Windows.Forms.Panel
        Me.Btn_Log_SAVE = New System.Windows.Forms.Button
        Me.Btn_Log_Open = New System.Windows.Forms.Button
        Me.Btn_Log_Start = New System.Windows.Forms.Button
        Me.Btn_Log_Clear = New System.Windows.Forms.Button
        Me.Btn_Log_Stop = New System.Windows.Forms.Button
        Me.Lbl_LED_AutoSave = New System.Windows.Forms.Label
        Me.Lbl_LogMode = New System.Windows.Forms.Label
        Me.Chk_AutoScroll = New System.Windows.Forms.CheckBox
        Me.Btn_DIR = New System.Windows.Forms.Button
        Me.Txt_Log_SaveFolder = New System.Windows.Forms.Label
        Me.Btn_LogSet = New System.Windows.Forms.Button
        Me.Btn_Expert = New System.Windows.Forms.Button
        Me.BypassTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.IN1_DlyAdjTimer = New System.Windows.Forms.Timer(Me.components)
        Me.IN2_DlyAdjTimer = New System.Windows.Forms.Timer(Me.components)
        Me.IN1_BP_BlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BypassTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.IN2_BP_BlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MarkerCheckTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.AlarmBlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Grpb_Input2 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.IN2_Lbl_II_LTC = New System.Windows.Forms.Label
        Me.IN2_Lbl_II_VITC = New System.Windows.Forms.Label
        Me.IN2_Lbl_II_AudioGrp4 = New System.Windows.Forms.Label
        Me.IN2_Lbl_II_AudioGrp3 = New System.Windows.Forms.Label
        Me.IN2_Lbl_II_AudioGrp2 = New System.Windows.Forms.Label
        Me.IN2_Lbl_II_AudioGrp1 = New System.Windows.Forms.Label
        Me.IN2_Lbl_II_VideoFromat = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.IN2_Lbl_AudioMuteError = New System.Windows.Forms.Label
        Me.IN2_Lbl_AudioCSParityError = New System.Windows.Forms.Label
        Me.IN2_Led_NoEmbeddedAudio = New System.Windows.Forms.Label
        Me.IN2_Led_BlackError = New System.Windows.Forms.Label
        Me.IN2_Led_ColorDetectionError = New System.Windows.Forms.Label
        Me.IN2_Led_NoSync = New System.Windows.Forms.Label
        Me.IN2_Led_FreezeError = New System.Windows.Forms.Label
        Me.IN2_Led_VideoCRCError = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.PnlDelayTime2 = New System.Windows.Forms.Panel
        Me.lbl_In2_DelayTimeMask = New System.Windows.Forms.Label
        Me.IN2_Nud_MemoryPosition = New System.Windows.Forms.NumericUpDown
        Me.MemoryPositionError2 = New System.Windows.Forms.Label
        Me.IN2_Lbl_MemPosition = New System.Windows.Forms.Label
        Me.Lbl_SystemFormat = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Lbl_AudioMode = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Timer_InputButtons_Blink = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer_Blink_DelayMatch = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Pnl_SettingMenu.SuspendLayout()
        Me.Grpb_Input1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.PnlDelayTime1.SuspendLayout()
        CType(Me.IN1_Nud_MemoryPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        Me.Grpb_Main.SuspendLayout()
        Me.GrpLogMenu.SuspendLayout()
        Me.PnlLogMenu2.SuspendLayout()
        Me.Pnl_LogMenu.SuspendLayout()
        Me.Grpb_Input2.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.PnlDelayTime2.SuspendLayout()
        CType(Me.IN2_Nud_MemoryPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.MachineName)
        Me.GroupBox5.Controls.Add(Me.Lbl_Main_Connect)
        Me.GroupBox5.Controls.Add(Me.Lbl_Main_IP)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Location = New System.Drawing.Point(479, 619)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(147, 70)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Connect Info"
        '
        'MachineName
        '
        Me.MachineName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MachineName.ForeColor = System.Drawing.Color.White
        Me.MachineName.Location = New System.Drawing.Point(36, 13)
        Me.MachineName.Name = "MachineName"
        Me.MachineName.Size = New System.Drawing.Size(105, 35)
        Me.MachineName.TabIndex = 9
        Me.MachineName.Text = "SDI Name(Frame Name)"
        Me.MachineName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Main_Connect
        '
        Me.Lbl_Main_Connect.BackColor = System.Drawing.Color.Red
        Me.Lbl_Main_Connect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Main_Connect.Location = New System.Drawing.Point(10, 24)
        Me.Lbl_Main_Connect.Name = "Lbl_Main_Connect"
        Me.Lbl_Main_Connect.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_Main_Connect.TabIndex = 7
        '
        'Lbl_Main_IP
        '
        Me.Lbl_Main_IP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Main_IP.ForeColor = System.Drawing.Color.White
        Me.Lbl_Main_IP.Location = New System.Drawing.Point(20, 49)
        Me.Lbl_Main_IP.Name = "Lbl_Main_IP"
        Me.Lbl_Main_IP.Size = New System.Drawing.Size(105, 13)
        Me.Lbl_Main_IP.TabIndex = 5
        Me.Lbl_Main_IP.Text = "192.168.130.200"
        Me.Lbl_Main_IP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_Ethernet
        '
        Me.Btn_Ethernet.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Ethernet.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Ethernet.ForeColor = System.Drawing.Color.White
        Me.Btn_Ethernet.Location = New System.Drawing.Point(143, 2)
        Me.Btn_Ethernet.Name = "Btn_Ethernet"
        Me.Btn_Ethernet.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Btn_Ethernet.Size = New System.Drawing.Size(60, 24)
        Me.Btn_Ethernet.TabIndex = 9
        Me.Btn_Ethernet.Text = "Ethernet"
        Me.Btn_Ethernet.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Pnl_SettingMenu)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Location = New System.Drawing.Point(782, 619)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(292, 70)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Setting Menu"
        '
        'Pnl_SettingMenu
        '
        Me.Pnl_SettingMenu.Controls.Add(Me.Btn_system)
        Me.Pnl_SettingMenu.Controls.Add(Me.Btn_Version)
        Me.Pnl_SettingMenu.Controls.Add(Me.Btn_Time)
        Me.Pnl_SettingMenu.Controls.Add(Me.Btn_Ethernet)
        Me.Pnl_SettingMenu.Controls.Add(Me.Btn_Setup)
        Me.Pnl_SettingMenu.Controls.Add(Me.Btn_GPI)
        Me.Pnl_SettingMenu.Controls.Add(Me.Btn_ErrSetup)
        Me.Pnl_SettingMenu.Location = New System.Drawing.Point(8, 11)
        Me.Pnl_SettingMenu.Name = "Pnl_SettingMenu"
        Me.Pnl_SettingMenu.Size = New System.Drawing.Size(275, 58)
        Me.Pnl_SettingMenu.TabIndex = 13
        '
        'Btn_system
        '
        Me.Btn_system.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_system.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_system.ForeColor = System.Drawing.Color.White
        Me.Btn_system.Location = New System.Drawing.Point(211, 1)
        Me.Btn_system.Name = "Btn_system"
        Me.Btn_system.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Btn_system.Size = New System.Drawing.Size(60, 24)
        Me.Btn_system.TabIndex = 15
        Me.Btn_system.Text = "System"
        Me.Btn_system.UseVisualStyleBackColor = False
        '
        'Btn_Version
        '
        Me.Btn_Version.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Version.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Version.ForeColor = System.Drawing.Color.White
        Me.Btn_Version.Location = New System.Drawing.Point(7, 2)
        Me.Btn_Version.Name = "Btn_Version"
        Me.Btn_Version.Size = New System.Drawing.Size(60, 24)
        Me.Btn_Version.TabIndex = 14
        Me.Btn_Version.Text = "Version"
        Me.Btn_Version.UseVisualStyleBackColor = False
        '
        'Btn_Time
        '
        Me.Btn_Time.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Time.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Time.ForeColor = System.Drawing.Color.White
        Me.Btn_Time.Location = New System.Drawing.Point(211, 29)
        Me.Btn_Time.Name = "Btn_Time"
        Me.Btn_Time.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Btn_Time.Size = New System.Drawing.Size(60, 24)
        Me.Btn_Time.TabIndex = 13
        Me.Btn_Time.Text = "Time"
        Me.Btn_Time.UseVisualStyleBackColor = False
        '
        'Btn_Setup
        '
        Me.Btn_Setup.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Setup.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Setup.ForeColor = System.Drawing.Color.White
        Me.Btn_Setup.Location = New System.Drawing.Point(7, 29)
        Me.Btn_Setup.Name = "Btn_Setup"
        Me.Btn_Setup.Size = New System.Drawing.Size(60, 24)
        Me.Btn_Setup.TabIndex = 10
        Me.Btn_Setup.Text = "Setting"
        Me.Btn_Setup.UseVisualStyleBackColor = False
        '
        'Btn_GPI
        '
        Me.Btn_GPI.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_GPI.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_GPI.ForeColor = System.Drawing.Color.White
        Me.Btn_GPI.Location = New System.Drawing.Point(143, 29)
        Me.Btn_GPI.Name = "Btn_GPI"
        Me.Btn_GPI.Size = New System.Drawing.Size(60, 24)
        Me.Btn_GPI.TabIndex = 12
        Me.Btn_GPI.Text = "GPI"
        Me.Btn_GPI.UseVisualStyleBackColor = False
        '
        'Btn_ErrSetup
        '
        Me.Btn_ErrSetup.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_ErrSetup.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_ErrSetup.ForeColor = System.Drawing.Color.White
        Me.Btn_ErrSetup.Location = New System.Drawing.Point(75, 29)
        Me.Btn_ErrSetup.Name = "Btn_ErrSetup"
        Me.Btn_ErrSetup.Size = New System.Drawing.Size(60, 24)
        Me.Btn_ErrSetup.TabIndex = 11
        Me.Btn_ErrSetup.Text = "Error Set"
        Me.Btn_ErrSetup.UseVisualStyleBackColor = False
        '
        'Btn_SNMP
        '
        Me.Btn_SNMP.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_SNMP.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_SNMP.ForeColor = System.Drawing.Color.White
        Me.Btn_SNMP.Location = New System.Drawing.Point(1003, 549)
        Me.Btn_SNMP.Name = "Btn_SNMP"
        Me.Btn_SNMP.Size = New System.Drawing.Size(60, 24)
        Me.Btn_SNMP.TabIndex = 14
        Me.Btn_SNMP.Text = "SNMP"
        Me.Btn_SNMP.UseVisualStyleBackColor = False
        Me.Btn_SNMP.Visible = False
        '
        'Grpb_Input1
        '
        Me.Grpb_Input1.BackColor = System.Drawing.Color.Transparent
        Me.Grpb_Input1.Controls.Add(Me.GroupBox3)
        Me.Grpb_Input1.Controls.Add(Me.GroupBox13)
        Me.Grpb_Input1.Controls.Add(Me.GroupBox4)
        Me.Grpb_Input1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grpb_Input1.ForeColor = System.Drawing.Color.White
        Me.Grpb_Input1.Location = New System.Drawing.Point(12, 118)
        Me.Grpb_Input1.Name = "Grpb_Input1"
        Me.Grpb_Input1.Size = New System.Drawing.Size(452, 242)
        Me.Grpb_Input1.TabIndex = 4
        Me.Grpb_Input1.TabStop = False
        Me.Grpb_Input1.Text = "Input1 Status"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.IN1_Led_NoSync)
        Me.GroupBox3.Controls.Add(Me.IN1_Led_VideoCRCError)
        Me.GroupBox3.Controls.Add(Me.IN1_Lbl_AudioMuteError)
        Me.GroupBox3.Controls.Add(Me.IN1_Led_FreezeError)
        Me.GroupBox3.Controls.Add(Me.IN1_Led_ColorDetectionError)
        Me.GroupBox3.Controls.Add(Me.IN1_Lbl_AudioCSParityError)
        Me.GroupBox3.Controls.Add(Me.IN1_Led_BlackError)
        Me.GroupBox3.Controls.Add(Me.IN1_Led_NoEmbeddedAudio)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(14, 18)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(220, 210)
        Me.GroupBox3.TabIndex = 41
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Error Details"
        '
        'IN1_Led_NoSync
        '
        Me.IN1_Led_NoSync.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_NoSync.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_NoSync.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_NoSync.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_NoSync.Location = New System.Drawing.Point(14, 19)
        Me.IN1_Led_NoSync.Name = "IN1_Led_NoSync"
        Me.IN1_Led_NoSync.Size = New System.Drawing.Size(192, 19)
        Me.IN1_Led_NoSync.TabIndex = 1
        Me.IN1_Led_NoSync.Text = "No Sync"
        Me.IN1_Led_NoSync.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_VideoCRCError
        '
        Me.IN1_Led_VideoCRCError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN1_Led_VideoCRCError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_VideoCRCError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_VideoCRCError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_VideoCRCError.Location = New System.Drawing.Point(14, 42)
        Me.IN1_Led_VideoCRCError.Name = "IN1_Led_VideoCRCError"
        Me.IN1_Led_VideoCRCError.Size = New System.Drawing.Size(192, 19)
        Me.IN1_Led_VideoCRCError.TabIndex = 3
        Me.IN1_Led_VideoCRCError.Text = "Video CRC Error"
        Me.IN1_Led_VideoCRCError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Lbl_AudioMuteError
        '
        Me.IN1_Lbl_AudioMuteError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN1_Lbl_AudioMuteError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Lbl_AudioMuteError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.IN1_Lbl_AudioMuteError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Lbl_AudioMuteError.Location = New System.Drawing.Point(14, 180)
        Me.IN1_Lbl_AudioMuteError.Name = "IN1_Lbl_AudioMuteError"
        Me.IN1_Lbl_AudioMuteError.Size = New System.Drawing.Size(192, 19)
        Me.IN1_Lbl_AudioMuteError.TabIndex = 38
        Me.IN1_Lbl_AudioMuteError.Text = "Audio Mute Error"
        Me.IN1_Lbl_AudioMuteError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_FreezeError
        '
        Me.IN1_Led_FreezeError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN1_Led_FreezeError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_FreezeError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_FreezeError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_FreezeError.Location = New System.Drawing.Point(14, 65)
        Me.IN1_Led_FreezeError.Name = "IN1_Led_FreezeError"
        Me.IN1_Led_FreezeError.Size = New System.Drawing.Size(192, 19)
        Me.IN1_Led_FreezeError.TabIndex = 4
        Me.IN1_Led_FreezeError.Text = "Freeze Error"
        Me.IN1_Led_FreezeError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_ColorDetectionError
        '
        Me.IN1_Led_ColorDetectionError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN1_Led_ColorDetectionError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_ColorDetectionError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_ColorDetectionError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_ColorDetectionError.Location = New System.Drawing.Point(14, 88)
        Me.IN1_Led_ColorDetectionError.Name = "IN1_Led_ColorDetectionError"
        Me.IN1_Led_ColorDetectionError.Size = New System.Drawing.Size(192, 19)
        Me.IN1_Led_ColorDetectionError.TabIndex = 5
        Me.IN1_Led_ColorDetectionError.Text = "Color Detection Error"
        Me.IN1_Led_ColorDetectionError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Lbl_AudioCSParityError
        '
        Me.IN1_Lbl_AudioCSParityError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN1_Lbl_AudioCSParityError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Lbl_AudioCSParityError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.IN1_Lbl_AudioCSParityError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Lbl_AudioCSParityError.Location = New System.Drawing.Point(14, 157)
        Me.IN1_Lbl_AudioCSParityError.Name = "IN1_Lbl_AudioCSParityError"
        Me.IN1_Lbl_AudioCSParityError.Size = New System.Drawing.Size(192, 19)
        Me.IN1_Lbl_AudioCSParityError.TabIndex = 10
        Me.IN1_Lbl_AudioCSParityError.Text = "Audio CS Parity Error"
        Me.IN1_Lbl_AudioCSParityError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_BlackError
        '
        Me.IN1_Led_BlackError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN1_Led_BlackError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_BlackError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_BlackError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_BlackError.Location = New System.Drawing.Point(14, 111)
        Me.IN1_Led_BlackError.Name = "IN1_Led_BlackError"
        Me.IN1_Led_BlackError.Size = New System.Drawing.Size(192, 19)
        Me.IN1_Led_BlackError.TabIndex = 9
        Me.IN1_Led_BlackError.Text = "Black Error"
        Me.IN1_Led_BlackError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_NoEmbeddedAudio
        '
        Me.IN1_Led_NoEmbeddedAudio.BackColor = System.Drawing.Color.PaleGreen
        Me.IN1_Led_NoEmbeddedAudio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_NoEmbeddedAudio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_NoEmbeddedAudio.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_NoEmbeddedAudio.Location = New System.Drawing.Point(14, 134)
        Me.IN1_Led_NoEmbeddedAudio.Name = "IN1_Led_NoEmbeddedAudio"
        Me.IN1_Led_NoEmbeddedAudio.Size = New System.Drawing.Size(192, 19)
        Me.IN1_Led_NoEmbeddedAudio.TabIndex = 10
        Me.IN1_Led_NoEmbeddedAudio.Text = "No Embedded Audio"
        Me.IN1_Led_NoEmbeddedAudio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.PnlDelayTime1)
        Me.GroupBox13.Controls.Add(Me.MemoryPositionError1)
        Me.GroupBox13.Controls.Add(Me.IN1_Lbl_MemPosition)
        Me.GroupBox13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.White
        Me.GroupBox13.Location = New System.Drawing.Point(242, 18)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(196, 52)
        Me.GroupBox13.TabIndex = 39
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Delay Time"
        '
        'PnlDelayTime1
        '
        Me.PnlDelayTime1.Controls.Add(Me.lbl_In1_DelayTimeMask)
        Me.PnlDelayTime1.Controls.Add(Me.IN1_Nud_MemoryPosition)
        Me.PnlDelayTime1.Location = New System.Drawing.Point(49, 16)
        Me.PnlDelayTime1.Name = "PnlDelayTime1"
        Me.PnlDelayTime1.Size = New System.Drawing.Size(92, 30)
        Me.PnlDelayTime1.TabIndex = 39
        '
        'lbl_In1_DelayTimeMask
        '
        Me.lbl_In1_DelayTimeMask.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_In1_DelayTimeMask.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_In1_DelayTimeMask.ForeColor = System.Drawing.Color.Black
        Me.lbl_In1_DelayTimeMask.Location = New System.Drawing.Point(10, 5)
        Me.lbl_In1_DelayTimeMask.Name = "lbl_In1_DelayTimeMask"
        Me.lbl_In1_DelayTimeMask.Size = New System.Drawing.Size(59, 22)
        Me.lbl_In1_DelayTimeMask.TabIndex = 6
        Me.lbl_In1_DelayTimeMask.Text = "----"
        Me.lbl_In1_DelayTimeMask.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_In1_DelayTimeMask.Visible = False
        '
        'IN1_Nud_MemoryPosition
        '
        Me.IN1_Nud_MemoryPosition.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.IN1_Nud_MemoryPosition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.IN1_Nud_MemoryPosition.Location = New System.Drawing.Point(6, 0)
        Me.IN1_Nud_MemoryPosition.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.IN1_Nud_MemoryPosition.Name = "IN1_Nud_MemoryPosition"
        Me.IN1_Nud_MemoryPosition.Size = New System.Drawing.Size(81, 28)
        Me.IN1_Nud_MemoryPosition.TabIndex = 5
        Me.IN1_Nud_MemoryPosition.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.IN1_Nud_MemoryPosition.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'MemoryPositionError1
        '
        Me.MemoryPositionError1.AutoSize = True
        Me.MemoryPositionError1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MemoryPositionError1.ForeColor = System.Drawing.Color.Red
        Me.MemoryPositionError1.Location = New System.Drawing.Point(6, 23)
        Me.MemoryPositionError1.Name = "MemoryPositionError1"
        Me.MemoryPositionError1.Size = New System.Drawing.Size(43, 15)
        Me.MemoryPositionError1.TabIndex = 38
        Me.MemoryPositionError1.Text = "Error"
        Me.MemoryPositionError1.Visible = False
        '
        'IN1_Lbl_MemPosition
        '
        Me.IN1_Lbl_MemPosition.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Lbl_MemPosition.ForeColor = System.Drawing.Color.White
        Me.IN1_Lbl_MemPosition.Location = New System.Drawing.Point(144, 20)
        Me.IN1_Lbl_MemPosition.Name = "IN1_Lbl_MemPosition"
        Me.IN1_Lbl_MemPosition.Size = New System.Drawing.Size(43, 24)
        Me.IN1_Lbl_MemPosition.TabIndex = 37
        Me.IN1_Lbl_MemPosition.Text = "frm"
        Me.IN1_Lbl_MemPosition.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.IN1_Lbl_II_LTC)
        Me.GroupBox4.Controls.Add(Me.IN1_Lbl_II_VITC)
        Me.GroupBox4.Controls.Add(Me.IN1_Lbl_II_AudioGrp4)
        Me.GroupBox4.Controls.Add(Me.IN1_Lbl_II_AudioGrp3)
        Me.GroupBox4.Controls.Add(Me.IN1_Lbl_II_AudioGrp2)
        Me.GroupBox4.Controls.Add(Me.IN1_Lbl_II_AudioGrp1)
        Me.GroupBox4.Controls.Add(Me.IN1_Lbl_II_VideoFromat)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(242, 77)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(196, 151)
        Me.GroupBox4.TabIndex = 40
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Input Information"
        '
        'IN1_Lbl_II_LTC
        '
        Me.IN1_Lbl_II_LTC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Lbl_II_LTC.ForeColor = System.Drawing.Color.White
        Me.IN1_Lbl_II_LTC.Location = New System.Drawing.Point(88, 123)
        Me.IN1_Lbl_II_LTC.Name = "IN1_Lbl_II_LTC"
        Me.IN1_Lbl_II_LTC.Size = New System.Drawing.Size(96, 24)
        Me.IN1_Lbl_II_LTC.TabIndex = 50
        Me.IN1_Lbl_II_LTC.Text = "Embedded"
        Me.IN1_Lbl_II_LTC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN1_Lbl_II_VITC
        '
        Me.IN1_Lbl_II_VITC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Lbl_II_VITC.ForeColor = System.Drawing.Color.White
        Me.IN1_Lbl_II_VITC.Location = New System.Drawing.Point(88, 104)
        Me.IN1_Lbl_II_VITC.Name = "IN1_Lbl_II_VITC"
        Me.IN1_Lbl_II_VITC.Size = New System.Drawing.Size(96, 24)
        Me.IN1_Lbl_II_VITC.TabIndex = 49
        Me.IN1_Lbl_II_VITC.Text = "No Embedded"
        Me.IN1_Lbl_II_VITC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN1_Lbl_II_AudioGrp4
        '
        Me.IN1_Lbl_II_AudioGrp4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Lbl_II_AudioGrp4.ForeColor = System.Drawing.Color.White
        Me.IN1_Lbl_II_AudioGrp4.Location = New System.Drawing.Point(88, 85)
        Me.IN1_Lbl_II_AudioGrp4.Name = "IN1_Lbl_II_AudioGrp4"
        Me.IN1_Lbl_II_AudioGrp4.Size = New System.Drawing.Size(96, 24)
        Me.IN1_Lbl_II_AudioGrp4.TabIndex = 48
        Me.IN1_Lbl_II_AudioGrp4.Text = "No Embedded"
        Me.IN1_Lbl_II_AudioGrp4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN1_Lbl_II_AudioGrp3
        '
        Me.IN1_Lbl_II_AudioGrp3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Lbl_II_AudioGrp3.ForeColor = System.Drawing.Color.White
        Me.IN1_Lbl_II_AudioGrp3.Location = New System.Drawing.Point(88, 66)
        Me.IN1_Lbl_II_AudioGrp3.Name = "IN1_Lbl_II_AudioGrp3"
        Me.IN1_Lbl_II_AudioGrp3.Size = New System.Drawing.Size(96, 24)
        Me.IN1_Lbl_II_AudioGrp3.TabIndex = 47
        Me.IN1_Lbl_II_AudioGrp3.Text = "No Embedded"
        Me.IN1_Lbl_II_AudioGrp3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN1_Lbl_II_AudioGrp2
        '
        Me.IN1_Lbl_II_AudioGrp2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Lbl_II_AudioGrp2.ForeColor = System.Drawing.Color.White
        Me.IN1_Lbl_II_AudioGrp2.Location = New System.Drawing.Point(88, 47)
        Me.IN1_Lbl_II_AudioGrp2.Name = "IN1_Lbl_II_AudioGrp2"
        Me.IN1_Lbl_II_AudioGrp2.Size = New System.Drawing.Size(96, 24)
        Me.IN1_Lbl_II_AudioGrp2.TabIndex = 46
        Me.IN1_Lbl_II_AudioGrp2.Text = "Embedded"
        Me.IN1_Lbl_II_AudioGrp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN1_Lbl_II_AudioGrp1
        '
        Me.IN1_Lbl_II_AudioGrp1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Lbl_II_AudioGrp1.ForeColor = System.Drawing.Color.White
        Me.IN1_Lbl_II_AudioGrp1.Location = New System.Drawing.Point(88, 29)
        Me.IN1_Lbl_II_AudioGrp1.Name = "IN1_Lbl_II_AudioGrp1"
        Me.IN1_Lbl_II_AudioGrp1.Size = New System.Drawing.Size(96, 24)
        Me.IN1_Lbl_II_AudioGrp1.TabIndex = 45
        Me.IN1_Lbl_II_AudioGrp1.Text = "Embedded"
        Me.IN1_Lbl_II_AudioGrp1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN1_Lbl_II_VideoFromat
        '
        Me.IN1_Lbl_II_VideoFromat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Lbl_II_VideoFromat.ForeColor = System.Drawing.Color.White
        Me.IN1_Lbl_II_VideoFromat.Location = New System.Drawing.Point(91, 6)
        Me.IN1_Lbl_II_VideoFromat.Name = "IN1_Lbl_II_VideoFromat"
        Me.IN1_Lbl_II_VideoFromat.Size = New System.Drawing.Size(93, 30)
        Me.IN1_Lbl_II_VideoFromat.TabIndex = 44
        Me.IN1_Lbl_II_VideoFromat.Text = "1080/59.94p_A"
        Me.IN1_Lbl_II_VideoFromat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(14, 123)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 24)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "LTC"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(14, 104)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 24)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "VITC"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(14, 85)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 24)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "Audio Grp4"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(14, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 24)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "Audio Grp3"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(14, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 24)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "Audio Grp2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(14, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 24)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Audio Grp1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(14, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 24)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Video Format"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TimerServerStart
        '
        Me.TimerServerStart.Enabled = True
        Me.TimerServerStart.Interval = 50
        '
        'Polling_Timer
        '
        Me.Polling_Timer.Enabled = True
        Me.Polling_Timer.Interval = 20
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(479, 84)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(596, 529)
        Me.DataGridView1.TabIndex = 8
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Lbl_Week)
        Me.GroupBox14.Controls.Add(Me.Lbl_Date)
        Me.GroupBox14.Controls.Add(Me.Lbl_Time)
        Me.GroupBox14.Location = New System.Drawing.Point(632, 619)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(146, 70)
        Me.GroupBox14.TabIndex = 10
        Me.GroupBox14.TabStop = False
        '
        'Lbl_Week
        '
        Me.Lbl_Week.AutoSize = True
        Me.Lbl_Week.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Week.ForeColor = System.Drawing.Color.White
        Me.Lbl_Week.Location = New System.Drawing.Point(94, 16)
        Me.Lbl_Week.Name = "Lbl_Week"
        Me.Lbl_Week.Size = New System.Drawing.Size(34, 19)
        Me.Lbl_Week.TabIndex = 14
        Me.Lbl_Week.Text = "Sat"
        '
        'Lbl_Date
        '
        Me.Lbl_Date.AutoSize = True
        Me.Lbl_Date.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Date.ForeColor = System.Drawing.Color.White
        Me.Lbl_Date.Location = New System.Drawing.Point(6, 16)
        Me.Lbl_Date.Name = "Lbl_Date"
        Me.Lbl_Date.Size = New System.Drawing.Size(89, 19)
        Me.Lbl_Date.TabIndex = 13
        Me.Lbl_Date.Text = "2012.05.19"
        '
        'Lbl_Time
        '
        Me.Lbl_Time.AutoSize = True
        Me.Lbl_Time.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Time.ForeColor = System.Drawing.Color.White
        Me.Lbl_Time.Location = New System.Drawing.Point(38, 35)
        Me.Lbl_Time.Name = "Lbl_Time"
        Me.Lbl_Time.Size = New System.Drawing.Size(105, 29)
        Me.Lbl_Time.TabIndex = 13
        Me.Lbl_Time.Text = "12:00:00"
        '
        'Grpb_Main
        '
        Me.Grpb_Main.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Grpb_Main.Controls.Add(Me.Lbl_Indicator_SeamlessSwitch)
        Me.Grpb_Main.Controls.Add(Me.Label12)
        Me.Grpb_Main.Controls.Add(Me.Lbl_Indicator_DelayMatch)
        Me.Grpb_Main.Controls.Add(Me.Label5)
        Me.Grpb_Main.Controls.Add(Me.Btn_PanelLock)
        Me.Grpb_Main.Controls.Add(Me.Lbl_Indicator_IN2)
        Me.Grpb_Main.Controls.Add(Me.Lbl_Indicator_IN1)
        Me.Grpb_Main.Controls.Add(Me.Lbl_Indicator_SystemLock)
        Me.Grpb_Main.Controls.Add(Me.Label2)
        Me.Grpb_Main.Controls.Add(Me.Lbl_DelayDiffer)
        Me.Grpb_Main.Controls.Add(Me.Btn_IN1)
        Me.Grpb_Main.Controls.Add(Me.Btn_IN2)
        Me.Grpb_Main.Controls.Add(Me.Btn_Mode)
        Me.Grpb_Main.Controls.Add(Me.lbl_SystemLock)
        Me.Grpb_Main.Controls.Add(Me.Label1)
        Me.Grpb_Main.Controls.Add(Me.Btn_OutErrClr)
        Me.Grpb_Main.Controls.Add(Me.Label8)
        Me.Grpb_Main.Controls.Add(Me.Lbl_ErrCount)
        Me.Grpb_Main.Controls.Add(Me.Lbl_AlarmLED)
        Me.Grpb_Main.Controls.Add(Me.ShapeContainer2)
        Me.Grpb_Main.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grpb_Main.ForeColor = System.Drawing.Color.White
        Me.Grpb_Main.Location = New System.Drawing.Point(12, 8)
        Me.Grpb_Main.Name = "Grpb_Main"
        Me.Grpb_Main.Size = New System.Drawing.Size(452, 100)
        Me.Grpb_Main.TabIndex = 11
        Me.Grpb_Main.TabStop = False
        Me.Grpb_Main.Text = "Main Panel"
        '
        'Lbl_Indicator_SeamlessSwitch
        '
        Me.Lbl_Indicator_SeamlessSwitch.AutoSize = True
        Me.Lbl_Indicator_SeamlessSwitch.BackColor = System.Drawing.Color.Lime
        Me.Lbl_Indicator_SeamlessSwitch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl_Indicator_SeamlessSwitch.Location = New System.Drawing.Point(10, 71)
        Me.Lbl_Indicator_SeamlessSwitch.Name = "Lbl_Indicator_SeamlessSwitch"
        Me.Lbl_Indicator_SeamlessSwitch.Size = New System.Drawing.Size(15, 12)
        Me.Lbl_Indicator_SeamlessSwitch.TabIndex = 66
        Me.Lbl_Indicator_SeamlessSwitch.Text = "  "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(29, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 12)
        Me.Label12.TabIndex = 65
        Me.Label12.Text = "Seamless Switch"
        '
        'Lbl_Indicator_DelayMatch
        '
        Me.Lbl_Indicator_DelayMatch.AutoSize = True
        Me.Lbl_Indicator_DelayMatch.BackColor = System.Drawing.Color.Lime
        Me.Lbl_Indicator_DelayMatch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl_Indicator_DelayMatch.Location = New System.Drawing.Point(10, 45)
        Me.Lbl_Indicator_DelayMatch.Name = "Lbl_Indicator_DelayMatch"
        Me.Lbl_Indicator_DelayMatch.Size = New System.Drawing.Size(15, 12)
        Me.Lbl_Indicator_DelayMatch.TabIndex = 64
        Me.Lbl_Indicator_DelayMatch.Text = "  "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(29, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 12)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Delay Match"
        '
        'Btn_PanelLock
        '
        Me.Btn_PanelLock.BackColor = System.Drawing.Color.Gold
        Me.Btn_PanelLock.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_PanelLock.ForeColor = System.Drawing.Color.Black
        Me.Btn_PanelLock.Location = New System.Drawing.Point(145, 13)
        Me.Btn_PanelLock.Name = "Btn_PanelLock"
        Me.Btn_PanelLock.Size = New System.Drawing.Size(54, 37)
        Me.Btn_PanelLock.TabIndex = 62
        Me.Btn_PanelLock.Text = "Unlock"
        Me.Btn_PanelLock.UseVisualStyleBackColor = False
        '
        'Lbl_Indicator_IN2
        '
        Me.Lbl_Indicator_IN2.AutoSize = True
        Me.Lbl_Indicator_IN2.BackColor = System.Drawing.Color.Lime
        Me.Lbl_Indicator_IN2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl_Indicator_IN2.Location = New System.Drawing.Point(318, 24)
        Me.Lbl_Indicator_IN2.Name = "Lbl_Indicator_IN2"
        Me.Lbl_Indicator_IN2.Size = New System.Drawing.Size(15, 12)
        Me.Lbl_Indicator_IN2.TabIndex = 61
        Me.Lbl_Indicator_IN2.Text = "  "
        '
        'Lbl_Indicator_IN1
        '
        Me.Lbl_Indicator_IN1.AutoSize = True
        Me.Lbl_Indicator_IN1.BackColor = System.Drawing.Color.Lime
        Me.Lbl_Indicator_IN1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl_Indicator_IN1.Location = New System.Drawing.Point(271, 24)
        Me.Lbl_Indicator_IN1.Name = "Lbl_Indicator_IN1"
        Me.Lbl_Indicator_IN1.Size = New System.Drawing.Size(15, 12)
        Me.Lbl_Indicator_IN1.TabIndex = 60
        Me.Lbl_Indicator_IN1.Text = "  "
        '
        'Lbl_Indicator_SystemLock
        '
        Me.Lbl_Indicator_SystemLock.AutoSize = True
        Me.Lbl_Indicator_SystemLock.BackColor = System.Drawing.Color.Lime
        Me.Lbl_Indicator_SystemLock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl_Indicator_SystemLock.Location = New System.Drawing.Point(10, 20)
        Me.Lbl_Indicator_SystemLock.Name = "Lbl_Indicator_SystemLock"
        Me.Lbl_Indicator_SystemLock.Size = New System.Drawing.Size(15, 12)
        Me.Lbl_Indicator_SystemLock.TabIndex = 59
        Me.Lbl_Indicator_SystemLock.Text = "  "
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(156, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 11)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "DelayDiffer"
        '
        'Lbl_DelayDiffer
        '
        Me.Lbl_DelayDiffer.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_DelayDiffer.Location = New System.Drawing.Point(167, 68)
        Me.Lbl_DelayDiffer.Name = "Lbl_DelayDiffer"
        Me.Lbl_DelayDiffer.Size = New System.Drawing.Size(80, 25)
        Me.Lbl_DelayDiffer.TabIndex = 16
        Me.Lbl_DelayDiffer.Text = "1125 line"
        Me.Lbl_DelayDiffer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Btn_IN1
        '
        Me.Btn_IN1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Btn_IN1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_IN1.ForeColor = System.Drawing.Color.Black
        Me.Btn_IN1.Location = New System.Drawing.Point(256, 42)
        Me.Btn_IN1.Name = "Btn_IN1"
        Me.Btn_IN1.Size = New System.Drawing.Size(46, 46)
        Me.Btn_IN1.TabIndex = 2
        Me.Btn_IN1.Text = "In1"
        Me.Btn_IN1.UseVisualStyleBackColor = False
        '
        'Btn_IN2
        '
        Me.Btn_IN2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Btn_IN2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_IN2.ForeColor = System.Drawing.Color.Black
        Me.Btn_IN2.Location = New System.Drawing.Point(304, 42)
        Me.Btn_IN2.Name = "Btn_IN2"
        Me.Btn_IN2.Size = New System.Drawing.Size(46, 46)
        Me.Btn_IN2.TabIndex = 3
        Me.Btn_IN2.Text = "In2"
        Me.Btn_IN2.UseVisualStyleBackColor = False
        '
        'Btn_Mode
        '
        Me.Btn_Mode.BackColor = System.Drawing.Color.Chartreuse
        Me.Btn_Mode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Mode.ForeColor = System.Drawing.Color.Black
        Me.Btn_Mode.Location = New System.Drawing.Point(198, 13)
        Me.Btn_Mode.Name = "Btn_Mode"
        Me.Btn_Mode.Size = New System.Drawing.Size(52, 37)
        Me.Btn_Mode.TabIndex = 1
        Me.Btn_Mode.Text = "Auto"
        Me.Btn_Mode.UseVisualStyleBackColor = False
        '
        'lbl_SystemLock
        '
        Me.lbl_SystemLock.AutoSize = True
        Me.lbl_SystemLock.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_SystemLock.ForeColor = System.Drawing.Color.White
        Me.lbl_SystemLock.Location = New System.Drawing.Point(29, 21)
        Me.lbl_SystemLock.Name = "lbl_SystemLock"
        Me.lbl_SystemLock.Size = New System.Drawing.Size(71, 12)
        Me.lbl_SystemLock.TabIndex = 20
        Me.lbl_SystemLock.Text = "System Lock"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(364, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 11)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Clear"
        '
        'Btn_OutErrClr
        '
        Me.Btn_OutErrClr.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_OutErrClr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_OutErrClr.ForeColor = System.Drawing.Color.Black
        Me.Btn_OutErrClr.Location = New System.Drawing.Point(405, 72)
        Me.Btn_OutErrClr.Name = "Btn_OutErrClr"
        Me.Btn_OutErrClr.Size = New System.Drawing.Size(40, 15)
        Me.Btn_OutErrClr.TabIndex = 4
        Me.Btn_OutErrClr.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(358, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 11)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "ErrorCount"
        '
        'Lbl_ErrCount
        '
        Me.Lbl_ErrCount.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_ErrCount.ForeColor = System.Drawing.Color.White
        Me.Lbl_ErrCount.Location = New System.Drawing.Point(377, 54)
        Me.Lbl_ErrCount.Name = "Lbl_ErrCount"
        Me.Lbl_ErrCount.Size = New System.Drawing.Size(70, 19)
        Me.Lbl_ErrCount.TabIndex = 16
        Me.Lbl_ErrCount.Text = "0"
        Me.Lbl_ErrCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_AlarmLED
        '
        Me.Lbl_AlarmLED.BackColor = System.Drawing.Color.LightGray
        Me.Lbl_AlarmLED.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_AlarmLED.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_AlarmLED.ForeColor = System.Drawing.Color.Black
        Me.Lbl_AlarmLED.Location = New System.Drawing.Point(360, 16)
        Me.Lbl_AlarmLED.Name = "Lbl_AlarmLED"
        Me.Lbl_AlarmLED.Size = New System.Drawing.Size(83, 21)
        Me.Lbl_AlarmLED.TabIndex = 10
        Me.Lbl_AlarmLED.Text = "-------"
        Me.Lbl_AlarmLED.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5, Me.LineShape4, Me.LineShape1, Me.LineShape3})
        Me.ShapeContainer2.Size = New System.Drawing.Size(446, 82)
        Me.ShapeContainer2.TabIndex = 13
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 351
        Me.LineShape5.X2 = 351
        Me.LineShape5.Y1 = -1
        Me.LineShape5.Y2 = 71
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 146
        Me.LineShape4.X2 = 247
        Me.LineShape4.Y1 = 37
        Me.LineShape4.Y2 = 37
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 248
        Me.LineShape1.X2 = 248
        Me.LineShape1.Y1 = -7
        Me.LineShape1.Y2 = 73
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 145
        Me.LineShape3.X2 = 145
        Me.LineShape3.Y1 = 37
        Me.LineShape3.Y2 = 74
        '
        'Lbl_DlyDetect
        '
        Me.Lbl_DlyDetect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_DlyDetect.ForeColor = System.Drawing.Color.White
        Me.Lbl_DlyDetect.Location = New System.Drawing.Point(348, 637)
        Me.Lbl_DlyDetect.Name = "Lbl_DlyDetect"
        Me.Lbl_DlyDetect.Size = New System.Drawing.Size(95, 24)
        Me.Lbl_DlyDetect.TabIndex = 24
        Me.Lbl_DlyDetect.Text = "Image"
        Me.Lbl_DlyDetect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_DlyMode
        '
        Me.Lbl_DlyMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_DlyMode.ForeColor = System.Drawing.Color.White
        Me.Lbl_DlyMode.Location = New System.Drawing.Point(347, 618)
        Me.Lbl_DlyMode.Name = "Lbl_DlyMode"
        Me.Lbl_DlyMode.Size = New System.Drawing.Size(95, 24)
        Me.Lbl_DlyMode.TabIndex = 23
        Me.Lbl_DlyMode.Text = "Low-Latency"
        Me.Lbl_DlyMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Reference
        '
        Me.Lbl_Reference.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lbl_Reference.ForeColor = System.Drawing.Color.White
        Me.Lbl_Reference.Location = New System.Drawing.Point(151, 656)
        Me.Lbl_Reference.Name = "Lbl_Reference"
        Me.Lbl_Reference.Size = New System.Drawing.Size(95, 24)
        Me.Lbl_Reference.TabIndex = 22
        Me.Lbl_Reference.Text = "Input"
        Me.Lbl_Reference.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(45, 661)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 15)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Reference"
        '
        'GrpLogMenu
        '
        Me.GrpLogMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.GrpLogMenu.Controls.Add(Me.PnlLogMenu2)
        Me.GrpLogMenu.Controls.Add(Me.Pnl_LogMenu)
        Me.GrpLogMenu.Controls.Add(Me.Lbl_LED_AutoSave)
        Me.GrpLogMenu.Controls.Add(Me.Lbl_LogMode)
        Me.GrpLogMenu.Controls.Add(Me.Chk_AutoScroll)
        Me.GrpLogMenu.Controls.Add(Me.Btn_DIR)
        Me.GrpLogMenu.Controls.Add(Me.Txt_Log_SaveFolder)
        Me.GrpLogMenu.Controls.Add(Me.Btn_LogSet)
        Me.GrpLogMenu.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GrpLogMenu.ForeColor = System.Drawing.Color.White
        Me.GrpLogMenu.Location = New System.Drawing.Point(479, 8)
        Me.GrpLogMenu.Name = "GrpLogMenu"
        Me.GrpLogMenu.Size = New System.Drawing.Size(595, 69)
        Me.GrpLogMenu.TabIndex = 12
        Me.GrpLogMenu.TabStop = False
        Me.GrpLogMenu.Text = "LOG Menu"
        '
        'PnlLogMenu2
        '
        Me.PnlLogMenu2.Controls.Add(Me.Btn_Log_Download)
        Me.PnlLogMenu2.Location = New System.Drawing.Point(98, 39)
        Me.PnlLogMenu2.Name = "PnlLogMenu2"
        Me.PnlLogMenu2.Size = New System.Drawing.Size(93, 24)
        Me.PnlLogMenu2.TabIndex = 18
        '
        'Btn_Log_Download
        '
        Me.Btn_Log_Download.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Log_Download.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Log_Download.ForeColor = System.Drawing.Color.White
        Me.Btn_Log_Download.Location = New System.Drawing.Point(0, 0)
        Me.Btn_Log_Download.Name = "Btn_Log_Download"
        Me.Btn_Log_Download.Size = New System.Drawing.Size(85, 24)
        Me.Btn_Log_Download.TabIndex = 0
        Me.Btn_Log_Download.Text = "Download"
        Me.Btn_Log_Download.UseVisualStyleBackColor = False
        '
        'Pnl_LogMenu
        '
        Me.Pnl_LogMenu.Controls.Add(Me.Btn_Log_SAVE)
        Me.Pnl_LogMenu.Controls.Add(Me.Btn_Log_Open)
        Me.Pnl_LogMenu.Controls.Add(Me.Btn_Log_Start)
        Me.Pnl_LogMenu.Controls.Add(Me.Btn_Log_Clear)
        Me.Pnl_LogMenu.Controls.Add(Me.Btn_Log_Stop)
        Me.Pnl_LogMenu.Location = New System.Drawing.Point(98, 13)
        Me.Pnl_LogMenu.Name = "Pnl_LogMenu"
        Me.Pnl_LogMenu.Size = New System.Drawing.Size(294, 24)
        Me.Pnl_LogMenu.TabIndex = 13
        '
        'Btn_Log_SAVE
        '
        Me.Btn_Log_SAVE.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Log_SAVE.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Log_SAVE.ForeColor = System.Drawing.Color.White
        Me.Btn_Log_SAVE.Location = New System.Drawing.Point(190, 0)
        Me.Btn_Log_SAVE.Name = "Btn_Log_SAVE"
        Me.Btn_Log_SAVE.Size = New System.Drawing.Size(51, 24)
        Me.Btn_Log_SAVE.TabIndex = 0
        Me.Btn_Log_SAVE.Text = "Save"
        Me.Btn_Log_SAVE.UseVisualStyleBackColor = False
        '
        'Btn_Log_Open
        '
        Me.Btn_Log_Open.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Log_Open.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Log_Open.ForeColor = System.Drawing.Color.White
        Me.Btn_Log_Open.Location = New System.Drawing.Point(243, 0)
        Me.Btn_Log_Open.Name = "Btn_Log_Open"
        Me.Btn_Log_Open.Size = New System.Drawing.Size(51, 24)
        Me.Btn_Log_Open.TabIndex = 13
        Me.Btn_Log_Open.Text = "Open"
        Me.Btn_Log_Open.UseVisualStyleBackColor = False
        '
        'Btn_Log_Start
        '
        Me.Btn_Log_Start.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Log_Start.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Log_Start.ForeColor = System.Drawing.Color.White
        Me.Btn_Log_Start.Location = New System.Drawing.Point(0, 0)
        Me.Btn_Log_Start.Name = "Btn_Log_Start"
        Me.Btn_Log_Start.Size = New System.Drawing.Size(51, 24)
        Me.Btn_Log_Start.TabIndex = 0
        Me.Btn_Log_Start.Text = "Start"
        Me.Btn_Log_Start.UseVisualStyleBackColor = False
        '
        'Btn_Log_Clear
        '
        Me.Btn_Log_Clear.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Log_Clear.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Log_Clear.ForeColor = System.Drawing.Color.White
        Me.Btn_Log_Clear.Location = New System.Drawing.Point(124, 0)
        Me.Btn_Log_Clear.Name = "Btn_Log_Clear"
        Me.Btn_Log_Clear.Size = New System.Drawing.Size(51, 24)
        Me.Btn_Log_Clear.TabIndex = 0
        Me.Btn_Log_Clear.Text = "Clear"
        Me.Btn_Log_Clear.UseVisualStyleBackColor = False
        '
        'Btn_Log_Stop
        '
        Me.Btn_Log_Stop.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Log_Stop.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Log_Stop.ForeColor = System.Drawing.Color.White
        Me.Btn_Log_Stop.Location = New System.Drawing.Point(55, 0)
        Me.Btn_Log_Stop.Name = "Btn_Log_Stop"
        Me.Btn_Log_Stop.Size = New System.Drawing.Size(51, 24)
        Me.Btn_Log_Stop.TabIndex = 13
        Me.Btn_Log_Stop.Text = "Stop"
        Me.Btn_Log_Stop.UseVisualStyleBackColor = False
        '
        'Lbl_LED_AutoSave
        '
        Me.Lbl_LED_AutoSave.BackColor = System.Drawing.Color.Lime
        Me.Lbl_LED_AutoSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_LED_AutoSave.ForeColor = System.Drawing.Color.Black
        Me.Lbl_LED_AutoSave.Location = New System.Drawing.Point(12, 16)
        Me.Lbl_LED_AutoSave.Name = "Lbl_LED_AutoSave"
        Me.Lbl_LED_AutoSave.Size = New System.Drawing.Size(70, 18)
        Me.Lbl_LED_AutoSave.TabIndex = 17
        Me.Lbl_LED_AutoSave.Text = "AutoSave"
        Me.Lbl_LED_AutoSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_LogMode
        '
        Me.Lbl_LogMode.Location = New System.Drawing.Point(398, 18)
        Me.Lbl_LogMode.Name = "Lbl_LogMode"
        Me.Lbl_LogMode.Size = New System.Drawing.Size(100, 15)
        Me.Lbl_LogMode.TabIndex = 13
        Me.Lbl_LogMode.Text = "Event Mode"
        Me.Lbl_LogMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk_AutoScroll
        '
        Me.Chk_AutoScroll.AutoSize = True
        Me.Chk_AutoScroll.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_AutoScroll.ForeColor = System.Drawing.Color.White
        Me.Chk_AutoScroll.Location = New System.Drawing.Point(12, 44)
        Me.Chk_AutoScroll.Name = "Chk_AutoScroll"
        Me.Chk_AutoScroll.Size = New System.Drawing.Size(77, 16)
        Me.Chk_AutoScroll.TabIndex = 16
        Me.Chk_AutoScroll.Text = "AutoScroll"
        Me.Chk_AutoScroll.UseVisualStyleBackColor = True
        '
        'Btn_DIR
        '
        Me.Btn_DIR.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Btn_DIR.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_DIR.ForeColor = System.Drawing.Color.White
        Me.Btn_DIR.Location = New System.Drawing.Point(554, 42)
        Me.Btn_DIR.Name = "Btn_DIR"
        Me.Btn_DIR.Size = New System.Drawing.Size(31, 18)
        Me.Btn_DIR.TabIndex = 15
        Me.Btn_DIR.Text = "…"
        Me.Btn_DIR.UseVisualStyleBackColor = False
        '
        'Txt_Log_SaveFolder
        '
        Me.Txt_Log_SaveFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Log_SaveFolder.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Log_SaveFolder.ForeColor = System.Drawing.Color.White
        Me.Txt_Log_SaveFolder.Location = New System.Drawing.Point(197, 42)
        Me.Txt_Log_SaveFolder.Name = "Txt_Log_SaveFolder"
        Me.Txt_Log_SaveFolder.Size = New System.Drawing.Size(352, 19)
        Me.Txt_Log_SaveFolder.TabIndex = 14
        Me.Txt_Log_SaveFolder.Text = "C:\Users\USER\TS Checker\GUI\TS Checker"
        Me.Txt_Log_SaveFolder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Btn_LogSet
        '
        Me.Btn_LogSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_LogSet.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_LogSet.ForeColor = System.Drawing.Color.White
        Me.Btn_LogSet.Location = New System.Drawing.Point(506, 13)
        Me.Btn_LogSet.Name = "Btn_LogSet"
        Me.Btn_LogSet.Size = New System.Drawing.Size(80, 24)
        Me.Btn_LogSet.TabIndex = 12
        Me.Btn_LogSet.Text = "LOG Setup"
        Me.Btn_LogSet.UseVisualStyleBackColor = False
        '
        'Btn_Expert
        '
        Me.Btn_Expert.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Expert.Location = New System.Drawing.Point(326, 24)
        Me.Btn_Expert.Name = "Btn_Expert"
        Me.Btn_Expert.Size = New System.Drawing.Size(54, 24)
        Me.Btn_Expert.TabIndex = 4
        Me.Btn_Expert.Text = "Expert"
        Me.Btn_Expert.UseVisualStyleBackColor = True
        '
        'BypassTimer1
        '
        Me.BypassTimer1.Interval = 20
        '
        'IN1_DlyAdjTimer
        '
        Me.IN1_DlyAdjTimer.Interval = 350
        '
        'IN2_DlyAdjTimer
        '
        Me.IN2_DlyAdjTimer.Interval = 350
        '
        'IN1_BP_BlinkTimer
        '
        Me.IN1_BP_BlinkTimer.Interval = 300
        '
        'BypassTimer2
        '
        Me.BypassTimer2.Interval = 20
        '
        'IN2_BP_BlinkTimer
        '
        Me.IN2_BP_BlinkTimer.Interval = 300
        '
        'MarkerCheckTimer
        '
        Me.MarkerCheckTimer.Interval = 250
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(270, 623)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 15)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Dly Mode"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(270, 642)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 15)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Dly Detect"
        '
        'Grpb_Input2
        '
        Me.Grpb_Input2.BackColor = System.Drawing.Color.Transparent
        Me.Grpb_Input2.Controls.Add(Me.GroupBox12)
        Me.Grpb_Input2.Controls.Add(Me.GroupBox10)
        Me.Grpb_Input2.Controls.Add(Me.GroupBox16)
        Me.Grpb_Input2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grpb_Input2.ForeColor = System.Drawing.Color.White
        Me.Grpb_Input2.Location = New System.Drawing.Point(12, 369)
        Me.Grpb_Input2.Name = "Grpb_Input2"
        Me.Grpb_Input2.Size = New System.Drawing.Size(452, 243)
        Me.Grpb_Input2.TabIndex = 42
        Me.Grpb_Input2.TabStop = False
        Me.Grpb_Input2.Text = "Input2 Status"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.IN2_Lbl_II_LTC)
        Me.GroupBox12.Controls.Add(Me.IN2_Lbl_II_VITC)
        Me.GroupBox12.Controls.Add(Me.IN2_Lbl_II_AudioGrp4)
        Me.GroupBox12.Controls.Add(Me.IN2_Lbl_II_AudioGrp3)
        Me.GroupBox12.Controls.Add(Me.IN2_Lbl_II_AudioGrp2)
        Me.GroupBox12.Controls.Add(Me.IN2_Lbl_II_AudioGrp1)
        Me.GroupBox12.Controls.Add(Me.IN2_Lbl_II_VideoFromat)
        Me.GroupBox12.Controls.Add(Me.Label34)
        Me.GroupBox12.Controls.Add(Me.Label35)
        Me.GroupBox12.Controls.Add(Me.Label36)
        Me.GroupBox12.Controls.Add(Me.Label37)
        Me.GroupBox12.Controls.Add(Me.Label38)
        Me.GroupBox12.Controls.Add(Me.Label39)
        Me.GroupBox12.Controls.Add(Me.Label40)
        Me.GroupBox12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.White
        Me.GroupBox12.Location = New System.Drawing.Point(242, 77)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(196, 154)
        Me.GroupBox12.TabIndex = 40
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Input Information"
        '
        'IN2_Lbl_II_LTC
        '
        Me.IN2_Lbl_II_LTC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Lbl_II_LTC.ForeColor = System.Drawing.Color.White
        Me.IN2_Lbl_II_LTC.Location = New System.Drawing.Point(90, 123)
        Me.IN2_Lbl_II_LTC.Name = "IN2_Lbl_II_LTC"
        Me.IN2_Lbl_II_LTC.Size = New System.Drawing.Size(96, 24)
        Me.IN2_Lbl_II_LTC.TabIndex = 50
        Me.IN2_Lbl_II_LTC.Text = "Embedded"
        Me.IN2_Lbl_II_LTC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN2_Lbl_II_VITC
        '
        Me.IN2_Lbl_II_VITC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Lbl_II_VITC.ForeColor = System.Drawing.Color.White
        Me.IN2_Lbl_II_VITC.Location = New System.Drawing.Point(90, 104)
        Me.IN2_Lbl_II_VITC.Name = "IN2_Lbl_II_VITC"
        Me.IN2_Lbl_II_VITC.Size = New System.Drawing.Size(96, 24)
        Me.IN2_Lbl_II_VITC.TabIndex = 49
        Me.IN2_Lbl_II_VITC.Text = "No Embedded"
        Me.IN2_Lbl_II_VITC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN2_Lbl_II_AudioGrp4
        '
        Me.IN2_Lbl_II_AudioGrp4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Lbl_II_AudioGrp4.ForeColor = System.Drawing.Color.White
        Me.IN2_Lbl_II_AudioGrp4.Location = New System.Drawing.Point(90, 85)
        Me.IN2_Lbl_II_AudioGrp4.Name = "IN2_Lbl_II_AudioGrp4"
        Me.IN2_Lbl_II_AudioGrp4.Size = New System.Drawing.Size(96, 24)
        Me.IN2_Lbl_II_AudioGrp4.TabIndex = 48
        Me.IN2_Lbl_II_AudioGrp4.Text = "No Embedded"
        Me.IN2_Lbl_II_AudioGrp4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN2_Lbl_II_AudioGrp3
        '
        Me.IN2_Lbl_II_AudioGrp3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Lbl_II_AudioGrp3.ForeColor = System.Drawing.Color.White
        Me.IN2_Lbl_II_AudioGrp3.Location = New System.Drawing.Point(90, 66)
        Me.IN2_Lbl_II_AudioGrp3.Name = "IN2_Lbl_II_AudioGrp3"
        Me.IN2_Lbl_II_AudioGrp3.Size = New System.Drawing.Size(96, 24)
        Me.IN2_Lbl_II_AudioGrp3.TabIndex = 47
        Me.IN2_Lbl_II_AudioGrp3.Text = "No Embedded"
        Me.IN2_Lbl_II_AudioGrp3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN2_Lbl_II_AudioGrp2
        '
        Me.IN2_Lbl_II_AudioGrp2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Lbl_II_AudioGrp2.ForeColor = System.Drawing.Color.White
        Me.IN2_Lbl_II_AudioGrp2.Location = New System.Drawing.Point(90, 47)
        Me.IN2_Lbl_II_AudioGrp2.Name = "IN2_Lbl_II_AudioGrp2"
        Me.IN2_Lbl_II_AudioGrp2.Size = New System.Drawing.Size(96, 24)
        Me.IN2_Lbl_II_AudioGrp2.TabIndex = 46
        Me.IN2_Lbl_II_AudioGrp2.Text = "Embedded"
        Me.IN2_Lbl_II_AudioGrp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN2_Lbl_II_AudioGrp1
        '
        Me.IN2_Lbl_II_AudioGrp1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Lbl_II_AudioGrp1.ForeColor = System.Drawing.Color.White
        Me.IN2_Lbl_II_AudioGrp1.Location = New System.Drawing.Point(90, 29)
        Me.IN2_Lbl_II_AudioGrp1.Name = "IN2_Lbl_II_AudioGrp1"
        Me.IN2_Lbl_II_AudioGrp1.Size = New System.Drawing.Size(96, 24)
        Me.IN2_Lbl_II_AudioGrp1.TabIndex = 45
        Me.IN2_Lbl_II_AudioGrp1.Text = "Embedded"
        Me.IN2_Lbl_II_AudioGrp1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'IN2_Lbl_II_VideoFromat
        '
        Me.IN2_Lbl_II_VideoFromat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Lbl_II_VideoFromat.ForeColor = System.Drawing.Color.White
        Me.IN2_Lbl_II_VideoFromat.Location = New System.Drawing.Point(92, 10)
        Me.IN2_Lbl_II_VideoFromat.Name = "IN2_Lbl_II_VideoFromat"
        Me.IN2_Lbl_II_VideoFromat.Size = New System.Drawing.Size(94, 24)
        Me.IN2_Lbl_II_VideoFromat.TabIndex = 44
        Me.IN2_Lbl_II_VideoFromat.Text = "1080/59.94p_A"
        Me.IN2_Lbl_II_VideoFromat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(12, 123)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(89, 24)
        Me.Label34.TabIndex = 43
        Me.Label34.Text = "LTC"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(12, 104)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(89, 24)
        Me.Label35.TabIndex = 42
        Me.Label35.Text = "VITC"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(12, 85)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(89, 24)
        Me.Label36.TabIndex = 41
        Me.Label36.Text = "Audio Grp4"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(12, 66)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(89, 24)
        Me.Label37.TabIndex = 40
        Me.Label37.Text = "Audio Grp3"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(12, 47)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(89, 24)
        Me.Label38.TabIndex = 39
        Me.Label38.Text = "Audio Grp2"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(12, 29)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(89, 24)
        Me.Label39.TabIndex = 38
        Me.Label39.Text = "Audio Grp1"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(12, 10)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(89, 24)
        Me.Label40.TabIndex = 37
        Me.Label40.Text = "Video Format"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.IN2_Lbl_AudioMuteError)
        Me.GroupBox10.Controls.Add(Me.IN2_Lbl_AudioCSParityError)
        Me.GroupBox10.Controls.Add(Me.IN2_Led_NoEmbeddedAudio)
        Me.GroupBox10.Controls.Add(Me.IN2_Led_BlackError)
        Me.GroupBox10.Controls.Add(Me.IN2_Led_ColorDetectionError)
        Me.GroupBox10.Controls.Add(Me.IN2_Led_NoSync)
        Me.GroupBox10.Controls.Add(Me.IN2_Led_FreezeError)
        Me.GroupBox10.Controls.Add(Me.IN2_Led_VideoCRCError)
        Me.GroupBox10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(14, 19)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(220, 212)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Error Details"
        '
        'IN2_Lbl_AudioMuteError
        '
        Me.IN2_Lbl_AudioMuteError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN2_Lbl_AudioMuteError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Lbl_AudioMuteError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.IN2_Lbl_AudioMuteError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Lbl_AudioMuteError.Location = New System.Drawing.Point(14, 181)
        Me.IN2_Lbl_AudioMuteError.Name = "IN2_Lbl_AudioMuteError"
        Me.IN2_Lbl_AudioMuteError.Size = New System.Drawing.Size(192, 19)
        Me.IN2_Lbl_AudioMuteError.TabIndex = 38
        Me.IN2_Lbl_AudioMuteError.Text = "Audio Mute Error"
        Me.IN2_Lbl_AudioMuteError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Lbl_AudioCSParityError
        '
        Me.IN2_Lbl_AudioCSParityError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN2_Lbl_AudioCSParityError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Lbl_AudioCSParityError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.IN2_Lbl_AudioCSParityError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Lbl_AudioCSParityError.Location = New System.Drawing.Point(14, 158)
        Me.IN2_Lbl_AudioCSParityError.Name = "IN2_Lbl_AudioCSParityError"
        Me.IN2_Lbl_AudioCSParityError.Size = New System.Drawing.Size(192, 19)
        Me.IN2_Lbl_AudioCSParityError.TabIndex = 10
        Me.IN2_Lbl_AudioCSParityError.Text = "Audio CS Parity Error"
        Me.IN2_Lbl_AudioCSParityError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_NoEmbeddedAudio
        '
        Me.IN2_Led_NoEmbeddedAudio.BackColor = System.Drawing.Color.PaleGreen
        Me.IN2_Led_NoEmbeddedAudio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_NoEmbeddedAudio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_NoEmbeddedAudio.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_NoEmbeddedAudio.Location = New System.Drawing.Point(14, 135)
        Me.IN2_Led_NoEmbeddedAudio.Name = "IN2_Led_NoEmbeddedAudio"
        Me.IN2_Led_NoEmbeddedAudio.Size = New System.Drawing.Size(192, 19)
        Me.IN2_Led_NoEmbeddedAudio.TabIndex = 10
        Me.IN2_Led_NoEmbeddedAudio.Text = "No Embedded Audio"
        Me.IN2_Led_NoEmbeddedAudio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_BlackError
        '
        Me.IN2_Led_BlackError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN2_Led_BlackError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_BlackError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_BlackError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_BlackError.Location = New System.Drawing.Point(14, 112)
        Me.IN2_Led_BlackError.Name = "IN2_Led_BlackError"
        Me.IN2_Led_BlackError.Size = New System.Drawing.Size(192, 19)
        Me.IN2_Led_BlackError.TabIndex = 9
        Me.IN2_Led_BlackError.Text = "Black Error"
        Me.IN2_Led_BlackError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_ColorDetectionError
        '
        Me.IN2_Led_ColorDetectionError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN2_Led_ColorDetectionError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_ColorDetectionError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_ColorDetectionError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_ColorDetectionError.Location = New System.Drawing.Point(14, 89)
        Me.IN2_Led_ColorDetectionError.Name = "IN2_Led_ColorDetectionError"
        Me.IN2_Led_ColorDetectionError.Size = New System.Drawing.Size(192, 19)
        Me.IN2_Led_ColorDetectionError.TabIndex = 5
        Me.IN2_Led_ColorDetectionError.Text = "Color Detection Error"
        Me.IN2_Led_ColorDetectionError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_NoSync
        '
        Me.IN2_Led_NoSync.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_NoSync.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_NoSync.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_NoSync.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_NoSync.Location = New System.Drawing.Point(14, 20)
        Me.IN2_Led_NoSync.Name = "IN2_Led_NoSync"
        Me.IN2_Led_NoSync.Size = New System.Drawing.Size(192, 19)
        Me.IN2_Led_NoSync.TabIndex = 1
        Me.IN2_Led_NoSync.Text = "No Sync"
        Me.IN2_Led_NoSync.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_FreezeError
        '
        Me.IN2_Led_FreezeError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN2_Led_FreezeError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_FreezeError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_FreezeError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_FreezeError.Location = New System.Drawing.Point(14, 66)
        Me.IN2_Led_FreezeError.Name = "IN2_Led_FreezeError"
        Me.IN2_Led_FreezeError.Size = New System.Drawing.Size(192, 19)
        Me.IN2_Led_FreezeError.TabIndex = 4
        Me.IN2_Led_FreezeError.Text = "Freeze Error"
        Me.IN2_Led_FreezeError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_VideoCRCError
        '
        Me.IN2_Led_VideoCRCError.BackColor = System.Drawing.Color.PaleGreen
        Me.IN2_Led_VideoCRCError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_VideoCRCError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_VideoCRCError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_VideoCRCError.Location = New System.Drawing.Point(14, 43)
        Me.IN2_Led_VideoCRCError.Name = "IN2_Led_VideoCRCError"
        Me.IN2_Led_VideoCRCError.Size = New System.Drawing.Size(192, 19)
        Me.IN2_Led_VideoCRCError.TabIndex = 3
        Me.IN2_Led_VideoCRCError.Text = "Video CRC Error"
        Me.IN2_Led_VideoCRCError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.PnlDelayTime2)
        Me.GroupBox16.Controls.Add(Me.MemoryPositionError2)
        Me.GroupBox16.Controls.Add(Me.IN2_Lbl_MemPosition)
        Me.GroupBox16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox16.ForeColor = System.Drawing.Color.White
        Me.GroupBox16.Location = New System.Drawing.Point(242, 19)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(196, 52)
        Me.GroupBox16.TabIndex = 39
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Delay Time"
        '
        'PnlDelayTime2
        '
        Me.PnlDelayTime2.Controls.Add(Me.lbl_In2_DelayTimeMask)
        Me.PnlDelayTime2.Controls.Add(Me.IN2_Nud_MemoryPosition)
        Me.PnlDelayTime2.Location = New System.Drawing.Point(55, 14)
        Me.PnlDelayTime2.Name = "PnlDelayTime2"
        Me.PnlDelayTime2.Size = New System.Drawing.Size(92, 30)
        Me.PnlDelayTime2.TabIndex = 41
        '
        'lbl_In2_DelayTimeMask
        '
        Me.lbl_In2_DelayTimeMask.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_In2_DelayTimeMask.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_In2_DelayTimeMask.ForeColor = System.Drawing.Color.Black
        Me.lbl_In2_DelayTimeMask.Location = New System.Drawing.Point(4, 4)
        Me.lbl_In2_DelayTimeMask.Name = "lbl_In2_DelayTimeMask"
        Me.lbl_In2_DelayTimeMask.Size = New System.Drawing.Size(60, 22)
        Me.lbl_In2_DelayTimeMask.TabIndex = 7
        Me.lbl_In2_DelayTimeMask.Text = "----"
        Me.lbl_In2_DelayTimeMask.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_In2_DelayTimeMask.Visible = False
        '
        'IN2_Nud_MemoryPosition
        '
        Me.IN2_Nud_MemoryPosition.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.IN2_Nud_MemoryPosition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.IN2_Nud_MemoryPosition.Location = New System.Drawing.Point(1, 0)
        Me.IN2_Nud_MemoryPosition.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.IN2_Nud_MemoryPosition.Name = "IN2_Nud_MemoryPosition"
        Me.IN2_Nud_MemoryPosition.Size = New System.Drawing.Size(81, 28)
        Me.IN2_Nud_MemoryPosition.TabIndex = 6
        Me.IN2_Nud_MemoryPosition.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.IN2_Nud_MemoryPosition.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'MemoryPositionError2
        '
        Me.MemoryPositionError2.AutoSize = True
        Me.MemoryPositionError2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MemoryPositionError2.ForeColor = System.Drawing.Color.Red
        Me.MemoryPositionError2.Location = New System.Drawing.Point(6, 22)
        Me.MemoryPositionError2.Name = "MemoryPositionError2"
        Me.MemoryPositionError2.Size = New System.Drawing.Size(43, 15)
        Me.MemoryPositionError2.TabIndex = 39
        Me.MemoryPositionError2.Text = "Error"
        Me.MemoryPositionError2.Visible = False
        '
        'IN2_Lbl_MemPosition
        '
        Me.IN2_Lbl_MemPosition.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Lbl_MemPosition.ForeColor = System.Drawing.Color.White
        Me.IN2_Lbl_MemPosition.Location = New System.Drawing.Point(144, 20)
        Me.IN2_Lbl_MemPosition.Name = "IN2_Lbl_MemPosition"
        Me.IN2_Lbl_MemPosition.Size = New System.Drawing.Size(43, 24)
        Me.IN2_Lbl_MemPosition.TabIndex = 37
        Me.IN2_Lbl_MemPosition.Text = "frm"
        Me.IN2_Lbl_MemPosition.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_SystemFormat
        '
        Me.Lbl_SystemFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_SystemFormat.ForeColor = System.Drawing.Color.White
        Me.Lbl_SystemFormat.Location = New System.Drawing.Point(151, 616)
        Me.Lbl_SystemFormat.Name = "Lbl_SystemFormat"
        Me.Lbl_SystemFormat.Size = New System.Drawing.Size(95, 24)
        Me.Lbl_SystemFormat.TabIndex = 46
        Me.Lbl_SystemFormat.Text = "1080/59.94p_A"
        Me.Lbl_SystemFormat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(45, 616)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(101, 24)
        Me.Label52.TabIndex = 45
        Me.Label52.Text = "System Format"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_AudioMode
        '
        Me.Lbl_AudioMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_AudioMode.ForeColor = System.Drawing.Color.White
        Me.Lbl_AudioMode.Location = New System.Drawing.Point(151, 636)
        Me.Lbl_AudioMode.Name = "Lbl_AudioMode"
        Me.Lbl_AudioMode.Size = New System.Drawing.Size(95, 24)
        Me.Lbl_AudioMode.TabIndex = 48
        Me.Lbl_AudioMode.Text = "PCM-Audio"
        Me.Lbl_AudioMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(45, 636)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(101, 24)
        Me.Label54.TabIndex = 47
        Me.Label54.Text = "Audio Mode"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer_InputButtons_Blink
        '
        Me.Timer_InputButtons_Blink.Interval = 300
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer_Blink_DelayMatch
        '
        Me.Timer_Blink_DelayMatch.Interval = 300
        '
        'FrmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1083, 703)
        Me.Controls.Add(Me.Lbl_AudioMode)
        Me.Controls.Add(Me.Grpb_Input2)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Lbl_DlyMode)
        Me.Controls.Add(Me.Lbl_DlyDetect)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Lbl_Reference)
        Me.Controls.Add(Me.Lbl_SystemFormat)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.GrpLogMenu)
        Me.Controls.Add(Me.Btn_SNMP)
        Me.Controls.Add(Me.Grpb_Main)
        Me.Controls.Add(Me.Grpb_Input1)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(19, 11)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1099, 742)
        Me.Name = "FrmMain"
        Me.Text = "80SDICS - SDI Changeover Switcher GUI"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Pnl_SettingMenu.ResumeLayout(False)
        Me.Grpb_Input1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.PnlDelayTime1.ResumeLayout(False)
        CType(Me.IN1_Nud_MemoryPosition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Grpb_Main.ResumeLayout(False)
        Me.Grpb_Main.PerformLayout()
        Me.GrpLogMenu.ResumeLayout(False)
        Me.GrpLogMenu.PerformLayout()
        Me.PnlLogMenu2.ResumeLayout(False)
        Me.Pnl_LogMenu.ResumeLayout(False)
        Me.Grpb_Input2.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.PnlDelayTime2.ResumeLayout(False)
        CType(Me.IN2_Nud_MemoryPosition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
