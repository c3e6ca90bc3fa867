Partial Class FrmErrorSetup
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmErrorSetup))
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.SyncError_TimeMode_Second = New System.Windows.Forms.RadioButton
        Me.SyncError_TimeMode_Frame = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.SyncError_Detect_ON = New System.Windows.Forms.RadioButton
        Me.SyncError_Detect_OFF = New System.Windows.Forms.RadioButton
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.SyncError_WaitTime = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.SyncError_Switch_ON = New System.Windows.Forms.RadioButton
        Me.SyncError_Switch_OFF = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.VideoCRCError_TimeMode_Second = New System.Windows.Forms.RadioButton
        Me.VideoCRCError_TimeMode_Frame = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.VideoCRCError_Detect_ON = New System.Windows.Forms.RadioButton
        Me.VideoCRCError_Detect_OFF = New System.Windows.Forms.RadioButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.VideoCRCError_WaitTime = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.VideoCRCError_Switch_ON = New System.Windows.Forms.RadioButton
        Me.VideoCRCError_Switch_OFF = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.FreezeError_TimeMode_Second = New System.Windows.Forms.RadioButton
        Me.FreezeError_TimeMode_Frame = New System.Windows.Forms.RadioButton
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.FreezeError_Detect_ON = New System.Windows.Forms.RadioButton
        Me.FreezeError_Detect_OFF = New System.Windows.Forms.RadioButton
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.FreezeError_WaitTime = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.FreezeError_Switch_ON = New System.Windows.Forms.RadioButton
        Me.FreezeError_Switch_OFF = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.ColorError_TimeMode_Second = New System.Windows.Forms.RadioButton
        Me.ColorError_TimeMode_Frame = New System.Windows.Forms.RadioButton
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.ColorError_Detect_ON = New System.Windows.Forms.RadioButton
        Me.ColorError_Detect_OFF = New System.Windows.Forms.RadioButton
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.ColorError_WaitTime = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.ColorError_Switch_ON = New System.Windows.Forms.RadioButton
        Me.ColorError_Switch_OFF = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.BlackError_TimeMode_Second = New System.Windows.Forms.RadioButton
        Me.BlackError_TimeMode_Frame = New System.Windows.Forms.RadioButton
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.BlackError_Detect_ON = New System.Windows.Forms.RadioButton
        Me.BlackError_Detect_OFF = New System.Windows.Forms.RadioButton
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.BlackError_WaitTime = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.BlackError_Switch_ON = New System.Windows.Forms.RadioButton
        Me.BlackError_Switch_OFF = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.Label27 = New System.Windows.Forms.Label
        Me.AudioNoneError_DetectG4_ON = New System.Windows.Forms.RadioButton
        Me.AudioNoneError_DetectG4_OFF = New System.Windows.Forms.RadioButton
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.AudioNoneError_DetectG3_ON = New System.Windows.Forms.RadioButton
        Me.AudioNoneError_DetectG3_OFF = New System.Windows.Forms.RadioButton
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.Label29 = New System.Windows.Forms.Label
        Me.AudioNoneError_DetectG2_ON = New System.Windows.Forms.RadioButton
        Me.AudioNoneError_DetectG2_OFF = New System.Windows.Forms.RadioButton
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.AudioNoneError_DetectG1_ON = New System.Windows.Forms.RadioButton
        Me.AudioNoneError_DetectG1_OFF = New System.Windows.Forms.RadioButton
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.AudioNoneError_SwitchG4_ON = New System.Windows.Forms.RadioButton
        Me.AudioNoneError_SwitchG4_OFF = New System.Windows.Forms.RadioButton
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.AudioNoneError_SwitchG3_ON = New System.Windows.Forms.RadioButton
        Me.AudioNoneError_SwitchG3_OFF = New System.Windows.Forms.RadioButton
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.AudioNoneError_TimeMode_Second = New System.Windows.Forms.RadioButton
        Me.AudioNoneError_TimeMode_Frame = New System.Windows.Forms.RadioButton
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.AudioNoneError_SwitchG2_ON = New System.Windows.Forms.RadioButton
        Me.AudioNoneError_SwitchG2_OFF = New System.Windows.Forms.RadioButton
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.AudioNoneError_WaitTime = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.AudioNoneError_SwitchG1_ON = New System.Windows.Forms.RadioButton
        Me.AudioNoneError_SwitchG1_OFF = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.CSParityError_DetectG4_ON = New System.Windows.Forms.RadioButton
        Me.CSParityError_DetectG4_OFF = New System.Windows.Forms.RadioButton
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.Label32 = New System.Windows.Forms.Label
        Me.CSParityError_DetectG3_ON = New System.Windows.Forms.RadioButton
        Me.CSParityError_DetectG3_OFF = New System.Windows.Forms.RadioButton
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.CSParityError_DetectG2_ON = New System.Windows.Forms.RadioButton
        Me.CSParityError_DetectG2_OFF = New System.Windows.Forms.RadioButton
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.Label34 = New System.Windows.Forms.Label
        Me.CSParityError_DetectG1_ON = New System.Windows.Forms.RadioButton
        Me.CSParityError_DetectG1_OFF = New System.Windows.Forms.RadioButton
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.CSParityError_SwitchG4_ON = New System.Windows.Forms.RadioButton
        Me.CSParityError_SwitchG4_OFF = New System.Windows.Forms.RadioButton
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.CSParityError_SwitchG3_ON = New System.Windows.Forms.RadioButton
        Me.CSParityError_SwitchG3_OFF = New System.Windows.Forms.RadioButton
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.Label37 = New System.Windows.Forms.Label
        Me.CSParityError_TimeMode_Second = New System.Windows.Forms.RadioButton
        Me.CSParityError_TimeMode_Frame = New System.Windows.Forms.RadioButton
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.Label38 = New System.Windows.Forms.Label
        Me.CSParityError_SwitchG2_ON = New System.Windows.Forms.RadioButton
        Me.CSParityError_SwitchG2_OFF = New System.Windows.Forms.RadioButton
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.CSParityError_WaitTime = New System.Windows.Forms.NumericUpDown
        Me.Label39 = New System.Windows.Forms.Label
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.Label40 = New System.Windows.Forms.Label
        Me.CSParityError_SwitchG1_ON = New System.Windows.Forms.RadioButton
        Me.CSParityError_SwitchG1_OFF = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel57 = New System.Windows.Forms.Panel
        Me.Label63 = New System.Windows.Forms.Label
        Me.AudioMuteMask = New System.Windows.Forms.NumericUpDown
        Me.Panel59 = New System.Windows.Forms.Panel
        Me.Label58 = New System.Windows.Forms.Label
        Me.AudioMuteError_DetectG8_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_DetectG8_OFF = New System.Windows.Forms.RadioButton
        Me.Panel61 = New System.Windows.Forms.Panel
        Me.Label60 = New System.Windows.Forms.Label
        Me.AudioMuteError_DetectG7_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_DetectG7_OFF = New System.Windows.Forms.RadioButton
        Me.Panel62 = New System.Windows.Forms.Panel
        Me.Label61 = New System.Windows.Forms.Label
        Me.AudioMuteError_DetectG6_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_DetectG6_OFF = New System.Windows.Forms.RadioButton
        Me.Panel63 = New System.Windows.Forms.Panel
        Me.Label62 = New System.Windows.Forms.Label
        Me.AudioMuteError_DetectG5_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_DetectG5_OFF = New System.Windows.Forms.RadioButton
        Me.Panel64 = New System.Windows.Forms.Panel
        Me.text8 = New System.Windows.Forms.Label
        Me.AudioMuteError_SwitchG8_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_SwitchG8_OFF = New System.Windows.Forms.RadioButton
        Me.Panel65 = New System.Windows.Forms.Panel
        Me.text7 = New System.Windows.Forms.Label
        Me.AudioMuteError_SwitchG7_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_SwitchG7_OFF = New System.Windows.Forms.RadioButton
        Me.Panel66 = New System.Windows.Forms.Panel
        Me.Label65 = New System.Windows.Forms.Label
        Me.AudioMuteError_SwitchG6_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_SwitchG6_OFF = New System.Windows.Forms.RadioButton
        Me.Panel67 = New System.Windows.Forms.Panel
        Me.Label66 = New System.Windows.Forms.Label
        Me.AudioMuteError_SwitchG5_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_SwitchG5_OFF = New System.Windows.Forms.RadioButton
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.Label41 = New System.Windows.Forms.Label
        Me.AudioMuteError_DetectG4_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_DetectG4_OFF = New System.Windows.Forms.RadioButton
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.Label42 = New System.Windows.Forms.Label
        Me.AudioMuteError_DetectG3_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_DetectG3_OFF = New System.Windows.Forms.RadioButton
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.Label43 = New System.Windows.Forms.Label
        Me.AudioMuteError_DetectG2_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_DetectG2_OFF = New System.Windows.Forms.RadioButton
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.AudioMuteError_DetectG1_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_DetectG1_OFF = New System.Windows.Forms.RadioButton
        Me.Panel45 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.AudioMuteError_SwitchG4_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_SwitchG4_OFF = New System.Windows.Forms.RadioButton
        Me.Panel46 = New System.Windows.Forms.Panel
        Me.Label46 = New System.Windows.Forms.Label
        Me.AudioMuteError_SwitchG3_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_SwitchG3_OFF = New System.Windows.Forms.RadioButton
        Me.Panel47 = New System.Windows.Forms.Panel
        Me.Label47 = New System.Windows.Forms.Label
        Me.AudioMuteError_TimeMode_Second = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_TimeMode_Frame = New System.Windows.Forms.RadioButton
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.AudioMuteError_SwitchG2_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_SwitchG2_OFF = New System.Windows.Forms.RadioButton
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.AudioMuteError_WaitTime = New System.Windows.Forms.NumericUpDown
        Me.Label49 = New System.Windows.Forms.Label
        Me.Panel50 = New System.Windows.Forms.Panel
        Me.Label50 = New System.Windows.Forms.Label
        Me.AudioMuteError_SwitchG1_ON = New System.Windows.Forms.RadioButton
        Me.AudioMuteError_SwitchG1_OFF = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel53 = New System.Windows.Forms.Panel
        Me.VideoCRCThreshold = New System.Windows.Forms.NumericUpDown
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Panel51 = New System.Windows.Forms.Panel
        Me.Label56 = New System.Windows.Forms.Label
        Me.BlackDetectionLevel = New System.Windows.Forms.NumericUpDown
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Panel56 = New System.Windows.Forms.Panel
        Me.ColorErrorLevel_Input2_Cr = New System.Windows.Forms.NumericUpDown
        Me.ColorErrorLevel_Input1_Cr = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.Panel55 = New System.Windows.Forms.Panel
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Panel54 = New System.Windows.Forms.Panel
        Me.ColorErrorLevel_Input2_Cb = New System.Windows.Forms.NumericUpDown
        Me.ColorErrorLevel_Input1_Cb = New System.Windows.Forms.NumericUpDown
        Me.Label52 = New System.Windows.Forms.Label
        Me.Panel52 = New System.Windows.Forms.Panel
        Me.ColorErrorLevel_Input2_Y = New System.Windows.Forms.NumericUpDown
        Me.ColorErrorLevel_Input1_Y = New System.Windows.Forms.NumericUpDown
        Me.Label51 = New System.Windows.Forms.Label
        Me.Btn_Setting_Cancel = New System.Windows.Forms.Button
        Me.Btn_Setting_OK = New System.Windows.Forms.Button
        Me.Btn_Setting_Apply = New System.Windows.Forms.Button
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Btn_Initialize = New System.Windows.Forms.Button
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Panel58 = New System.Windows.Forms.Panel
        Me.Label57 = New System.Windows.Forms.Label
        Me.NoErrorSwitch_TimeMode_Second = New System.Windows.Forms.RadioButton
        Me.NoErrorSwitch_TimeMode_Frame = New System.Windows.Forms.RadioButton
        Me.Panel60 = New System.Windows.Forms.Panel
        Me.NoErrorSwitch_WaitTime = New System.Windows.Forms.NumericUpDown
        Me.Label59 = New System.Windows.Forms.Label
        Me.GroupBox11.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.SyncError_WaitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.VideoCRCError_WaitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.FreezeError_WaitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.ColorError_WaitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        CType(Me.BlackError_WaitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel20.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        CType(Me.AudioNoneError_WaitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel24.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel39.SuspendLayout()
        CType(Me.CSParityError_WaitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel40.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel57.SuspendLayout()
        CType(Me.AudioMuteMask, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel59.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        CType(Me.AudioMuteError_WaitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel50.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel53.SuspendLayout()
        CType(Me.VideoCRCThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.Panel51.SuspendLayout()
        CType(Me.BlackDetectionLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.Panel56.SuspendLayout()
        CType(Me.ColorErrorLevel_Input2_Cr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorErrorLevel_Input1_Cr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel55.SuspendLayout()
        Me.Panel54.SuspendLayout()
        CType(Me.ColorErrorLevel_Input2_Cb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorErrorLevel_Input1_Cb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel52.SuspendLayout()
        CType(Me.ColorErrorLevel_Input2_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorErrorLevel_Input1_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel60.SuspendLayout()
        CType(Me.NoErrorSwitch_WaitTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel2)
        Me.GroupBox11.Controls.Add(Me.Panel1)
        Me.GroupBox11.Controls.Add(Me.Panel16)
        Me.GroupBox11.Controls.Add(Me.Panel17)
        Me.GroupBox11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.White
        Me.GroupBox11.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(215, 140)
        Me.GroupBox11.TabIndex = 31
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Tag = ""
        Me.GroupBox11.Text = "Sync Error"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.SyncError_TimeMode_Second)
        Me.Panel2.Controls.Add(Me.SyncError_TimeMode_Frame)
        Me.Panel2.ForeColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(6, 105)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(203, 23)
        Me.Panel2.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Time Mode"
        '
        'SyncError_TimeMode_Second
        '
        Me.SyncError_TimeMode_Second.AutoSize = True
        Me.SyncError_TimeMode_Second.ForeColor = System.Drawing.Color.White
        Me.SyncError_TimeMode_Second.Location = New System.Drawing.Point(73, 3)
        Me.SyncError_TimeMode_Second.Name = "SyncError_TimeMode_Second"
        Me.SyncError_TimeMode_Second.Size = New System.Drawing.Size(60, 16)
        Me.SyncError_TimeMode_Second.TabIndex = 5
        Me.SyncError_TimeMode_Second.Tag = "1"
        Me.SyncError_TimeMode_Second.Text = "Second"
        Me.SyncError_TimeMode_Second.UseVisualStyleBackColor = True
        '
        'SyncError_TimeMode_Frame
        '
        Me.SyncError_TimeMode_Frame.AutoSize = True
        Me.SyncError_TimeMode_Frame.Checked = True
        Me.SyncError_TimeMode_Frame.ForeColor = System.Drawing.Color.White
        Me.SyncError_TimeMode_Frame.Location = New System.Drawing.Point(134, 3)
        Me.SyncError_TimeMode_Frame.Name = "SyncError_TimeMode_Frame"
        Me.SyncError_TimeMode_Frame.Size = New System.Drawing.Size(55, 16)
        Me.SyncError_TimeMode_Frame.TabIndex = 1
        Me.SyncError_TimeMode_Frame.TabStop = True
        Me.SyncError_TimeMode_Frame.Tag = "0"
        Me.SyncError_TimeMode_Frame.Text = "Frame"
        Me.SyncError_TimeMode_Frame.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.SyncError_Detect_ON)
        Me.Panel1.Controls.Add(Me.SyncError_Detect_OFF)
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(6, 47)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(203, 23)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Detect"
        '
        'SyncError_Detect_ON
        '
        Me.SyncError_Detect_ON.AutoSize = True
        Me.SyncError_Detect_ON.Checked = True
        Me.SyncError_Detect_ON.ForeColor = System.Drawing.Color.White
        Me.SyncError_Detect_ON.Location = New System.Drawing.Point(73, 3)
        Me.SyncError_Detect_ON.Name = "SyncError_Detect_ON"
        Me.SyncError_Detect_ON.Size = New System.Drawing.Size(37, 16)
        Me.SyncError_Detect_ON.TabIndex = 2
        Me.SyncError_Detect_ON.TabStop = True
        Me.SyncError_Detect_ON.Tag = "1"
        Me.SyncError_Detect_ON.Text = "On"
        Me.SyncError_Detect_ON.UseVisualStyleBackColor = True
        '
        'SyncError_Detect_OFF
        '
        Me.SyncError_Detect_OFF.AutoSize = True
        Me.SyncError_Detect_OFF.ForeColor = System.Drawing.Color.White
        Me.SyncError_Detect_OFF.Location = New System.Drawing.Point(134, 3)
        Me.SyncError_Detect_OFF.Name = "SyncError_Detect_OFF"
        Me.SyncError_Detect_OFF.Size = New System.Drawing.Size(39, 16)
        Me.SyncError_Detect_OFF.TabIndex = 1
        Me.SyncError_Detect_OFF.Tag = "0"
        Me.SyncError_Detect_OFF.Text = "Off"
        Me.SyncError_Detect_OFF.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.SyncError_WaitTime)
        Me.Panel16.Controls.Add(Me.Label13)
        Me.Panel16.ForeColor = System.Drawing.Color.White
        Me.Panel16.Location = New System.Drawing.Point(6, 76)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(203, 23)
        Me.Panel16.TabIndex = 2
        '
        'SyncError_WaitTime
        '
        Me.SyncError_WaitTime.ForeColor = System.Drawing.Color.Black
        Me.SyncError_WaitTime.Location = New System.Drawing.Point(73, 2)
        Me.SyncError_WaitTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.SyncError_WaitTime.Name = "SyncError_WaitTime"
        Me.SyncError_WaitTime.Size = New System.Drawing.Size(55, 19)
        Me.SyncError_WaitTime.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(3, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 12)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Wait Time"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label12)
        Me.Panel17.Controls.Add(Me.SyncError_Switch_ON)
        Me.Panel17.Controls.Add(Me.SyncError_Switch_OFF)
        Me.Panel17.ForeColor = System.Drawing.Color.White
        Me.Panel17.Location = New System.Drawing.Point(6, 18)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(203, 23)
        Me.Panel17.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(3, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 12)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Switch"
        '
        'SyncError_Switch_ON
        '
        Me.SyncError_Switch_ON.AutoSize = True
        Me.SyncError_Switch_ON.Checked = True
        Me.SyncError_Switch_ON.ForeColor = System.Drawing.Color.White
        Me.SyncError_Switch_ON.Location = New System.Drawing.Point(73, 3)
        Me.SyncError_Switch_ON.Name = "SyncError_Switch_ON"
        Me.SyncError_Switch_ON.Size = New System.Drawing.Size(37, 16)
        Me.SyncError_Switch_ON.TabIndex = 0
        Me.SyncError_Switch_ON.TabStop = True
        Me.SyncError_Switch_ON.Tag = "1"
        Me.SyncError_Switch_ON.Text = "On"
        Me.SyncError_Switch_ON.UseVisualStyleBackColor = True
        '
        'SyncError_Switch_OFF
        '
        Me.SyncError_Switch_OFF.AutoSize = True
        Me.SyncError_Switch_OFF.ForeColor = System.Drawing.Color.White
        Me.SyncError_Switch_OFF.Location = New System.Drawing.Point(134, 3)
        Me.SyncError_Switch_OFF.Name = "SyncError_Switch_OFF"
        Me.SyncError_Switch_OFF.Size = New System.Drawing.Size(39, 16)
        Me.SyncError_Switch_OFF.TabIndex = 1
        Me.SyncError_Switch_OFF.Tag = "0"
        Me.SyncError_Switch_OFF.Text = "Off"
        Me.SyncError_Switch_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel6)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(15, 164)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(215, 140)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = ""
        Me.GroupBox1.Text = "Video CRC Error"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.VideoCRCError_TimeMode_Second)
        Me.Panel3.Controls.Add(Me.VideoCRCError_TimeMode_Frame)
        Me.Panel3.ForeColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(6, 105)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(203, 23)
        Me.Panel3.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Time Mode"
        '
        'VideoCRCError_TimeMode_Second
        '
        Me.VideoCRCError_TimeMode_Second.AutoSize = True
        Me.VideoCRCError_TimeMode_Second.ForeColor = System.Drawing.Color.White
        Me.VideoCRCError_TimeMode_Second.Location = New System.Drawing.Point(73, 3)
        Me.VideoCRCError_TimeMode_Second.Name = "VideoCRCError_TimeMode_Second"
        Me.VideoCRCError_TimeMode_Second.Size = New System.Drawing.Size(60, 16)
        Me.VideoCRCError_TimeMode_Second.TabIndex = 19
        Me.VideoCRCError_TimeMode_Second.Tag = "1"
        Me.VideoCRCError_TimeMode_Second.Text = "Second"
        Me.VideoCRCError_TimeMode_Second.UseVisualStyleBackColor = True
        '
        'VideoCRCError_TimeMode_Frame
        '
        Me.VideoCRCError_TimeMode_Frame.AutoSize = True
        Me.VideoCRCError_TimeMode_Frame.Checked = True
        Me.VideoCRCError_TimeMode_Frame.ForeColor = System.Drawing.Color.White
        Me.VideoCRCError_TimeMode_Frame.Location = New System.Drawing.Point(134, 3)
        Me.VideoCRCError_TimeMode_Frame.Name = "VideoCRCError_TimeMode_Frame"
        Me.VideoCRCError_TimeMode_Frame.Size = New System.Drawing.Size(55, 16)
        Me.VideoCRCError_TimeMode_Frame.TabIndex = 1
        Me.VideoCRCError_TimeMode_Frame.TabStop = True
        Me.VideoCRCError_TimeMode_Frame.Tag = "0"
        Me.VideoCRCError_TimeMode_Frame.Text = "Frame"
        Me.VideoCRCError_TimeMode_Frame.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.VideoCRCError_Detect_ON)
        Me.Panel4.Controls.Add(Me.VideoCRCError_Detect_OFF)
        Me.Panel4.ForeColor = System.Drawing.Color.White
        Me.Panel4.Location = New System.Drawing.Point(6, 47)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(203, 23)
        Me.Panel4.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Detect"
        '
        'VideoCRCError_Detect_ON
        '
        Me.VideoCRCError_Detect_ON.AutoSize = True
        Me.VideoCRCError_Detect_ON.Checked = True
        Me.VideoCRCError_Detect_ON.ForeColor = System.Drawing.Color.White
        Me.VideoCRCError_Detect_ON.Location = New System.Drawing.Point(73, 3)
        Me.VideoCRCError_Detect_ON.Name = "VideoCRCError_Detect_ON"
        Me.VideoCRCError_Detect_ON.Size = New System.Drawing.Size(37, 16)
        Me.VideoCRCError_Detect_ON.TabIndex = 17
        Me.VideoCRCError_Detect_ON.TabStop = True
        Me.VideoCRCError_Detect_ON.Tag = "1"
        Me.VideoCRCError_Detect_ON.Text = "On"
        Me.VideoCRCError_Detect_ON.UseVisualStyleBackColor = True
        '
        'VideoCRCError_Detect_OFF
        '
        Me.VideoCRCError_Detect_OFF.AutoSize = True
        Me.VideoCRCError_Detect_OFF.ForeColor = System.Drawing.Color.White
        Me.VideoCRCError_Detect_OFF.Location = New System.Drawing.Point(134, 3)
        Me.VideoCRCError_Detect_OFF.Name = "VideoCRCError_Detect_OFF"
        Me.VideoCRCError_Detect_OFF.Size = New System.Drawing.Size(39, 16)
        Me.VideoCRCError_Detect_OFF.TabIndex = 1
        Me.VideoCRCError_Detect_OFF.Tag = "0"
        Me.VideoCRCError_Detect_OFF.Text = "Off"
        Me.VideoCRCError_Detect_OFF.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.VideoCRCError_WaitTime)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.ForeColor = System.Drawing.Color.White
        Me.Panel5.Location = New System.Drawing.Point(6, 76)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(203, 23)
        Me.Panel5.TabIndex = 16
        '
        'VideoCRCError_WaitTime
        '
        Me.VideoCRCError_WaitTime.ForeColor = System.Drawing.Color.Black
        Me.VideoCRCError_WaitTime.Location = New System.Drawing.Point(73, 2)
        Me.VideoCRCError_WaitTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.VideoCRCError_WaitTime.Name = "VideoCRCError_WaitTime"
        Me.VideoCRCError_WaitTime.Size = New System.Drawing.Size(55, 19)
        Me.VideoCRCError_WaitTime.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Wait Time"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.VideoCRCError_Switch_ON)
        Me.Panel6.Controls.Add(Me.VideoCRCError_Switch_OFF)
        Me.Panel6.ForeColor = System.Drawing.Color.White
        Me.Panel6.Location = New System.Drawing.Point(6, 18)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(203, 23)
        Me.Panel6.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(3, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Switch"
        '
        'VideoCRCError_Switch_ON
        '
        Me.VideoCRCError_Switch_ON.AutoSize = True
        Me.VideoCRCError_Switch_ON.Checked = True
        Me.VideoCRCError_Switch_ON.ForeColor = System.Drawing.Color.White
        Me.VideoCRCError_Switch_ON.Location = New System.Drawing.Point(73, 3)
        Me.VideoCRCError_Switch_ON.Name = "VideoCRCError_Switch_ON"
        Me.VideoCRCError_Switch_ON.Size = New System.Drawing.Size(37, 16)
        Me.VideoCRCError_Switch_ON.TabIndex = 16
        Me.VideoCRCError_Switch_ON.TabStop = True
        Me.VideoCRCError_Switch_ON.Tag = "1"
        Me.VideoCRCError_Switch_ON.Text = "On"
        Me.VideoCRCError_Switch_ON.UseVisualStyleBackColor = True
        '
        'VideoCRCError_Switch_OFF
        '
        Me.VideoCRCError_Switch_OFF.AutoSize = True
        Me.VideoCRCError_Switch_OFF.ForeColor = System.Drawing.Color.White
        Me.VideoCRCError_Switch_OFF.Location = New System.Drawing.Point(134, 3)
        Me.VideoCRCError_Switch_OFF.Name = "VideoCRCError_Switch_OFF"
        Me.VideoCRCError_Switch_OFF.Size = New System.Drawing.Size(39, 16)
        Me.VideoCRCError_Switch_OFF.TabIndex = 1
        Me.VideoCRCError_Switch_OFF.Tag = "0"
        Me.VideoCRCError_Switch_OFF.Text = "Off"
        Me.VideoCRCError_Switch_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Controls.Add(Me.Panel8)
        Me.GroupBox2.Controls.Add(Me.Panel9)
        Me.GroupBox2.Controls.Add(Me.Panel10)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(236, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(215, 140)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = ""
        Me.GroupBox2.Text = "Freeze Error"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.FreezeError_TimeMode_Second)
        Me.Panel7.Controls.Add(Me.FreezeError_TimeMode_Frame)
        Me.Panel7.ForeColor = System.Drawing.Color.White
        Me.Panel7.Location = New System.Drawing.Point(6, 105)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(203, 23)
        Me.Panel7.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(3, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Time Mode"
        '
        'FreezeError_TimeMode_Second
        '
        Me.FreezeError_TimeMode_Second.AutoSize = True
        Me.FreezeError_TimeMode_Second.Checked = True
        Me.FreezeError_TimeMode_Second.ForeColor = System.Drawing.Color.White
        Me.FreezeError_TimeMode_Second.Location = New System.Drawing.Point(73, 3)
        Me.FreezeError_TimeMode_Second.Name = "FreezeError_TimeMode_Second"
        Me.FreezeError_TimeMode_Second.Size = New System.Drawing.Size(60, 16)
        Me.FreezeError_TimeMode_Second.TabIndex = 9
        Me.FreezeError_TimeMode_Second.TabStop = True
        Me.FreezeError_TimeMode_Second.Tag = "1"
        Me.FreezeError_TimeMode_Second.Text = "Second"
        Me.FreezeError_TimeMode_Second.UseVisualStyleBackColor = True
        '
        'FreezeError_TimeMode_Frame
        '
        Me.FreezeError_TimeMode_Frame.AutoSize = True
        Me.FreezeError_TimeMode_Frame.ForeColor = System.Drawing.Color.White
        Me.FreezeError_TimeMode_Frame.Location = New System.Drawing.Point(134, 3)
        Me.FreezeError_TimeMode_Frame.Name = "FreezeError_TimeMode_Frame"
        Me.FreezeError_TimeMode_Frame.Size = New System.Drawing.Size(55, 16)
        Me.FreezeError_TimeMode_Frame.TabIndex = 1
        Me.FreezeError_TimeMode_Frame.Tag = "0"
        Me.FreezeError_TimeMode_Frame.Text = "Frame"
        Me.FreezeError_TimeMode_Frame.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.FreezeError_Detect_ON)
        Me.Panel8.Controls.Add(Me.FreezeError_Detect_OFF)
        Me.Panel8.ForeColor = System.Drawing.Color.White
        Me.Panel8.Location = New System.Drawing.Point(6, 47)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(203, 23)
        Me.Panel8.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(3, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Detect"
        '
        'FreezeError_Detect_ON
        '
        Me.FreezeError_Detect_ON.AutoSize = True
        Me.FreezeError_Detect_ON.Checked = True
        Me.FreezeError_Detect_ON.ForeColor = System.Drawing.Color.White
        Me.FreezeError_Detect_ON.Location = New System.Drawing.Point(73, 3)
        Me.FreezeError_Detect_ON.Name = "FreezeError_Detect_ON"
        Me.FreezeError_Detect_ON.Size = New System.Drawing.Size(37, 16)
        Me.FreezeError_Detect_ON.TabIndex = 7
        Me.FreezeError_Detect_ON.TabStop = True
        Me.FreezeError_Detect_ON.Tag = "1"
        Me.FreezeError_Detect_ON.Text = "On"
        Me.FreezeError_Detect_ON.UseVisualStyleBackColor = True
        '
        'FreezeError_Detect_OFF
        '
        Me.FreezeError_Detect_OFF.AutoSize = True
        Me.FreezeError_Detect_OFF.ForeColor = System.Drawing.Color.White
        Me.FreezeError_Detect_OFF.Location = New System.Drawing.Point(134, 3)
        Me.FreezeError_Detect_OFF.Name = "FreezeError_Detect_OFF"
        Me.FreezeError_Detect_OFF.Size = New System.Drawing.Size(39, 16)
        Me.FreezeError_Detect_OFF.TabIndex = 1
        Me.FreezeError_Detect_OFF.Tag = "0"
        Me.FreezeError_Detect_OFF.Text = "Off"
        Me.FreezeError_Detect_OFF.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.FreezeError_WaitTime)
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.ForeColor = System.Drawing.Color.White
        Me.Panel9.Location = New System.Drawing.Point(6, 76)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(203, 23)
        Me.Panel9.TabIndex = 6
        '
        'FreezeError_WaitTime
        '
        Me.FreezeError_WaitTime.ForeColor = System.Drawing.Color.Black
        Me.FreezeError_WaitTime.Location = New System.Drawing.Point(73, 1)
        Me.FreezeError_WaitTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.FreezeError_WaitTime.Name = "FreezeError_WaitTime"
        Me.FreezeError_WaitTime.Size = New System.Drawing.Size(55, 19)
        Me.FreezeError_WaitTime.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(3, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 12)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Wait Time"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.FreezeError_Switch_ON)
        Me.Panel10.Controls.Add(Me.FreezeError_Switch_OFF)
        Me.Panel10.ForeColor = System.Drawing.Color.White
        Me.Panel10.Location = New System.Drawing.Point(6, 18)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(203, 23)
        Me.Panel10.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(3, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Switch"
        '
        'FreezeError_Switch_ON
        '
        Me.FreezeError_Switch_ON.AutoSize = True
        Me.FreezeError_Switch_ON.Checked = True
        Me.FreezeError_Switch_ON.ForeColor = System.Drawing.Color.White
        Me.FreezeError_Switch_ON.Location = New System.Drawing.Point(73, 3)
        Me.FreezeError_Switch_ON.Name = "FreezeError_Switch_ON"
        Me.FreezeError_Switch_ON.Size = New System.Drawing.Size(37, 16)
        Me.FreezeError_Switch_ON.TabIndex = 6
        Me.FreezeError_Switch_ON.TabStop = True
        Me.FreezeError_Switch_ON.Tag = "1"
        Me.FreezeError_Switch_ON.Text = "On"
        Me.FreezeError_Switch_ON.UseVisualStyleBackColor = True
        '
        'FreezeError_Switch_OFF
        '
        Me.FreezeError_Switch_OFF.AutoSize = True
        Me.FreezeError_Switch_OFF.ForeColor = System.Drawing.Color.White
        Me.FreezeError_Switch_OFF.Location = New System.Drawing.Point(134, 3)
        Me.FreezeError_Switch_OFF.Name = "FreezeError_Switch_OFF"
        Me.FreezeError_Switch_OFF.Size = New System.Drawing.Size(39, 16)
        Me.FreezeError_Switch_OFF.TabIndex = 1
        Me.FreezeError_Switch_OFF.Tag = "0"
        Me.FreezeError_Switch_OFF.Text = "Off"
        Me.FreezeError_Switch_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel11)
        Me.GroupBox3.Controls.Add(Me.Panel12)
        Me.GroupBox3.Controls.Add(Me.Panel13)
        Me.GroupBox3.Controls.Add(Me.Panel14)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(236, 164)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(215, 140)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = ""
        Me.GroupBox3.Text = "Color Error"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Controls.Add(Me.ColorError_TimeMode_Second)
        Me.Panel11.Controls.Add(Me.ColorError_TimeMode_Frame)
        Me.Panel11.ForeColor = System.Drawing.Color.White
        Me.Panel11.Location = New System.Drawing.Point(6, 105)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(203, 23)
        Me.Panel11.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(3, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Time Mode"
        '
        'ColorError_TimeMode_Second
        '
        Me.ColorError_TimeMode_Second.AutoSize = True
        Me.ColorError_TimeMode_Second.Checked = True
        Me.ColorError_TimeMode_Second.ForeColor = System.Drawing.Color.White
        Me.ColorError_TimeMode_Second.Location = New System.Drawing.Point(73, 3)
        Me.ColorError_TimeMode_Second.Name = "ColorError_TimeMode_Second"
        Me.ColorError_TimeMode_Second.Size = New System.Drawing.Size(60, 16)
        Me.ColorError_TimeMode_Second.TabIndex = 23
        Me.ColorError_TimeMode_Second.TabStop = True
        Me.ColorError_TimeMode_Second.Tag = "1"
        Me.ColorError_TimeMode_Second.Text = "Second"
        Me.ColorError_TimeMode_Second.UseVisualStyleBackColor = True
        '
        'ColorError_TimeMode_Frame
        '
        Me.ColorError_TimeMode_Frame.AutoSize = True
        Me.ColorError_TimeMode_Frame.ForeColor = System.Drawing.Color.White
        Me.ColorError_TimeMode_Frame.Location = New System.Drawing.Point(134, 3)
        Me.ColorError_TimeMode_Frame.Name = "ColorError_TimeMode_Frame"
        Me.ColorError_TimeMode_Frame.Size = New System.Drawing.Size(55, 16)
        Me.ColorError_TimeMode_Frame.TabIndex = 1
        Me.ColorError_TimeMode_Frame.Tag = "0"
        Me.ColorError_TimeMode_Frame.Text = "Frame"
        Me.ColorError_TimeMode_Frame.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label14)
        Me.Panel12.Controls.Add(Me.ColorError_Detect_ON)
        Me.Panel12.Controls.Add(Me.ColorError_Detect_OFF)
        Me.Panel12.ForeColor = System.Drawing.Color.White
        Me.Panel12.Location = New System.Drawing.Point(6, 47)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(203, 23)
        Me.Panel12.TabIndex = 19
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(3, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 12)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Detect"
        '
        'ColorError_Detect_ON
        '
        Me.ColorError_Detect_ON.AutoSize = True
        Me.ColorError_Detect_ON.Checked = True
        Me.ColorError_Detect_ON.ForeColor = System.Drawing.Color.White
        Me.ColorError_Detect_ON.Location = New System.Drawing.Point(73, 3)
        Me.ColorError_Detect_ON.Name = "ColorError_Detect_ON"
        Me.ColorError_Detect_ON.Size = New System.Drawing.Size(37, 16)
        Me.ColorError_Detect_ON.TabIndex = 21
        Me.ColorError_Detect_ON.TabStop = True
        Me.ColorError_Detect_ON.Tag = "1"
        Me.ColorError_Detect_ON.Text = "On"
        Me.ColorError_Detect_ON.UseVisualStyleBackColor = True
        '
        'ColorError_Detect_OFF
        '
        Me.ColorError_Detect_OFF.AutoSize = True
        Me.ColorError_Detect_OFF.ForeColor = System.Drawing.Color.White
        Me.ColorError_Detect_OFF.Location = New System.Drawing.Point(134, 3)
        Me.ColorError_Detect_OFF.Name = "ColorError_Detect_OFF"
        Me.ColorError_Detect_OFF.Size = New System.Drawing.Size(39, 16)
        Me.ColorError_Detect_OFF.TabIndex = 1
        Me.ColorError_Detect_OFF.Tag = "0"
        Me.ColorError_Detect_OFF.Text = "Off"
        Me.ColorError_Detect_OFF.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.ColorError_WaitTime)
        Me.Panel13.Controls.Add(Me.Label15)
        Me.Panel13.ForeColor = System.Drawing.Color.White
        Me.Panel13.Location = New System.Drawing.Point(6, 76)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(203, 23)
        Me.Panel13.TabIndex = 20
        '
        'ColorError_WaitTime
        '
        Me.ColorError_WaitTime.ForeColor = System.Drawing.Color.Black
        Me.ColorError_WaitTime.Location = New System.Drawing.Point(73, 2)
        Me.ColorError_WaitTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.ColorError_WaitTime.Name = "ColorError_WaitTime"
        Me.ColorError_WaitTime.Size = New System.Drawing.Size(55, 19)
        Me.ColorError_WaitTime.TabIndex = 22
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(3, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 12)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Wait Time"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label16)
        Me.Panel14.Controls.Add(Me.ColorError_Switch_ON)
        Me.Panel14.Controls.Add(Me.ColorError_Switch_OFF)
        Me.Panel14.ForeColor = System.Drawing.Color.White
        Me.Panel14.Location = New System.Drawing.Point(6, 18)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(203, 23)
        Me.Panel14.TabIndex = 18
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(3, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 12)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Switch"
        '
        'ColorError_Switch_ON
        '
        Me.ColorError_Switch_ON.AutoSize = True
        Me.ColorError_Switch_ON.Checked = True
        Me.ColorError_Switch_ON.ForeColor = System.Drawing.Color.White
        Me.ColorError_Switch_ON.Location = New System.Drawing.Point(73, 3)
        Me.ColorError_Switch_ON.Name = "ColorError_Switch_ON"
        Me.ColorError_Switch_ON.Size = New System.Drawing.Size(37, 16)
        Me.ColorError_Switch_ON.TabIndex = 20
        Me.ColorError_Switch_ON.TabStop = True
        Me.ColorError_Switch_ON.Tag = "1"
        Me.ColorError_Switch_ON.Text = "On"
        Me.ColorError_Switch_ON.UseVisualStyleBackColor = True
        '
        'ColorError_Switch_OFF
        '
        Me.ColorError_Switch_OFF.AutoSize = True
        Me.ColorError_Switch_OFF.ForeColor = System.Drawing.Color.White
        Me.ColorError_Switch_OFF.Location = New System.Drawing.Point(134, 3)
        Me.ColorError_Switch_OFF.Name = "ColorError_Switch_OFF"
        Me.ColorError_Switch_OFF.Size = New System.Drawing.Size(39, 16)
        Me.ColorError_Switch_OFF.TabIndex = 1
        Me.ColorError_Switch_OFF.Tag = "0"
        Me.ColorError_Switch_OFF.Text = "Off"
        Me.ColorError_Switch_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel15)
        Me.GroupBox4.Controls.Add(Me.Panel18)
        Me.GroupBox4.Controls.Add(Me.Panel19)
        Me.GroupBox4.Controls.Add(Me.Panel20)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(457, 18)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(215, 140)
        Me.GroupBox4.TabIndex = 35
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = ""
        Me.GroupBox4.Text = "Black Error"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label17)
        Me.Panel15.Controls.Add(Me.BlackError_TimeMode_Second)
        Me.Panel15.Controls.Add(Me.BlackError_TimeMode_Frame)
        Me.Panel15.ForeColor = System.Drawing.Color.White
        Me.Panel15.Location = New System.Drawing.Point(6, 105)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(203, 23)
        Me.Panel15.TabIndex = 11
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(3, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 12)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Time Mode"
        '
        'BlackError_TimeMode_Second
        '
        Me.BlackError_TimeMode_Second.AutoSize = True
        Me.BlackError_TimeMode_Second.Checked = True
        Me.BlackError_TimeMode_Second.ForeColor = System.Drawing.Color.White
        Me.BlackError_TimeMode_Second.Location = New System.Drawing.Point(77, 3)
        Me.BlackError_TimeMode_Second.Name = "BlackError_TimeMode_Second"
        Me.BlackError_TimeMode_Second.Size = New System.Drawing.Size(60, 16)
        Me.BlackError_TimeMode_Second.TabIndex = 13
        Me.BlackError_TimeMode_Second.TabStop = True
        Me.BlackError_TimeMode_Second.Tag = "1"
        Me.BlackError_TimeMode_Second.Text = "Second"
        Me.BlackError_TimeMode_Second.UseVisualStyleBackColor = True
        '
        'BlackError_TimeMode_Frame
        '
        Me.BlackError_TimeMode_Frame.AutoSize = True
        Me.BlackError_TimeMode_Frame.ForeColor = System.Drawing.Color.White
        Me.BlackError_TimeMode_Frame.Location = New System.Drawing.Point(138, 3)
        Me.BlackError_TimeMode_Frame.Name = "BlackError_TimeMode_Frame"
        Me.BlackError_TimeMode_Frame.Size = New System.Drawing.Size(55, 16)
        Me.BlackError_TimeMode_Frame.TabIndex = 1
        Me.BlackError_TimeMode_Frame.Tag = "0"
        Me.BlackError_TimeMode_Frame.Text = "Frame"
        Me.BlackError_TimeMode_Frame.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label18)
        Me.Panel18.Controls.Add(Me.BlackError_Detect_ON)
        Me.Panel18.Controls.Add(Me.BlackError_Detect_OFF)
        Me.Panel18.ForeColor = System.Drawing.Color.White
        Me.Panel18.Location = New System.Drawing.Point(6, 47)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(203, 23)
        Me.Panel18.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(3, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 12)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Detect"
        '
        'BlackError_Detect_ON
        '
        Me.BlackError_Detect_ON.AutoSize = True
        Me.BlackError_Detect_ON.Checked = True
        Me.BlackError_Detect_ON.ForeColor = System.Drawing.Color.White
        Me.BlackError_Detect_ON.Location = New System.Drawing.Point(77, 3)
        Me.BlackError_Detect_ON.Name = "BlackError_Detect_ON"
        Me.BlackError_Detect_ON.Size = New System.Drawing.Size(37, 16)
        Me.BlackError_Detect_ON.TabIndex = 11
        Me.BlackError_Detect_ON.TabStop = True
        Me.BlackError_Detect_ON.Tag = "1"
        Me.BlackError_Detect_ON.Text = "On"
        Me.BlackError_Detect_ON.UseVisualStyleBackColor = True
        '
        'BlackError_Detect_OFF
        '
        Me.BlackError_Detect_OFF.AutoSize = True
        Me.BlackError_Detect_OFF.ForeColor = System.Drawing.Color.White
        Me.BlackError_Detect_OFF.Location = New System.Drawing.Point(138, 3)
        Me.BlackError_Detect_OFF.Name = "BlackError_Detect_OFF"
        Me.BlackError_Detect_OFF.Size = New System.Drawing.Size(39, 16)
        Me.BlackError_Detect_OFF.TabIndex = 1
        Me.BlackError_Detect_OFF.Tag = "0"
        Me.BlackError_Detect_OFF.Text = "Off"
        Me.BlackError_Detect_OFF.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.BlackError_WaitTime)
        Me.Panel19.Controls.Add(Me.Label19)
        Me.Panel19.ForeColor = System.Drawing.Color.White
        Me.Panel19.Location = New System.Drawing.Point(6, 76)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(203, 23)
        Me.Panel19.TabIndex = 10
        '
        'BlackError_WaitTime
        '
        Me.BlackError_WaitTime.ForeColor = System.Drawing.Color.Black
        Me.BlackError_WaitTime.Location = New System.Drawing.Point(77, 2)
        Me.BlackError_WaitTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.BlackError_WaitTime.Name = "BlackError_WaitTime"
        Me.BlackError_WaitTime.Size = New System.Drawing.Size(55, 19)
        Me.BlackError_WaitTime.TabIndex = 12
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(3, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 12)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Wait Time"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Label20)
        Me.Panel20.Controls.Add(Me.BlackError_Switch_ON)
        Me.Panel20.Controls.Add(Me.BlackError_Switch_OFF)
        Me.Panel20.ForeColor = System.Drawing.Color.White
        Me.Panel20.Location = New System.Drawing.Point(6, 18)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(203, 23)
        Me.Panel20.TabIndex = 8
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(3, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 12)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Switch"
        '
        'BlackError_Switch_ON
        '
        Me.BlackError_Switch_ON.AutoSize = True
        Me.BlackError_Switch_ON.Checked = True
        Me.BlackError_Switch_ON.ForeColor = System.Drawing.Color.White
        Me.BlackError_Switch_ON.Location = New System.Drawing.Point(77, 3)
        Me.BlackError_Switch_ON.Name = "BlackError_Switch_ON"
        Me.BlackError_Switch_ON.Size = New System.Drawing.Size(37, 16)
        Me.BlackError_Switch_ON.TabIndex = 10
        Me.BlackError_Switch_ON.TabStop = True
        Me.BlackError_Switch_ON.Tag = "1"
        Me.BlackError_Switch_ON.Text = "On"
        Me.BlackError_Switch_ON.UseVisualStyleBackColor = True
        '
        'BlackError_Switch_OFF
        '
        Me.BlackError_Switch_OFF.AutoSize = True
        Me.BlackError_Switch_OFF.ForeColor = System.Drawing.Color.White
        Me.BlackError_Switch_OFF.Location = New System.Drawing.Point(138, 3)
        Me.BlackError_Switch_OFF.Name = "BlackError_Switch_OFF"
        Me.BlackError_Switch_OFF.Size = New System.Drawing.Size(39, 16)
        Me.BlackError_Switch_OFF.TabIndex = 1
        Me.BlackError_Switch_OFF.Tag = "0"
        Me.BlackError_Switch_OFF.Text = "Off"
        Me.BlackError_Switch_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel27)
        Me.GroupBox5.Controls.Add(Me.Panel28)
        Me.GroupBox5.Controls.Add(Me.Panel29)
        Me.GroupBox5.Controls.Add(Me.Panel30)
        Me.GroupBox5.Controls.Add(Me.Panel26)
        Me.GroupBox5.Controls.Add(Me.Panel25)
        Me.GroupBox5.Controls.Add(Me.Panel21)
        Me.GroupBox5.Controls.Add(Me.Panel22)
        Me.GroupBox5.Controls.Add(Me.Panel23)
        Me.GroupBox5.Controls.Add(Me.Panel24)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Location = New System.Drawing.Point(15, 310)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(215, 316)
        Me.GroupBox5.TabIndex = 36
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = ""
        Me.GroupBox5.Text = "Audio None Error"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.Label27)
        Me.Panel27.Controls.Add(Me.AudioNoneError_DetectG4_ON)
        Me.Panel27.Controls.Add(Me.AudioNoneError_DetectG4_OFF)
        Me.Panel27.ForeColor = System.Drawing.Color.White
        Me.Panel27.Location = New System.Drawing.Point(6, 221)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(203, 23)
        Me.Panel27.TabIndex = 35
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(3, 5)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(57, 12)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Detect G4"
        '
        'AudioNoneError_DetectG4_ON
        '
        Me.AudioNoneError_DetectG4_ON.AutoSize = True
        Me.AudioNoneError_DetectG4_ON.Checked = True
        Me.AudioNoneError_DetectG4_ON.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_DetectG4_ON.Location = New System.Drawing.Point(73, 3)
        Me.AudioNoneError_DetectG4_ON.Name = "AudioNoneError_DetectG4_ON"
        Me.AudioNoneError_DetectG4_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioNoneError_DetectG4_ON.TabIndex = 2
        Me.AudioNoneError_DetectG4_ON.TabStop = True
        Me.AudioNoneError_DetectG4_ON.Tag = "1"
        Me.AudioNoneError_DetectG4_ON.Text = "On"
        Me.AudioNoneError_DetectG4_ON.UseVisualStyleBackColor = True
        '
        'AudioNoneError_DetectG4_OFF
        '
        Me.AudioNoneError_DetectG4_OFF.AutoSize = True
        Me.AudioNoneError_DetectG4_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_DetectG4_OFF.Location = New System.Drawing.Point(134, 3)
        Me.AudioNoneError_DetectG4_OFF.Name = "AudioNoneError_DetectG4_OFF"
        Me.AudioNoneError_DetectG4_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioNoneError_DetectG4_OFF.TabIndex = 1
        Me.AudioNoneError_DetectG4_OFF.Tag = "0"
        Me.AudioNoneError_DetectG4_OFF.Text = "Off"
        Me.AudioNoneError_DetectG4_OFF.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.Label28)
        Me.Panel28.Controls.Add(Me.AudioNoneError_DetectG3_ON)
        Me.Panel28.Controls.Add(Me.AudioNoneError_DetectG3_OFF)
        Me.Panel28.ForeColor = System.Drawing.Color.White
        Me.Panel28.Location = New System.Drawing.Point(6, 192)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(203, 23)
        Me.Panel28.TabIndex = 34
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(3, 5)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 12)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Detect G3"
        '
        'AudioNoneError_DetectG3_ON
        '
        Me.AudioNoneError_DetectG3_ON.AutoSize = True
        Me.AudioNoneError_DetectG3_ON.Checked = True
        Me.AudioNoneError_DetectG3_ON.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_DetectG3_ON.Location = New System.Drawing.Point(73, 3)
        Me.AudioNoneError_DetectG3_ON.Name = "AudioNoneError_DetectG3_ON"
        Me.AudioNoneError_DetectG3_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioNoneError_DetectG3_ON.TabIndex = 2
        Me.AudioNoneError_DetectG3_ON.TabStop = True
        Me.AudioNoneError_DetectG3_ON.Tag = "1"
        Me.AudioNoneError_DetectG3_ON.Text = "On"
        Me.AudioNoneError_DetectG3_ON.UseVisualStyleBackColor = True
        '
        'AudioNoneError_DetectG3_OFF
        '
        Me.AudioNoneError_DetectG3_OFF.AutoSize = True
        Me.AudioNoneError_DetectG3_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_DetectG3_OFF.Location = New System.Drawing.Point(134, 3)
        Me.AudioNoneError_DetectG3_OFF.Name = "AudioNoneError_DetectG3_OFF"
        Me.AudioNoneError_DetectG3_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioNoneError_DetectG3_OFF.TabIndex = 1
        Me.AudioNoneError_DetectG3_OFF.Tag = "0"
        Me.AudioNoneError_DetectG3_OFF.Text = "Off"
        Me.AudioNoneError_DetectG3_OFF.UseVisualStyleBackColor = True
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.Label29)
        Me.Panel29.Controls.Add(Me.AudioNoneError_DetectG2_ON)
        Me.Panel29.Controls.Add(Me.AudioNoneError_DetectG2_OFF)
        Me.Panel29.ForeColor = System.Drawing.Color.White
        Me.Panel29.Location = New System.Drawing.Point(6, 163)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(203, 23)
        Me.Panel29.TabIndex = 33
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(3, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(57, 12)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Detect G2"
        '
        'AudioNoneError_DetectG2_ON
        '
        Me.AudioNoneError_DetectG2_ON.AutoSize = True
        Me.AudioNoneError_DetectG2_ON.Checked = True
        Me.AudioNoneError_DetectG2_ON.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_DetectG2_ON.Location = New System.Drawing.Point(73, 3)
        Me.AudioNoneError_DetectG2_ON.Name = "AudioNoneError_DetectG2_ON"
        Me.AudioNoneError_DetectG2_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioNoneError_DetectG2_ON.TabIndex = 2
        Me.AudioNoneError_DetectG2_ON.TabStop = True
        Me.AudioNoneError_DetectG2_ON.Tag = "1"
        Me.AudioNoneError_DetectG2_ON.Text = "On"
        Me.AudioNoneError_DetectG2_ON.UseVisualStyleBackColor = True
        '
        'AudioNoneError_DetectG2_OFF
        '
        Me.AudioNoneError_DetectG2_OFF.AutoSize = True
        Me.AudioNoneError_DetectG2_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_DetectG2_OFF.Location = New System.Drawing.Point(134, 3)
        Me.AudioNoneError_DetectG2_OFF.Name = "AudioNoneError_DetectG2_OFF"
        Me.AudioNoneError_DetectG2_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioNoneError_DetectG2_OFF.TabIndex = 1
        Me.AudioNoneError_DetectG2_OFF.Tag = "0"
        Me.AudioNoneError_DetectG2_OFF.Text = "Off"
        Me.AudioNoneError_DetectG2_OFF.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.Label30)
        Me.Panel30.Controls.Add(Me.AudioNoneError_DetectG1_ON)
        Me.Panel30.Controls.Add(Me.AudioNoneError_DetectG1_OFF)
        Me.Panel30.ForeColor = System.Drawing.Color.White
        Me.Panel30.Location = New System.Drawing.Point(6, 134)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(203, 23)
        Me.Panel30.TabIndex = 32
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(3, 5)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(57, 12)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Detect G1"
        '
        'AudioNoneError_DetectG1_ON
        '
        Me.AudioNoneError_DetectG1_ON.AutoSize = True
        Me.AudioNoneError_DetectG1_ON.Checked = True
        Me.AudioNoneError_DetectG1_ON.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_DetectG1_ON.Location = New System.Drawing.Point(73, 3)
        Me.AudioNoneError_DetectG1_ON.Name = "AudioNoneError_DetectG1_ON"
        Me.AudioNoneError_DetectG1_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioNoneError_DetectG1_ON.TabIndex = 2
        Me.AudioNoneError_DetectG1_ON.TabStop = True
        Me.AudioNoneError_DetectG1_ON.Tag = "1"
        Me.AudioNoneError_DetectG1_ON.Text = "On"
        Me.AudioNoneError_DetectG1_ON.UseVisualStyleBackColor = True
        '
        'AudioNoneError_DetectG1_OFF
        '
        Me.AudioNoneError_DetectG1_OFF.AutoSize = True
        Me.AudioNoneError_DetectG1_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_DetectG1_OFF.Location = New System.Drawing.Point(134, 3)
        Me.AudioNoneError_DetectG1_OFF.Name = "AudioNoneError_DetectG1_OFF"
        Me.AudioNoneError_DetectG1_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioNoneError_DetectG1_OFF.TabIndex = 1
        Me.AudioNoneError_DetectG1_OFF.Tag = "0"
        Me.AudioNoneError_DetectG1_OFF.Text = "Off"
        Me.AudioNoneError_DetectG1_OFF.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Label26)
        Me.Panel26.Controls.Add(Me.AudioNoneError_SwitchG4_ON)
        Me.Panel26.Controls.Add(Me.AudioNoneError_SwitchG4_OFF)
        Me.Panel26.ForeColor = System.Drawing.Color.White
        Me.Panel26.Location = New System.Drawing.Point(6, 105)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(203, 23)
        Me.Panel26.TabIndex = 31
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(3, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 12)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "Switch G4"
        '
        'AudioNoneError_SwitchG4_ON
        '
        Me.AudioNoneError_SwitchG4_ON.AutoSize = True
        Me.AudioNoneError_SwitchG4_ON.Checked = True
        Me.AudioNoneError_SwitchG4_ON.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_SwitchG4_ON.Location = New System.Drawing.Point(73, 3)
        Me.AudioNoneError_SwitchG4_ON.Name = "AudioNoneError_SwitchG4_ON"
        Me.AudioNoneError_SwitchG4_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioNoneError_SwitchG4_ON.TabIndex = 2
        Me.AudioNoneError_SwitchG4_ON.TabStop = True
        Me.AudioNoneError_SwitchG4_ON.Tag = "1"
        Me.AudioNoneError_SwitchG4_ON.Text = "On"
        Me.AudioNoneError_SwitchG4_ON.UseVisualStyleBackColor = True
        '
        'AudioNoneError_SwitchG4_OFF
        '
        Me.AudioNoneError_SwitchG4_OFF.AutoSize = True
        Me.AudioNoneError_SwitchG4_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_SwitchG4_OFF.Location = New System.Drawing.Point(134, 3)
        Me.AudioNoneError_SwitchG4_OFF.Name = "AudioNoneError_SwitchG4_OFF"
        Me.AudioNoneError_SwitchG4_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioNoneError_SwitchG4_OFF.TabIndex = 1
        Me.AudioNoneError_SwitchG4_OFF.Tag = "0"
        Me.AudioNoneError_SwitchG4_OFF.Text = "Off"
        Me.AudioNoneError_SwitchG4_OFF.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.Label25)
        Me.Panel25.Controls.Add(Me.AudioNoneError_SwitchG3_ON)
        Me.Panel25.Controls.Add(Me.AudioNoneError_SwitchG3_OFF)
        Me.Panel25.ForeColor = System.Drawing.Color.White
        Me.Panel25.Location = New System.Drawing.Point(6, 76)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(203, 23)
        Me.Panel25.TabIndex = 30
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(3, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 12)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Switch G3"
        '
        'AudioNoneError_SwitchG3_ON
        '
        Me.AudioNoneError_SwitchG3_ON.AutoSize = True
        Me.AudioNoneError_SwitchG3_ON.Checked = True
        Me.AudioNoneError_SwitchG3_ON.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_SwitchG3_ON.Location = New System.Drawing.Point(73, 3)
        Me.AudioNoneError_SwitchG3_ON.Name = "AudioNoneError_SwitchG3_ON"
        Me.AudioNoneError_SwitchG3_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioNoneError_SwitchG3_ON.TabIndex = 2
        Me.AudioNoneError_SwitchG3_ON.TabStop = True
        Me.AudioNoneError_SwitchG3_ON.Tag = "1"
        Me.AudioNoneError_SwitchG3_ON.Text = "On"
        Me.AudioNoneError_SwitchG3_ON.UseVisualStyleBackColor = True
        '
        'AudioNoneError_SwitchG3_OFF
        '
        Me.AudioNoneError_SwitchG3_OFF.AutoSize = True
        Me.AudioNoneError_SwitchG3_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_SwitchG3_OFF.Location = New System.Drawing.Point(134, 3)
        Me.AudioNoneError_SwitchG3_OFF.Name = "AudioNoneError_SwitchG3_OFF"
        Me.AudioNoneError_SwitchG3_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioNoneError_SwitchG3_OFF.TabIndex = 1
        Me.AudioNoneError_SwitchG3_OFF.Tag = "0"
        Me.AudioNoneError_SwitchG3_OFF.Text = "Off"
        Me.AudioNoneError_SwitchG3_OFF.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Label21)
        Me.Panel21.Controls.Add(Me.AudioNoneError_TimeMode_Second)
        Me.Panel21.Controls.Add(Me.AudioNoneError_TimeMode_Frame)
        Me.Panel21.ForeColor = System.Drawing.Color.White
        Me.Panel21.Location = New System.Drawing.Point(6, 279)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(203, 23)
        Me.Panel21.TabIndex = 37
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(3, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 12)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Time Mode"
        '
        'AudioNoneError_TimeMode_Second
        '
        Me.AudioNoneError_TimeMode_Second.AutoSize = True
        Me.AudioNoneError_TimeMode_Second.Checked = True
        Me.AudioNoneError_TimeMode_Second.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_TimeMode_Second.Location = New System.Drawing.Point(73, 3)
        Me.AudioNoneError_TimeMode_Second.Name = "AudioNoneError_TimeMode_Second"
        Me.AudioNoneError_TimeMode_Second.Size = New System.Drawing.Size(60, 16)
        Me.AudioNoneError_TimeMode_Second.TabIndex = 2
        Me.AudioNoneError_TimeMode_Second.TabStop = True
        Me.AudioNoneError_TimeMode_Second.Tag = "1"
        Me.AudioNoneError_TimeMode_Second.Text = "Second"
        Me.AudioNoneError_TimeMode_Second.UseVisualStyleBackColor = True
        '
        'AudioNoneError_TimeMode_Frame
        '
        Me.AudioNoneError_TimeMode_Frame.AutoSize = True
        Me.AudioNoneError_TimeMode_Frame.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_TimeMode_Frame.Location = New System.Drawing.Point(134, 3)
        Me.AudioNoneError_TimeMode_Frame.Name = "AudioNoneError_TimeMode_Frame"
        Me.AudioNoneError_TimeMode_Frame.Size = New System.Drawing.Size(55, 16)
        Me.AudioNoneError_TimeMode_Frame.TabIndex = 1
        Me.AudioNoneError_TimeMode_Frame.Tag = "0"
        Me.AudioNoneError_TimeMode_Frame.Text = "Frame"
        Me.AudioNoneError_TimeMode_Frame.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label22)
        Me.Panel22.Controls.Add(Me.AudioNoneError_SwitchG2_ON)
        Me.Panel22.Controls.Add(Me.AudioNoneError_SwitchG2_OFF)
        Me.Panel22.ForeColor = System.Drawing.Color.White
        Me.Panel22.Location = New System.Drawing.Point(6, 47)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(203, 23)
        Me.Panel22.TabIndex = 29
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(3, 5)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 12)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Switch G2"
        '
        'AudioNoneError_SwitchG2_ON
        '
        Me.AudioNoneError_SwitchG2_ON.AutoSize = True
        Me.AudioNoneError_SwitchG2_ON.Checked = True
        Me.AudioNoneError_SwitchG2_ON.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_SwitchG2_ON.Location = New System.Drawing.Point(73, 3)
        Me.AudioNoneError_SwitchG2_ON.Name = "AudioNoneError_SwitchG2_ON"
        Me.AudioNoneError_SwitchG2_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioNoneError_SwitchG2_ON.TabIndex = 2
        Me.AudioNoneError_SwitchG2_ON.TabStop = True
        Me.AudioNoneError_SwitchG2_ON.Tag = "1"
        Me.AudioNoneError_SwitchG2_ON.Text = "On"
        Me.AudioNoneError_SwitchG2_ON.UseVisualStyleBackColor = True
        '
        'AudioNoneError_SwitchG2_OFF
        '
        Me.AudioNoneError_SwitchG2_OFF.AutoSize = True
        Me.AudioNoneError_SwitchG2_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_SwitchG2_OFF.Location = New System.Drawing.Point(134, 3)
        Me.AudioNoneError_SwitchG2_OFF.Name = "AudioNoneError_SwitchG2_OFF"
        Me.AudioNoneError_SwitchG2_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioNoneError_SwitchG2_OFF.TabIndex = 1
        Me.AudioNoneError_SwitchG2_OFF.Tag = "0"
        Me.AudioNoneError_SwitchG2_OFF.Text = "Off"
        Me.AudioNoneError_SwitchG2_OFF.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.AudioNoneError_WaitTime)
        Me.Panel23.Controls.Add(Me.Label23)
        Me.Panel23.ForeColor = System.Drawing.Color.White
        Me.Panel23.Location = New System.Drawing.Point(6, 250)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(203, 23)
        Me.Panel23.TabIndex = 36
        '
        'AudioNoneError_WaitTime
        '
        Me.AudioNoneError_WaitTime.ForeColor = System.Drawing.Color.Black
        Me.AudioNoneError_WaitTime.Location = New System.Drawing.Point(73, 2)
        Me.AudioNoneError_WaitTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.AudioNoneError_WaitTime.Name = "AudioNoneError_WaitTime"
        Me.AudioNoneError_WaitTime.Size = New System.Drawing.Size(55, 19)
        Me.AudioNoneError_WaitTime.TabIndex = 15
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(3, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 12)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Wait Time"
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.Label24)
        Me.Panel24.Controls.Add(Me.AudioNoneError_SwitchG1_ON)
        Me.Panel24.Controls.Add(Me.AudioNoneError_SwitchG1_OFF)
        Me.Panel24.ForeColor = System.Drawing.Color.White
        Me.Panel24.Location = New System.Drawing.Point(6, 18)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(203, 23)
        Me.Panel24.TabIndex = 28
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(3, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 12)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "Switch G1"
        '
        'AudioNoneError_SwitchG1_ON
        '
        Me.AudioNoneError_SwitchG1_ON.AutoSize = True
        Me.AudioNoneError_SwitchG1_ON.Checked = True
        Me.AudioNoneError_SwitchG1_ON.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_SwitchG1_ON.Location = New System.Drawing.Point(73, 3)
        Me.AudioNoneError_SwitchG1_ON.Name = "AudioNoneError_SwitchG1_ON"
        Me.AudioNoneError_SwitchG1_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioNoneError_SwitchG1_ON.TabIndex = 2
        Me.AudioNoneError_SwitchG1_ON.TabStop = True
        Me.AudioNoneError_SwitchG1_ON.Tag = "1"
        Me.AudioNoneError_SwitchG1_ON.Text = "On"
        Me.AudioNoneError_SwitchG1_ON.UseVisualStyleBackColor = True
        '
        'AudioNoneError_SwitchG1_OFF
        '
        Me.AudioNoneError_SwitchG1_OFF.AutoSize = True
        Me.AudioNoneError_SwitchG1_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioNoneError_SwitchG1_OFF.Location = New System.Drawing.Point(134, 3)
        Me.AudioNoneError_SwitchG1_OFF.Name = "AudioNoneError_SwitchG1_OFF"
        Me.AudioNoneError_SwitchG1_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioNoneError_SwitchG1_OFF.TabIndex = 1
        Me.AudioNoneError_SwitchG1_OFF.Tag = "0"
        Me.AudioNoneError_SwitchG1_OFF.Text = "Off"
        Me.AudioNoneError_SwitchG1_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel31)
        Me.GroupBox6.Controls.Add(Me.Panel32)
        Me.GroupBox6.Controls.Add(Me.Panel33)
        Me.GroupBox6.Controls.Add(Me.Panel34)
        Me.GroupBox6.Controls.Add(Me.Panel35)
        Me.GroupBox6.Controls.Add(Me.Panel36)
        Me.GroupBox6.Controls.Add(Me.Panel37)
        Me.GroupBox6.Controls.Add(Me.Panel38)
        Me.GroupBox6.Controls.Add(Me.Panel39)
        Me.GroupBox6.Controls.Add(Me.Panel40)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Location = New System.Drawing.Point(236, 310)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(215, 316)
        Me.GroupBox6.TabIndex = 37
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Tag = ""
        Me.GroupBox6.Text = "CS,Parity Error"
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.Label31)
        Me.Panel31.Controls.Add(Me.CSParityError_DetectG4_ON)
        Me.Panel31.Controls.Add(Me.CSParityError_DetectG4_OFF)
        Me.Panel31.ForeColor = System.Drawing.Color.White
        Me.Panel31.Location = New System.Drawing.Point(6, 221)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(203, 23)
        Me.Panel31.TabIndex = 45
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(3, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 12)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Detect G4"
        '
        'CSParityError_DetectG4_ON
        '
        Me.CSParityError_DetectG4_ON.AutoSize = True
        Me.CSParityError_DetectG4_ON.Checked = True
        Me.CSParityError_DetectG4_ON.ForeColor = System.Drawing.Color.White
        Me.CSParityError_DetectG4_ON.Location = New System.Drawing.Point(73, 3)
        Me.CSParityError_DetectG4_ON.Name = "CSParityError_DetectG4_ON"
        Me.CSParityError_DetectG4_ON.Size = New System.Drawing.Size(37, 16)
        Me.CSParityError_DetectG4_ON.TabIndex = 2
        Me.CSParityError_DetectG4_ON.TabStop = True
        Me.CSParityError_DetectG4_ON.Tag = "1"
        Me.CSParityError_DetectG4_ON.Text = "On"
        Me.CSParityError_DetectG4_ON.UseVisualStyleBackColor = True
        '
        'CSParityError_DetectG4_OFF
        '
        Me.CSParityError_DetectG4_OFF.AutoSize = True
        Me.CSParityError_DetectG4_OFF.ForeColor = System.Drawing.Color.White
        Me.CSParityError_DetectG4_OFF.Location = New System.Drawing.Point(134, 3)
        Me.CSParityError_DetectG4_OFF.Name = "CSParityError_DetectG4_OFF"
        Me.CSParityError_DetectG4_OFF.Size = New System.Drawing.Size(39, 16)
        Me.CSParityError_DetectG4_OFF.TabIndex = 1
        Me.CSParityError_DetectG4_OFF.Tag = "0"
        Me.CSParityError_DetectG4_OFF.Text = "Off"
        Me.CSParityError_DetectG4_OFF.UseVisualStyleBackColor = True
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.Label32)
        Me.Panel32.Controls.Add(Me.CSParityError_DetectG3_ON)
        Me.Panel32.Controls.Add(Me.CSParityError_DetectG3_OFF)
        Me.Panel32.ForeColor = System.Drawing.Color.White
        Me.Panel32.Location = New System.Drawing.Point(6, 192)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(203, 23)
        Me.Panel32.TabIndex = 44
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(3, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(57, 12)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Detect G3"
        '
        'CSParityError_DetectG3_ON
        '
        Me.CSParityError_DetectG3_ON.AutoSize = True
        Me.CSParityError_DetectG3_ON.Checked = True
        Me.CSParityError_DetectG3_ON.ForeColor = System.Drawing.Color.White
        Me.CSParityError_DetectG3_ON.Location = New System.Drawing.Point(73, 3)
        Me.CSParityError_DetectG3_ON.Name = "CSParityError_DetectG3_ON"
        Me.CSParityError_DetectG3_ON.Size = New System.Drawing.Size(37, 16)
        Me.CSParityError_DetectG3_ON.TabIndex = 2
        Me.CSParityError_DetectG3_ON.TabStop = True
        Me.CSParityError_DetectG3_ON.Tag = "1"
        Me.CSParityError_DetectG3_ON.Text = "On"
        Me.CSParityError_DetectG3_ON.UseVisualStyleBackColor = True
        '
        'CSParityError_DetectG3_OFF
        '
        Me.CSParityError_DetectG3_OFF.AutoSize = True
        Me.CSParityError_DetectG3_OFF.ForeColor = System.Drawing.Color.White
        Me.CSParityError_DetectG3_OFF.Location = New System.Drawing.Point(134, 3)
        Me.CSParityError_DetectG3_OFF.Name = "CSParityError_DetectG3_OFF"
        Me.CSParityError_DetectG3_OFF.Size = New System.Drawing.Size(39, 16)
        Me.CSParityError_DetectG3_OFF.TabIndex = 1
        Me.CSParityError_DetectG3_OFF.Tag = "0"
        Me.CSParityError_DetectG3_OFF.Text = "Off"
        Me.CSParityError_DetectG3_OFF.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.Label33)
        Me.Panel33.Controls.Add(Me.CSParityError_DetectG2_ON)
        Me.Panel33.Controls.Add(Me.CSParityError_DetectG2_OFF)
        Me.Panel33.ForeColor = System.Drawing.Color.White
        Me.Panel33.Location = New System.Drawing.Point(6, 163)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(203, 23)
        Me.Panel33.TabIndex = 43
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(3, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(57, 12)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "Detect G2"
        '
        'CSParityError_DetectG2_ON
        '
        Me.CSParityError_DetectG2_ON.AutoSize = True
        Me.CSParityError_DetectG2_ON.Checked = True
        Me.CSParityError_DetectG2_ON.ForeColor = System.Drawing.Color.White
        Me.CSParityError_DetectG2_ON.Location = New System.Drawing.Point(73, 3)
        Me.CSParityError_DetectG2_ON.Name = "CSParityError_DetectG2_ON"
        Me.CSParityError_DetectG2_ON.Size = New System.Drawing.Size(37, 16)
        Me.CSParityError_DetectG2_ON.TabIndex = 2
        Me.CSParityError_DetectG2_ON.TabStop = True
        Me.CSParityError_DetectG2_ON.Tag = "1"
        Me.CSParityError_DetectG2_ON.Text = "On"
        Me.CSParityError_DetectG2_ON.UseVisualStyleBackColor = True
        '
        'CSParityError_DetectG2_OFF
        '
        Me.CSParityError_DetectG2_OFF.AutoSize = True
        Me.CSParityError_DetectG2_OFF.ForeColor = System.Drawing.Color.White
        Me.CSParityError_DetectG2_OFF.Location = New System.Drawing.Point(134, 3)
        Me.CSParityError_DetectG2_OFF.Name = "CSParityError_DetectG2_OFF"
        Me.CSParityError_DetectG2_OFF.Size = New System.Drawing.Size(39, 16)
        Me.CSParityError_DetectG2_OFF.TabIndex = 1
        Me.CSParityError_DetectG2_OFF.Tag = "0"
        Me.CSParityError_DetectG2_OFF.Text = "Off"
        Me.CSParityError_DetectG2_OFF.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.Label34)
        Me.Panel34.Controls.Add(Me.CSParityError_DetectG1_ON)
        Me.Panel34.Controls.Add(Me.CSParityError_DetectG1_OFF)
        Me.Panel34.ForeColor = System.Drawing.Color.White
        Me.Panel34.Location = New System.Drawing.Point(6, 134)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(203, 23)
        Me.Panel34.TabIndex = 42
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(3, 5)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(57, 12)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "Detect G1"
        '
        'CSParityError_DetectG1_ON
        '
        Me.CSParityError_DetectG1_ON.AutoSize = True
        Me.CSParityError_DetectG1_ON.Checked = True
        Me.CSParityError_DetectG1_ON.ForeColor = System.Drawing.Color.White
        Me.CSParityError_DetectG1_ON.Location = New System.Drawing.Point(73, 3)
        Me.CSParityError_DetectG1_ON.Name = "CSParityError_DetectG1_ON"
        Me.CSParityError_DetectG1_ON.Size = New System.Drawing.Size(37, 16)
        Me.CSParityError_DetectG1_ON.TabIndex = 2
        Me.CSParityError_DetectG1_ON.TabStop = True
        Me.CSParityError_DetectG1_ON.Tag = "1"
        Me.CSParityError_DetectG1_ON.Text = "On"
        Me.CSParityError_DetectG1_ON.UseVisualStyleBackColor = True
        '
        'CSParityError_DetectG1_OFF
        '
        Me.CSParityError_DetectG1_OFF.AutoSize = True
        Me.CSParityError_DetectG1_OFF.ForeColor = System.Drawing.Color.White
        Me.CSParityError_DetectG1_OFF.Location = New System.Drawing.Point(134, 3)
        Me.CSParityError_DetectG1_OFF.Name = "CSParityError_DetectG1_OFF"
        Me.CSParityError_DetectG1_OFF.Size = New System.Drawing.Size(39, 16)
        Me.CSParityError_DetectG1_OFF.TabIndex = 1
        Me.CSParityError_DetectG1_OFF.Tag = "0"
        Me.CSParityError_DetectG1_OFF.Text = "Off"
        Me.CSParityError_DetectG1_OFF.UseVisualStyleBackColor = True
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.Label35)
        Me.Panel35.Controls.Add(Me.CSParityError_SwitchG4_ON)
        Me.Panel35.Controls.Add(Me.CSParityError_SwitchG4_OFF)
        Me.Panel35.ForeColor = System.Drawing.Color.White
        Me.Panel35.Location = New System.Drawing.Point(6, 105)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(203, 23)
        Me.Panel35.TabIndex = 41
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(3, 5)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(57, 12)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "Switch G4"
        '
        'CSParityError_SwitchG4_ON
        '
        Me.CSParityError_SwitchG4_ON.AutoSize = True
        Me.CSParityError_SwitchG4_ON.Checked = True
        Me.CSParityError_SwitchG4_ON.ForeColor = System.Drawing.Color.White
        Me.CSParityError_SwitchG4_ON.Location = New System.Drawing.Point(73, 3)
        Me.CSParityError_SwitchG4_ON.Name = "CSParityError_SwitchG4_ON"
        Me.CSParityError_SwitchG4_ON.Size = New System.Drawing.Size(37, 16)
        Me.CSParityError_SwitchG4_ON.TabIndex = 2
        Me.CSParityError_SwitchG4_ON.TabStop = True
        Me.CSParityError_SwitchG4_ON.Tag = "1"
        Me.CSParityError_SwitchG4_ON.Text = "On"
        Me.CSParityError_SwitchG4_ON.UseVisualStyleBackColor = True
        '
        'CSParityError_SwitchG4_OFF
        '
        Me.CSParityError_SwitchG4_OFF.AutoSize = True
        Me.CSParityError_SwitchG4_OFF.ForeColor = System.Drawing.Color.White
        Me.CSParityError_SwitchG4_OFF.Location = New System.Drawing.Point(134, 3)
        Me.CSParityError_SwitchG4_OFF.Name = "CSParityError_SwitchG4_OFF"
        Me.CSParityError_SwitchG4_OFF.Size = New System.Drawing.Size(39, 16)
        Me.CSParityError_SwitchG4_OFF.TabIndex = 1
        Me.CSParityError_SwitchG4_OFF.Tag = "0"
        Me.CSParityError_SwitchG4_OFF.Text = "Off"
        Me.CSParityError_SwitchG4_OFF.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.Label36)
        Me.Panel36.Controls.Add(Me.CSParityError_SwitchG3_ON)
        Me.Panel36.Controls.Add(Me.CSParityError_SwitchG3_OFF)
        Me.Panel36.ForeColor = System.Drawing.Color.White
        Me.Panel36.Location = New System.Drawing.Point(6, 76)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(203, 23)
        Me.Panel36.TabIndex = 40
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(3, 5)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(57, 12)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "Switch G3"
        '
        'CSParityError_SwitchG3_ON
        '
        Me.CSParityError_SwitchG3_ON.AutoSize = True
        Me.CSParityError_SwitchG3_ON.Checked = True
        Me.CSParityError_SwitchG3_ON.ForeColor = System.Drawing.Color.White
        Me.CSParityError_SwitchG3_ON.Location = New System.Drawing.Point(73, 3)
        Me.CSParityError_SwitchG3_ON.Name = "CSParityError_SwitchG3_ON"
        Me.CSParityError_SwitchG3_ON.Size = New System.Drawing.Size(37, 16)
        Me.CSParityError_SwitchG3_ON.TabIndex = 2
        Me.CSParityError_SwitchG3_ON.TabStop = True
        Me.CSParityError_SwitchG3_ON.Tag = "1"
        Me.CSParityError_SwitchG3_ON.Text = "On"
        Me.CSParityError_SwitchG3_ON.UseVisualStyleBackColor = True
        '
        'CSParityError_SwitchG3_OFF
        '
        Me.CSParityError_SwitchG3_OFF.AutoSize = True
        Me.CSParityError_SwitchG3_OFF.ForeColor = System.Drawing.Color.White
        Me.CSParityError_SwitchG3_OFF.Location = New System.Drawing.Point(134, 3)
        Me.CSParityError_SwitchG3_OFF.Name = "CSParityError_SwitchG3_OFF"
        Me.CSParityError_SwitchG3_OFF.Size = New System.Drawing.Size(39, 16)
        Me.CSParityError_SwitchG3_OFF.TabIndex = 1
        Me.CSParityError_SwitchG3_OFF.Tag = "0"
        Me.CSParityError_SwitchG3_OFF.Text = "Off"
        Me.CSParityError_SwitchG3_OFF.UseVisualStyleBackColor = True
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.Label37)
        Me.Panel37.Controls.Add(Me.CSParityError_TimeMode_Second)
        Me.Panel37.Controls.Add(Me.CSParityError_TimeMode_Frame)
        Me.Panel37.ForeColor = System.Drawing.Color.White
        Me.Panel37.Location = New System.Drawing.Point(6, 279)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(203, 23)
        Me.Panel37.TabIndex = 47
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(3, 5)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(61, 12)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "Time Mode"
        '
        'CSParityError_TimeMode_Second
        '
        Me.CSParityError_TimeMode_Second.AutoSize = True
        Me.CSParityError_TimeMode_Second.Checked = True
        Me.CSParityError_TimeMode_Second.ForeColor = System.Drawing.Color.White
        Me.CSParityError_TimeMode_Second.Location = New System.Drawing.Point(73, 3)
        Me.CSParityError_TimeMode_Second.Name = "CSParityError_TimeMode_Second"
        Me.CSParityError_TimeMode_Second.Size = New System.Drawing.Size(60, 16)
        Me.CSParityError_TimeMode_Second.TabIndex = 2
        Me.CSParityError_TimeMode_Second.TabStop = True
        Me.CSParityError_TimeMode_Second.Tag = "1"
        Me.CSParityError_TimeMode_Second.Text = "Second"
        Me.CSParityError_TimeMode_Second.UseVisualStyleBackColor = True
        '
        'CSParityError_TimeMode_Frame
        '
        Me.CSParityError_TimeMode_Frame.AutoSize = True
        Me.CSParityError_TimeMode_Frame.ForeColor = System.Drawing.Color.White
        Me.CSParityError_TimeMode_Frame.Location = New System.Drawing.Point(134, 3)
        Me.CSParityError_TimeMode_Frame.Name = "CSParityError_TimeMode_Frame"
        Me.CSParityError_TimeMode_Frame.Size = New System.Drawing.Size(55, 16)
        Me.CSParityError_TimeMode_Frame.TabIndex = 1
        Me.CSParityError_TimeMode_Frame.Tag = "0"
        Me.CSParityError_TimeMode_Frame.Text = "Frame"
        Me.CSParityError_TimeMode_Frame.UseVisualStyleBackColor = True
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.Label38)
        Me.Panel38.Controls.Add(Me.CSParityError_SwitchG2_ON)
        Me.Panel38.Controls.Add(Me.CSParityError_SwitchG2_OFF)
        Me.Panel38.ForeColor = System.Drawing.Color.White
        Me.Panel38.Location = New System.Drawing.Point(6, 47)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(203, 23)
        Me.Panel38.TabIndex = 39
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(3, 5)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(57, 12)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "Switch G2"
        '
        'CSParityError_SwitchG2_ON
        '
        Me.CSParityError_SwitchG2_ON.AutoSize = True
        Me.CSParityError_SwitchG2_ON.Checked = True
        Me.CSParityError_SwitchG2_ON.ForeColor = System.Drawing.Color.White
        Me.CSParityError_SwitchG2_ON.Location = New System.Drawing.Point(73, 3)
        Me.CSParityError_SwitchG2_ON.Name = "CSParityError_SwitchG2_ON"
        Me.CSParityError_SwitchG2_ON.Size = New System.Drawing.Size(37, 16)
        Me.CSParityError_SwitchG2_ON.TabIndex = 2
        Me.CSParityError_SwitchG2_ON.TabStop = True
        Me.CSParityError_SwitchG2_ON.Tag = "1"
        Me.CSParityError_SwitchG2_ON.Text = "On"
        Me.CSParityError_SwitchG2_ON.UseVisualStyleBackColor = True
        '
        'CSParityError_SwitchG2_OFF
        '
        Me.CSParityError_SwitchG2_OFF.AutoSize = True
        Me.CSParityError_SwitchG2_OFF.ForeColor = System.Drawing.Color.White
        Me.CSParityError_SwitchG2_OFF.Location = New System.Drawing.Point(134, 3)
        Me.CSParityError_SwitchG2_OFF.Name = "CSParityError_SwitchG2_OFF"
        Me.CSParityError_SwitchG2_OFF.Size = New System.Drawing.Size(39, 16)
        Me.CSParityError_SwitchG2_OFF.TabIndex = 1
        Me.CSParityError_SwitchG2_OFF.Tag = "0"
        Me.CSParityError_SwitchG2_OFF.Text = "Off"
        Me.CSParityError_SwitchG2_OFF.UseVisualStyleBackColor = True
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.CSParityError_WaitTime)
        Me.Panel39.Controls.Add(Me.Label39)
        Me.Panel39.ForeColor = System.Drawing.Color.White
        Me.Panel39.Location = New System.Drawing.Point(6, 250)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(203, 23)
        Me.Panel39.TabIndex = 46
        '
        'CSParityError_WaitTime
        '
        Me.CSParityError_WaitTime.ForeColor = System.Drawing.Color.Black
        Me.CSParityError_WaitTime.Location = New System.Drawing.Point(73, 0)
        Me.CSParityError_WaitTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.CSParityError_WaitTime.Name = "CSParityError_WaitTime"
        Me.CSParityError_WaitTime.Size = New System.Drawing.Size(55, 19)
        Me.CSParityError_WaitTime.TabIndex = 15
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(3, 5)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(56, 12)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "Wait Time"
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.Label40)
        Me.Panel40.Controls.Add(Me.CSParityError_SwitchG1_ON)
        Me.Panel40.Controls.Add(Me.CSParityError_SwitchG1_OFF)
        Me.Panel40.ForeColor = System.Drawing.Color.White
        Me.Panel40.Location = New System.Drawing.Point(6, 18)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(203, 23)
        Me.Panel40.TabIndex = 38
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(3, 5)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(57, 12)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Switch G1"
        '
        'CSParityError_SwitchG1_ON
        '
        Me.CSParityError_SwitchG1_ON.AutoSize = True
        Me.CSParityError_SwitchG1_ON.Checked = True
        Me.CSParityError_SwitchG1_ON.ForeColor = System.Drawing.Color.White
        Me.CSParityError_SwitchG1_ON.Location = New System.Drawing.Point(73, 3)
        Me.CSParityError_SwitchG1_ON.Name = "CSParityError_SwitchG1_ON"
        Me.CSParityError_SwitchG1_ON.Size = New System.Drawing.Size(37, 16)
        Me.CSParityError_SwitchG1_ON.TabIndex = 2
        Me.CSParityError_SwitchG1_ON.TabStop = True
        Me.CSParityError_SwitchG1_ON.Tag = "1"
        Me.CSParityError_SwitchG1_ON.Text = "On"
        Me.CSParityError_SwitchG1_ON.UseVisualStyleBackColor = True
        '
        'CSParityError_SwitchG1_OFF
        '
        Me.CSParityError_SwitchG1_OFF.AutoSize = True
        Me.CSParityError_SwitchG1_OFF.ForeColor = System.Drawing.Color.White
        Me.CSParityError_SwitchG1_OFF.Location = New System.Drawing.Point(134, 3)
        Me.CSParityError_SwitchG1_OFF.Name = "CSParityError_SwitchG1_OFF"
        Me.CSParityError_SwitchG1_OFF.Size = New System.Drawing.Size(39, 16)
        Me.CSParityError_SwitchG1_OFF.TabIndex = 1
        Me.CSParityError_SwitchG1_OFF.Tag = "0"
        Me.CSParityError_SwitchG1_OFF.Text = "Off"
        Me.CSParityError_SwitchG1_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel57)
        Me.GroupBox7.Controls.Add(Me.Panel59)
        Me.GroupBox7.Controls.Add(Me.Panel61)
        Me.GroupBox7.Controls.Add(Me.Panel62)
        Me.GroupBox7.Controls.Add(Me.Panel63)
        Me.GroupBox7.Controls.Add(Me.Panel64)
        Me.GroupBox7.Controls.Add(Me.Panel65)
        Me.GroupBox7.Controls.Add(Me.Panel66)
        Me.GroupBox7.Controls.Add(Me.Panel67)
        Me.GroupBox7.Controls.Add(Me.Panel41)
        Me.GroupBox7.Controls.Add(Me.Panel42)
        Me.GroupBox7.Controls.Add(Me.Panel43)
        Me.GroupBox7.Controls.Add(Me.Panel44)
        Me.GroupBox7.Controls.Add(Me.Panel45)
        Me.GroupBox7.Controls.Add(Me.Panel46)
        Me.GroupBox7.Controls.Add(Me.Panel47)
        Me.GroupBox7.Controls.Add(Me.Panel48)
        Me.GroupBox7.Controls.Add(Me.Panel49)
        Me.GroupBox7.Controls.Add(Me.Panel50)
        Me.GroupBox7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.White
        Me.GroupBox7.Location = New System.Drawing.Point(457, 310)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(436, 316)
        Me.GroupBox7.TabIndex = 38
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Tag = ""
        Me.GroupBox7.Text = "Audio Mute Error"
        '
        'Panel57
        '
        Me.Panel57.Controls.Add(Me.Label63)
        Me.Panel57.Controls.Add(Me.AudioMuteMask)
        Me.Panel57.ForeColor = System.Drawing.Color.White
        Me.Panel57.Location = New System.Drawing.Point(227, 250)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(203, 23)
        Me.Panel57.TabIndex = 66
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(3, 5)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(94, 12)
        Me.Label63.TabIndex = 16
        Me.Label63.Text = "Audio Mute Mask"
        '
        'AudioMuteMask
        '
        Me.AudioMuteMask.ForeColor = System.Drawing.Color.Black
        Me.AudioMuteMask.Location = New System.Drawing.Point(138, 1)
        Me.AudioMuteMask.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.AudioMuteMask.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.AudioMuteMask.Name = "AudioMuteMask"
        Me.AudioMuteMask.Size = New System.Drawing.Size(55, 19)
        Me.AudioMuteMask.TabIndex = 15
        Me.AudioMuteMask.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.Label58)
        Me.Panel59.Controls.Add(Me.AudioMuteError_DetectG8_ON)
        Me.Panel59.Controls.Add(Me.AudioMuteError_DetectG8_OFF)
        Me.Panel59.ForeColor = System.Drawing.Color.White
        Me.Panel59.Location = New System.Drawing.Point(227, 221)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(203, 23)
        Me.Panel59.TabIndex = 65
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(3, 5)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(65, 12)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "Detect CH8"
        '
        'AudioMuteError_DetectG8_ON
        '
        Me.AudioMuteError_DetectG8_ON.AutoSize = True
        Me.AudioMuteError_DetectG8_ON.Checked = True
        Me.AudioMuteError_DetectG8_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG8_ON.Location = New System.Drawing.Point(82, 3)
        Me.AudioMuteError_DetectG8_ON.Name = "AudioMuteError_DetectG8_ON"
        Me.AudioMuteError_DetectG8_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_DetectG8_ON.TabIndex = 2
        Me.AudioMuteError_DetectG8_ON.TabStop = True
        Me.AudioMuteError_DetectG8_ON.Tag = "1"
        Me.AudioMuteError_DetectG8_ON.Text = "On"
        Me.AudioMuteError_DetectG8_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_DetectG8_OFF
        '
        Me.AudioMuteError_DetectG8_OFF.AutoSize = True
        Me.AudioMuteError_DetectG8_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG8_OFF.Location = New System.Drawing.Point(138, 3)
        Me.AudioMuteError_DetectG8_OFF.Name = "AudioMuteError_DetectG8_OFF"
        Me.AudioMuteError_DetectG8_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_DetectG8_OFF.TabIndex = 1
        Me.AudioMuteError_DetectG8_OFF.Tag = "0"
        Me.AudioMuteError_DetectG8_OFF.Text = "Off"
        Me.AudioMuteError_DetectG8_OFF.UseVisualStyleBackColor = True
        '
        'Panel61
        '
        Me.Panel61.Controls.Add(Me.Label60)
        Me.Panel61.Controls.Add(Me.AudioMuteError_DetectG7_ON)
        Me.Panel61.Controls.Add(Me.AudioMuteError_DetectG7_OFF)
        Me.Panel61.ForeColor = System.Drawing.Color.White
        Me.Panel61.Location = New System.Drawing.Point(227, 192)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(203, 23)
        Me.Panel61.TabIndex = 64
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(3, 5)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(65, 12)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = "Detect CH7"
        '
        'AudioMuteError_DetectG7_ON
        '
        Me.AudioMuteError_DetectG7_ON.AutoSize = True
        Me.AudioMuteError_DetectG7_ON.Checked = True
        Me.AudioMuteError_DetectG7_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG7_ON.Location = New System.Drawing.Point(82, 3)
        Me.AudioMuteError_DetectG7_ON.Name = "AudioMuteError_DetectG7_ON"
        Me.AudioMuteError_DetectG7_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_DetectG7_ON.TabIndex = 2
        Me.AudioMuteError_DetectG7_ON.TabStop = True
        Me.AudioMuteError_DetectG7_ON.Tag = "1"
        Me.AudioMuteError_DetectG7_ON.Text = "On"
        Me.AudioMuteError_DetectG7_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_DetectG7_OFF
        '
        Me.AudioMuteError_DetectG7_OFF.AutoSize = True
        Me.AudioMuteError_DetectG7_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG7_OFF.Location = New System.Drawing.Point(138, 3)
        Me.AudioMuteError_DetectG7_OFF.Name = "AudioMuteError_DetectG7_OFF"
        Me.AudioMuteError_DetectG7_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_DetectG7_OFF.TabIndex = 1
        Me.AudioMuteError_DetectG7_OFF.Tag = "0"
        Me.AudioMuteError_DetectG7_OFF.Text = "Off"
        Me.AudioMuteError_DetectG7_OFF.UseVisualStyleBackColor = True
        '
        'Panel62
        '
        Me.Panel62.Controls.Add(Me.Label61)
        Me.Panel62.Controls.Add(Me.AudioMuteError_DetectG6_ON)
        Me.Panel62.Controls.Add(Me.AudioMuteError_DetectG6_OFF)
        Me.Panel62.ForeColor = System.Drawing.Color.White
        Me.Panel62.Location = New System.Drawing.Point(227, 163)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(203, 23)
        Me.Panel62.TabIndex = 63
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(3, 5)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(65, 12)
        Me.Label61.TabIndex = 3
        Me.Label61.Text = "Detect CH6"
        '
        'AudioMuteError_DetectG6_ON
        '
        Me.AudioMuteError_DetectG6_ON.AutoSize = True
        Me.AudioMuteError_DetectG6_ON.Checked = True
        Me.AudioMuteError_DetectG6_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG6_ON.Location = New System.Drawing.Point(82, 3)
        Me.AudioMuteError_DetectG6_ON.Name = "AudioMuteError_DetectG6_ON"
        Me.AudioMuteError_DetectG6_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_DetectG6_ON.TabIndex = 2
        Me.AudioMuteError_DetectG6_ON.TabStop = True
        Me.AudioMuteError_DetectG6_ON.Tag = "1"
        Me.AudioMuteError_DetectG6_ON.Text = "On"
        Me.AudioMuteError_DetectG6_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_DetectG6_OFF
        '
        Me.AudioMuteError_DetectG6_OFF.AutoSize = True
        Me.AudioMuteError_DetectG6_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG6_OFF.Location = New System.Drawing.Point(138, 3)
        Me.AudioMuteError_DetectG6_OFF.Name = "AudioMuteError_DetectG6_OFF"
        Me.AudioMuteError_DetectG6_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_DetectG6_OFF.TabIndex = 1
        Me.AudioMuteError_DetectG6_OFF.Tag = "0"
        Me.AudioMuteError_DetectG6_OFF.Text = "Off"
        Me.AudioMuteError_DetectG6_OFF.UseVisualStyleBackColor = True
        '
        'Panel63
        '
        Me.Panel63.Controls.Add(Me.Label62)
        Me.Panel63.Controls.Add(Me.AudioMuteError_DetectG5_ON)
        Me.Panel63.Controls.Add(Me.AudioMuteError_DetectG5_OFF)
        Me.Panel63.ForeColor = System.Drawing.Color.White
        Me.Panel63.Location = New System.Drawing.Point(227, 134)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(203, 23)
        Me.Panel63.TabIndex = 62
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(3, 5)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(65, 12)
        Me.Label62.TabIndex = 3
        Me.Label62.Text = "Detect CH5"
        '
        'AudioMuteError_DetectG5_ON
        '
        Me.AudioMuteError_DetectG5_ON.AutoSize = True
        Me.AudioMuteError_DetectG5_ON.Checked = True
        Me.AudioMuteError_DetectG5_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG5_ON.Location = New System.Drawing.Point(82, 3)
        Me.AudioMuteError_DetectG5_ON.Name = "AudioMuteError_DetectG5_ON"
        Me.AudioMuteError_DetectG5_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_DetectG5_ON.TabIndex = 2
        Me.AudioMuteError_DetectG5_ON.TabStop = True
        Me.AudioMuteError_DetectG5_ON.Tag = "1"
        Me.AudioMuteError_DetectG5_ON.Text = "On"
        Me.AudioMuteError_DetectG5_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_DetectG5_OFF
        '
        Me.AudioMuteError_DetectG5_OFF.AutoSize = True
        Me.AudioMuteError_DetectG5_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG5_OFF.Location = New System.Drawing.Point(138, 4)
        Me.AudioMuteError_DetectG5_OFF.Name = "AudioMuteError_DetectG5_OFF"
        Me.AudioMuteError_DetectG5_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_DetectG5_OFF.TabIndex = 1
        Me.AudioMuteError_DetectG5_OFF.Tag = "0"
        Me.AudioMuteError_DetectG5_OFF.Text = "Off"
        Me.AudioMuteError_DetectG5_OFF.UseVisualStyleBackColor = True
        '
        'Panel64
        '
        Me.Panel64.Controls.Add(Me.text8)
        Me.Panel64.Controls.Add(Me.AudioMuteError_SwitchG8_ON)
        Me.Panel64.Controls.Add(Me.AudioMuteError_SwitchG8_OFF)
        Me.Panel64.ForeColor = System.Drawing.Color.White
        Me.Panel64.Location = New System.Drawing.Point(6, 221)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(203, 23)
        Me.Panel64.TabIndex = 55
        '
        'text8
        '
        Me.text8.AutoSize = True
        Me.text8.ForeColor = System.Drawing.Color.White
        Me.text8.Location = New System.Drawing.Point(3, 5)
        Me.text8.Name = "text8"
        Me.text8.Size = New System.Drawing.Size(65, 12)
        Me.text8.TabIndex = 3
        Me.text8.Text = "Switch CH8"
        '
        'AudioMuteError_SwitchG8_ON
        '
        Me.AudioMuteError_SwitchG8_ON.AutoSize = True
        Me.AudioMuteError_SwitchG8_ON.Checked = True
        Me.AudioMuteError_SwitchG8_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG8_ON.Location = New System.Drawing.Point(77, 3)
        Me.AudioMuteError_SwitchG8_ON.Name = "AudioMuteError_SwitchG8_ON"
        Me.AudioMuteError_SwitchG8_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_SwitchG8_ON.TabIndex = 2
        Me.AudioMuteError_SwitchG8_ON.TabStop = True
        Me.AudioMuteError_SwitchG8_ON.Tag = "1"
        Me.AudioMuteError_SwitchG8_ON.Text = "On"
        Me.AudioMuteError_SwitchG8_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_SwitchG8_OFF
        '
        Me.AudioMuteError_SwitchG8_OFF.AutoSize = True
        Me.AudioMuteError_SwitchG8_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG8_OFF.Location = New System.Drawing.Point(139, 3)
        Me.AudioMuteError_SwitchG8_OFF.Name = "AudioMuteError_SwitchG8_OFF"
        Me.AudioMuteError_SwitchG8_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_SwitchG8_OFF.TabIndex = 1
        Me.AudioMuteError_SwitchG8_OFF.Tag = "0"
        Me.AudioMuteError_SwitchG8_OFF.Text = "Off"
        Me.AudioMuteError_SwitchG8_OFF.UseVisualStyleBackColor = True
        '
        'Panel65
        '
        Me.Panel65.Controls.Add(Me.text7)
        Me.Panel65.Controls.Add(Me.AudioMuteError_SwitchG7_ON)
        Me.Panel65.Controls.Add(Me.AudioMuteError_SwitchG7_OFF)
        Me.Panel65.ForeColor = System.Drawing.Color.White
        Me.Panel65.Location = New System.Drawing.Point(6, 192)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(203, 23)
        Me.Panel65.TabIndex = 54
        '
        'text7
        '
        Me.text7.AutoSize = True
        Me.text7.ForeColor = System.Drawing.Color.White
        Me.text7.Location = New System.Drawing.Point(3, 5)
        Me.text7.Name = "text7"
        Me.text7.Size = New System.Drawing.Size(65, 12)
        Me.text7.TabIndex = 3
        Me.text7.Text = "Switch CH7"
        '
        'AudioMuteError_SwitchG7_ON
        '
        Me.AudioMuteError_SwitchG7_ON.AutoSize = True
        Me.AudioMuteError_SwitchG7_ON.Checked = True
        Me.AudioMuteError_SwitchG7_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG7_ON.Location = New System.Drawing.Point(77, 3)
        Me.AudioMuteError_SwitchG7_ON.Name = "AudioMuteError_SwitchG7_ON"
        Me.AudioMuteError_SwitchG7_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_SwitchG7_ON.TabIndex = 2
        Me.AudioMuteError_SwitchG7_ON.TabStop = True
        Me.AudioMuteError_SwitchG7_ON.Tag = "1"
        Me.AudioMuteError_SwitchG7_ON.Text = "On"
        Me.AudioMuteError_SwitchG7_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_SwitchG7_OFF
        '
        Me.AudioMuteError_SwitchG7_OFF.AutoSize = True
        Me.AudioMuteError_SwitchG7_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG7_OFF.Location = New System.Drawing.Point(139, 3)
        Me.AudioMuteError_SwitchG7_OFF.Name = "AudioMuteError_SwitchG7_OFF"
        Me.AudioMuteError_SwitchG7_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_SwitchG7_OFF.TabIndex = 1
        Me.AudioMuteError_SwitchG7_OFF.Tag = "0"
        Me.AudioMuteError_SwitchG7_OFF.Text = "Off"
        Me.AudioMuteError_SwitchG7_OFF.UseVisualStyleBackColor = True
        '
        'Panel66
        '
        Me.Panel66.Controls.Add(Me.Label65)
        Me.Panel66.Controls.Add(Me.AudioMuteError_SwitchG6_ON)
        Me.Panel66.Controls.Add(Me.AudioMuteError_SwitchG6_OFF)
        Me.Panel66.ForeColor = System.Drawing.Color.White
        Me.Panel66.Location = New System.Drawing.Point(6, 163)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(203, 23)
        Me.Panel66.TabIndex = 53
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(3, 5)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(65, 12)
        Me.Label65.TabIndex = 3
        Me.Label65.Text = "Switch CH6"
        '
        'AudioMuteError_SwitchG6_ON
        '
        Me.AudioMuteError_SwitchG6_ON.AutoSize = True
        Me.AudioMuteError_SwitchG6_ON.Checked = True
        Me.AudioMuteError_SwitchG6_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG6_ON.Location = New System.Drawing.Point(77, 3)
        Me.AudioMuteError_SwitchG6_ON.Name = "AudioMuteError_SwitchG6_ON"
        Me.AudioMuteError_SwitchG6_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_SwitchG6_ON.TabIndex = 2
        Me.AudioMuteError_SwitchG6_ON.TabStop = True
        Me.AudioMuteError_SwitchG6_ON.Tag = "1"
        Me.AudioMuteError_SwitchG6_ON.Text = "On"
        Me.AudioMuteError_SwitchG6_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_SwitchG6_OFF
        '
        Me.AudioMuteError_SwitchG6_OFF.AutoSize = True
        Me.AudioMuteError_SwitchG6_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG6_OFF.Location = New System.Drawing.Point(139, 3)
        Me.AudioMuteError_SwitchG6_OFF.Name = "AudioMuteError_SwitchG6_OFF"
        Me.AudioMuteError_SwitchG6_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_SwitchG6_OFF.TabIndex = 1
        Me.AudioMuteError_SwitchG6_OFF.Tag = "0"
        Me.AudioMuteError_SwitchG6_OFF.Text = "Off"
        Me.AudioMuteError_SwitchG6_OFF.UseVisualStyleBackColor = True
        '
        'Panel67
        '
        Me.Panel67.Controls.Add(Me.Label66)
        Me.Panel67.Controls.Add(Me.AudioMuteError_SwitchG5_ON)
        Me.Panel67.Controls.Add(Me.AudioMuteError_SwitchG5_OFF)
        Me.Panel67.ForeColor = System.Drawing.Color.White
        Me.Panel67.Location = New System.Drawing.Point(6, 134)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(203, 23)
        Me.Panel67.TabIndex = 52
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(3, 5)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(65, 12)
        Me.Label66.TabIndex = 3
        Me.Label66.Text = "Switch CH5"
        '
        'AudioMuteError_SwitchG5_ON
        '
        Me.AudioMuteError_SwitchG5_ON.AutoSize = True
        Me.AudioMuteError_SwitchG5_ON.Checked = True
        Me.AudioMuteError_SwitchG5_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG5_ON.Location = New System.Drawing.Point(77, 3)
        Me.AudioMuteError_SwitchG5_ON.Name = "AudioMuteError_SwitchG5_ON"
        Me.AudioMuteError_SwitchG5_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_SwitchG5_ON.TabIndex = 2
        Me.AudioMuteError_SwitchG5_ON.TabStop = True
        Me.AudioMuteError_SwitchG5_ON.Tag = "1"
        Me.AudioMuteError_SwitchG5_ON.Text = "On"
        Me.AudioMuteError_SwitchG5_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_SwitchG5_OFF
        '
        Me.AudioMuteError_SwitchG5_OFF.AutoSize = True
        Me.AudioMuteError_SwitchG5_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG5_OFF.Location = New System.Drawing.Point(138, 3)
        Me.AudioMuteError_SwitchG5_OFF.Name = "AudioMuteError_SwitchG5_OFF"
        Me.AudioMuteError_SwitchG5_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_SwitchG5_OFF.TabIndex = 1
        Me.AudioMuteError_SwitchG5_OFF.Tag = "0"
        Me.AudioMuteError_SwitchG5_OFF.Text = "Off"
        Me.AudioMuteError_SwitchG5_OFF.UseVisualStyleBackColor = True
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.Label41)
        Me.Panel41.Controls.Add(Me.AudioMuteError_DetectG4_ON)
        Me.Panel41.Controls.Add(Me.AudioMuteError_DetectG4_OFF)
        Me.Panel41.ForeColor = System.Drawing.Color.White
        Me.Panel41.Location = New System.Drawing.Point(227, 105)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(203, 23)
        Me.Panel41.TabIndex = 61
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(3, 5)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(65, 12)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Detect CH4"
        '
        'AudioMuteError_DetectG4_ON
        '
        Me.AudioMuteError_DetectG4_ON.AutoSize = True
        Me.AudioMuteError_DetectG4_ON.Checked = True
        Me.AudioMuteError_DetectG4_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG4_ON.Location = New System.Drawing.Point(82, 3)
        Me.AudioMuteError_DetectG4_ON.Name = "AudioMuteError_DetectG4_ON"
        Me.AudioMuteError_DetectG4_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_DetectG4_ON.TabIndex = 2
        Me.AudioMuteError_DetectG4_ON.TabStop = True
        Me.AudioMuteError_DetectG4_ON.Tag = "1"
        Me.AudioMuteError_DetectG4_ON.Text = "On"
        Me.AudioMuteError_DetectG4_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_DetectG4_OFF
        '
        Me.AudioMuteError_DetectG4_OFF.AutoSize = True
        Me.AudioMuteError_DetectG4_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG4_OFF.Location = New System.Drawing.Point(138, 3)
        Me.AudioMuteError_DetectG4_OFF.Name = "AudioMuteError_DetectG4_OFF"
        Me.AudioMuteError_DetectG4_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_DetectG4_OFF.TabIndex = 1
        Me.AudioMuteError_DetectG4_OFF.Tag = "0"
        Me.AudioMuteError_DetectG4_OFF.Text = "Off"
        Me.AudioMuteError_DetectG4_OFF.UseVisualStyleBackColor = True
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.Label42)
        Me.Panel42.Controls.Add(Me.AudioMuteError_DetectG3_ON)
        Me.Panel42.Controls.Add(Me.AudioMuteError_DetectG3_OFF)
        Me.Panel42.ForeColor = System.Drawing.Color.White
        Me.Panel42.Location = New System.Drawing.Point(227, 76)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(203, 23)
        Me.Panel42.TabIndex = 60
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(3, 5)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(65, 12)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "Detect CH3"
        '
        'AudioMuteError_DetectG3_ON
        '
        Me.AudioMuteError_DetectG3_ON.AutoSize = True
        Me.AudioMuteError_DetectG3_ON.Checked = True
        Me.AudioMuteError_DetectG3_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG3_ON.Location = New System.Drawing.Point(82, 3)
        Me.AudioMuteError_DetectG3_ON.Name = "AudioMuteError_DetectG3_ON"
        Me.AudioMuteError_DetectG3_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_DetectG3_ON.TabIndex = 2
        Me.AudioMuteError_DetectG3_ON.TabStop = True
        Me.AudioMuteError_DetectG3_ON.Tag = "1"
        Me.AudioMuteError_DetectG3_ON.Text = "On"
        Me.AudioMuteError_DetectG3_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_DetectG3_OFF
        '
        Me.AudioMuteError_DetectG3_OFF.AutoSize = True
        Me.AudioMuteError_DetectG3_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG3_OFF.Location = New System.Drawing.Point(138, 3)
        Me.AudioMuteError_DetectG3_OFF.Name = "AudioMuteError_DetectG3_OFF"
        Me.AudioMuteError_DetectG3_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_DetectG3_OFF.TabIndex = 1
        Me.AudioMuteError_DetectG3_OFF.Tag = "0"
        Me.AudioMuteError_DetectG3_OFF.Text = "Off"
        Me.AudioMuteError_DetectG3_OFF.UseVisualStyleBackColor = True
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.Label43)
        Me.Panel43.Controls.Add(Me.AudioMuteError_DetectG2_ON)
        Me.Panel43.Controls.Add(Me.AudioMuteError_DetectG2_OFF)
        Me.Panel43.ForeColor = System.Drawing.Color.White
        Me.Panel43.Location = New System.Drawing.Point(227, 47)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(203, 23)
        Me.Panel43.TabIndex = 59
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(3, 5)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 12)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "Detect CH2"
        '
        'AudioMuteError_DetectG2_ON
        '
        Me.AudioMuteError_DetectG2_ON.AutoSize = True
        Me.AudioMuteError_DetectG2_ON.Checked = True
        Me.AudioMuteError_DetectG2_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG2_ON.Location = New System.Drawing.Point(82, 3)
        Me.AudioMuteError_DetectG2_ON.Name = "AudioMuteError_DetectG2_ON"
        Me.AudioMuteError_DetectG2_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_DetectG2_ON.TabIndex = 2
        Me.AudioMuteError_DetectG2_ON.TabStop = True
        Me.AudioMuteError_DetectG2_ON.Tag = "1"
        Me.AudioMuteError_DetectG2_ON.Text = "On"
        Me.AudioMuteError_DetectG2_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_DetectG2_OFF
        '
        Me.AudioMuteError_DetectG2_OFF.AutoSize = True
        Me.AudioMuteError_DetectG2_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG2_OFF.Location = New System.Drawing.Point(138, 3)
        Me.AudioMuteError_DetectG2_OFF.Name = "AudioMuteError_DetectG2_OFF"
        Me.AudioMuteError_DetectG2_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_DetectG2_OFF.TabIndex = 1
        Me.AudioMuteError_DetectG2_OFF.Tag = "0"
        Me.AudioMuteError_DetectG2_OFF.Text = "Off"
        Me.AudioMuteError_DetectG2_OFF.UseVisualStyleBackColor = True
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.Label44)
        Me.Panel44.Controls.Add(Me.AudioMuteError_DetectG1_ON)
        Me.Panel44.Controls.Add(Me.AudioMuteError_DetectG1_OFF)
        Me.Panel44.ForeColor = System.Drawing.Color.White
        Me.Panel44.Location = New System.Drawing.Point(227, 18)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(203, 23)
        Me.Panel44.TabIndex = 58
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(3, 5)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(65, 12)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "Detect CH1"
        '
        'AudioMuteError_DetectG1_ON
        '
        Me.AudioMuteError_DetectG1_ON.AutoSize = True
        Me.AudioMuteError_DetectG1_ON.Checked = True
        Me.AudioMuteError_DetectG1_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG1_ON.Location = New System.Drawing.Point(82, 3)
        Me.AudioMuteError_DetectG1_ON.Name = "AudioMuteError_DetectG1_ON"
        Me.AudioMuteError_DetectG1_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_DetectG1_ON.TabIndex = 2
        Me.AudioMuteError_DetectG1_ON.TabStop = True
        Me.AudioMuteError_DetectG1_ON.Tag = "1"
        Me.AudioMuteError_DetectG1_ON.Text = "On"
        Me.AudioMuteError_DetectG1_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_DetectG1_OFF
        '
        Me.AudioMuteError_DetectG1_OFF.AutoSize = True
        Me.AudioMuteError_DetectG1_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_DetectG1_OFF.Location = New System.Drawing.Point(138, 3)
        Me.AudioMuteError_DetectG1_OFF.Name = "AudioMuteError_DetectG1_OFF"
        Me.AudioMuteError_DetectG1_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_DetectG1_OFF.TabIndex = 1
        Me.AudioMuteError_DetectG1_OFF.Tag = "0"
        Me.AudioMuteError_DetectG1_OFF.Text = "Off"
        Me.AudioMuteError_DetectG1_OFF.UseVisualStyleBackColor = True
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.Label45)
        Me.Panel45.Controls.Add(Me.AudioMuteError_SwitchG4_ON)
        Me.Panel45.Controls.Add(Me.AudioMuteError_SwitchG4_OFF)
        Me.Panel45.ForeColor = System.Drawing.Color.White
        Me.Panel45.Location = New System.Drawing.Point(6, 105)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(203, 23)
        Me.Panel45.TabIndex = 51
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(3, 5)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(65, 12)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "Switch CH4"
        '
        'AudioMuteError_SwitchG4_ON
        '
        Me.AudioMuteError_SwitchG4_ON.AutoSize = True
        Me.AudioMuteError_SwitchG4_ON.Checked = True
        Me.AudioMuteError_SwitchG4_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG4_ON.Location = New System.Drawing.Point(77, 3)
        Me.AudioMuteError_SwitchG4_ON.Name = "AudioMuteError_SwitchG4_ON"
        Me.AudioMuteError_SwitchG4_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_SwitchG4_ON.TabIndex = 2
        Me.AudioMuteError_SwitchG4_ON.TabStop = True
        Me.AudioMuteError_SwitchG4_ON.Tag = "1"
        Me.AudioMuteError_SwitchG4_ON.Text = "On"
        Me.AudioMuteError_SwitchG4_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_SwitchG4_OFF
        '
        Me.AudioMuteError_SwitchG4_OFF.AutoSize = True
        Me.AudioMuteError_SwitchG4_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG4_OFF.Location = New System.Drawing.Point(138, 3)
        Me.AudioMuteError_SwitchG4_OFF.Name = "AudioMuteError_SwitchG4_OFF"
        Me.AudioMuteError_SwitchG4_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_SwitchG4_OFF.TabIndex = 1
        Me.AudioMuteError_SwitchG4_OFF.Tag = "0"
        Me.AudioMuteError_SwitchG4_OFF.Text = "Off"
        Me.AudioMuteError_SwitchG4_OFF.UseVisualStyleBackColor = True
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.Label46)
        Me.Panel46.Controls.Add(Me.AudioMuteError_SwitchG3_ON)
        Me.Panel46.Controls.Add(Me.AudioMuteError_SwitchG3_OFF)
        Me.Panel46.ForeColor = System.Drawing.Color.White
        Me.Panel46.Location = New System.Drawing.Point(6, 76)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(203, 23)
        Me.Panel46.TabIndex = 50
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(3, 5)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(65, 12)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "Switch CH3"
        '
        'AudioMuteError_SwitchG3_ON
        '
        Me.AudioMuteError_SwitchG3_ON.AutoSize = True
        Me.AudioMuteError_SwitchG3_ON.Checked = True
        Me.AudioMuteError_SwitchG3_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG3_ON.Location = New System.Drawing.Point(77, 3)
        Me.AudioMuteError_SwitchG3_ON.Name = "AudioMuteError_SwitchG3_ON"
        Me.AudioMuteError_SwitchG3_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_SwitchG3_ON.TabIndex = 2
        Me.AudioMuteError_SwitchG3_ON.TabStop = True
        Me.AudioMuteError_SwitchG3_ON.Tag = "1"
        Me.AudioMuteError_SwitchG3_ON.Text = "On"
        Me.AudioMuteError_SwitchG3_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_SwitchG3_OFF
        '
        Me.AudioMuteError_SwitchG3_OFF.AutoSize = True
        Me.AudioMuteError_SwitchG3_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG3_OFF.Location = New System.Drawing.Point(139, 3)
        Me.AudioMuteError_SwitchG3_OFF.Name = "AudioMuteError_SwitchG3_OFF"
        Me.AudioMuteError_SwitchG3_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_SwitchG3_OFF.TabIndex = 1
        Me.AudioMuteError_SwitchG3_OFF.Tag = "0"
        Me.AudioMuteError_SwitchG3_OFF.Text = "Off"
        Me.AudioMuteError_SwitchG3_OFF.UseVisualStyleBackColor = True
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.Label47)
        Me.Panel47.Controls.Add(Me.AudioMuteError_TimeMode_Second)
        Me.Panel47.Controls.Add(Me.AudioMuteError_TimeMode_Frame)
        Me.Panel47.ForeColor = System.Drawing.Color.White
        Me.Panel47.Location = New System.Drawing.Point(6, 279)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(203, 23)
        Me.Panel47.TabIndex = 57
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(3, 5)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(61, 12)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Time Mode"
        '
        'AudioMuteError_TimeMode_Second
        '
        Me.AudioMuteError_TimeMode_Second.AutoSize = True
        Me.AudioMuteError_TimeMode_Second.Checked = True
        Me.AudioMuteError_TimeMode_Second.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_TimeMode_Second.Location = New System.Drawing.Point(77, 3)
        Me.AudioMuteError_TimeMode_Second.Name = "AudioMuteError_TimeMode_Second"
        Me.AudioMuteError_TimeMode_Second.Size = New System.Drawing.Size(60, 16)
        Me.AudioMuteError_TimeMode_Second.TabIndex = 2
        Me.AudioMuteError_TimeMode_Second.TabStop = True
        Me.AudioMuteError_TimeMode_Second.Tag = "1"
        Me.AudioMuteError_TimeMode_Second.Text = "Second"
        Me.AudioMuteError_TimeMode_Second.UseVisualStyleBackColor = True
        '
        'AudioMuteError_TimeMode_Frame
        '
        Me.AudioMuteError_TimeMode_Frame.AutoSize = True
        Me.AudioMuteError_TimeMode_Frame.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_TimeMode_Frame.Location = New System.Drawing.Point(137, 3)
        Me.AudioMuteError_TimeMode_Frame.Name = "AudioMuteError_TimeMode_Frame"
        Me.AudioMuteError_TimeMode_Frame.Size = New System.Drawing.Size(55, 16)
        Me.AudioMuteError_TimeMode_Frame.TabIndex = 1
        Me.AudioMuteError_TimeMode_Frame.Tag = "0"
        Me.AudioMuteError_TimeMode_Frame.Text = "Frame"
        Me.AudioMuteError_TimeMode_Frame.UseVisualStyleBackColor = True
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.Label48)
        Me.Panel48.Controls.Add(Me.AudioMuteError_SwitchG2_ON)
        Me.Panel48.Controls.Add(Me.AudioMuteError_SwitchG2_OFF)
        Me.Panel48.ForeColor = System.Drawing.Color.White
        Me.Panel48.Location = New System.Drawing.Point(6, 47)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(203, 23)
        Me.Panel48.TabIndex = 49
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(3, 5)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(65, 12)
        Me.Label48.TabIndex = 3
        Me.Label48.Text = "Switch CH2"
        '
        'AudioMuteError_SwitchG2_ON
        '
        Me.AudioMuteError_SwitchG2_ON.AutoSize = True
        Me.AudioMuteError_SwitchG2_ON.Checked = True
        Me.AudioMuteError_SwitchG2_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG2_ON.Location = New System.Drawing.Point(77, 3)
        Me.AudioMuteError_SwitchG2_ON.Name = "AudioMuteError_SwitchG2_ON"
        Me.AudioMuteError_SwitchG2_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_SwitchG2_ON.TabIndex = 2
        Me.AudioMuteError_SwitchG2_ON.TabStop = True
        Me.AudioMuteError_SwitchG2_ON.Tag = "1"
        Me.AudioMuteError_SwitchG2_ON.Text = "On"
        Me.AudioMuteError_SwitchG2_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_SwitchG2_OFF
        '
        Me.AudioMuteError_SwitchG2_OFF.AutoSize = True
        Me.AudioMuteError_SwitchG2_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG2_OFF.Location = New System.Drawing.Point(139, 3)
        Me.AudioMuteError_SwitchG2_OFF.Name = "AudioMuteError_SwitchG2_OFF"
        Me.AudioMuteError_SwitchG2_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_SwitchG2_OFF.TabIndex = 1
        Me.AudioMuteError_SwitchG2_OFF.Tag = "0"
        Me.AudioMuteError_SwitchG2_OFF.Text = "Off"
        Me.AudioMuteError_SwitchG2_OFF.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.AudioMuteError_WaitTime)
        Me.Panel49.Controls.Add(Me.Label49)
        Me.Panel49.ForeColor = System.Drawing.Color.White
        Me.Panel49.Location = New System.Drawing.Point(6, 250)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(203, 23)
        Me.Panel49.TabIndex = 56
        '
        'AudioMuteError_WaitTime
        '
        Me.AudioMuteError_WaitTime.ForeColor = System.Drawing.Color.Black
        Me.AudioMuteError_WaitTime.Location = New System.Drawing.Point(77, 2)
        Me.AudioMuteError_WaitTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.AudioMuteError_WaitTime.Name = "AudioMuteError_WaitTime"
        Me.AudioMuteError_WaitTime.Size = New System.Drawing.Size(55, 19)
        Me.AudioMuteError_WaitTime.TabIndex = 15
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(3, 5)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 12)
        Me.Label49.TabIndex = 3
        Me.Label49.Text = "Wait Time"
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.Label50)
        Me.Panel50.Controls.Add(Me.AudioMuteError_SwitchG1_ON)
        Me.Panel50.Controls.Add(Me.AudioMuteError_SwitchG1_OFF)
        Me.Panel50.ForeColor = System.Drawing.Color.White
        Me.Panel50.Location = New System.Drawing.Point(6, 18)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(203, 23)
        Me.Panel50.TabIndex = 48
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(3, 5)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(65, 12)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "Switch CH1"
        '
        'AudioMuteError_SwitchG1_ON
        '
        Me.AudioMuteError_SwitchG1_ON.AutoSize = True
        Me.AudioMuteError_SwitchG1_ON.Checked = True
        Me.AudioMuteError_SwitchG1_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG1_ON.Location = New System.Drawing.Point(77, 3)
        Me.AudioMuteError_SwitchG1_ON.Name = "AudioMuteError_SwitchG1_ON"
        Me.AudioMuteError_SwitchG1_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMuteError_SwitchG1_ON.TabIndex = 2
        Me.AudioMuteError_SwitchG1_ON.TabStop = True
        Me.AudioMuteError_SwitchG1_ON.Tag = "1"
        Me.AudioMuteError_SwitchG1_ON.Text = "On"
        Me.AudioMuteError_SwitchG1_ON.UseVisualStyleBackColor = True
        '
        'AudioMuteError_SwitchG1_OFF
        '
        Me.AudioMuteError_SwitchG1_OFF.AutoSize = True
        Me.AudioMuteError_SwitchG1_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMuteError_SwitchG1_OFF.Location = New System.Drawing.Point(139, 3)
        Me.AudioMuteError_SwitchG1_OFF.Name = "AudioMuteError_SwitchG1_OFF"
        Me.AudioMuteError_SwitchG1_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMuteError_SwitchG1_OFF.TabIndex = 1
        Me.AudioMuteError_SwitchG1_OFF.Tag = "0"
        Me.AudioMuteError_SwitchG1_OFF.Text = "Off"
        Me.AudioMuteError_SwitchG1_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel53)
        Me.GroupBox8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(678, 18)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(215, 51)
        Me.GroupBox8.TabIndex = 39
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Tag = ""
        Me.GroupBox8.Text = "Video CRC Threshold"
        '
        'Panel53
        '
        Me.Panel53.Controls.Add(Me.VideoCRCThreshold)
        Me.Panel53.ForeColor = System.Drawing.Color.White
        Me.Panel53.Location = New System.Drawing.Point(6, 18)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(203, 23)
        Me.Panel53.TabIndex = 14
        '
        'VideoCRCThreshold
        '
        Me.VideoCRCThreshold.ForeColor = System.Drawing.Color.Black
        Me.VideoCRCThreshold.Location = New System.Drawing.Point(75, 3)
        Me.VideoCRCThreshold.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.VideoCRCThreshold.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.VideoCRCThreshold.Name = "VideoCRCThreshold"
        Me.VideoCRCThreshold.Size = New System.Drawing.Size(55, 19)
        Me.VideoCRCThreshold.TabIndex = 15
        Me.VideoCRCThreshold.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel51)
        Me.GroupBox9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.White
        Me.GroupBox9.Location = New System.Drawing.Point(678, 76)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(215, 51)
        Me.GroupBox9.TabIndex = 40
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Tag = ""
        Me.GroupBox9.Text = "Black Detection Level"
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.Label56)
        Me.Panel51.Controls.Add(Me.BlackDetectionLevel)
        Me.Panel51.ForeColor = System.Drawing.Color.White
        Me.Panel51.Location = New System.Drawing.Point(6, 18)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(203, 23)
        Me.Panel51.TabIndex = 13
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(53, 5)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(17, 12)
        Me.Label56.TabIndex = 16
        Me.Label56.Text = "±"
        '
        'BlackDetectionLevel
        '
        Me.BlackDetectionLevel.ForeColor = System.Drawing.Color.Black
        Me.BlackDetectionLevel.Location = New System.Drawing.Point(75, 2)
        Me.BlackDetectionLevel.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.BlackDetectionLevel.Name = "BlackDetectionLevel"
        Me.BlackDetectionLevel.Size = New System.Drawing.Size(55, 19)
        Me.BlackDetectionLevel.TabIndex = 15
        Me.BlackDetectionLevel.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Panel56)
        Me.GroupBox10.Controls.Add(Me.Panel55)
        Me.GroupBox10.Controls.Add(Me.Panel54)
        Me.GroupBox10.Controls.Add(Me.Panel52)
        Me.GroupBox10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.White
        Me.GroupBox10.Location = New System.Drawing.Point(678, 164)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(215, 140)
        Me.GroupBox10.TabIndex = 41
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Tag = ""
        Me.GroupBox10.Text = "Color Error Level"
        '
        'Panel56
        '
        Me.Panel56.Controls.Add(Me.ColorErrorLevel_Input2_Cr)
        Me.Panel56.Controls.Add(Me.ColorErrorLevel_Input1_Cr)
        Me.Panel56.Controls.Add(Me.Label55)
        Me.Panel56.ForeColor = System.Drawing.Color.White
        Me.Panel56.Location = New System.Drawing.Point(6, 105)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(203, 23)
        Me.Panel56.TabIndex = 27
        '
        'ColorErrorLevel_Input2_Cr
        '
        Me.ColorErrorLevel_Input2_Cr.ForeColor = System.Drawing.Color.Black
        Me.ColorErrorLevel_Input2_Cr.Location = New System.Drawing.Point(138, 2)
        Me.ColorErrorLevel_Input2_Cr.Maximum = New Decimal(New Integer() {1019, 0, 0, 0})
        Me.ColorErrorLevel_Input2_Cr.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ColorErrorLevel_Input2_Cr.Name = "ColorErrorLevel_Input2_Cr"
        Me.ColorErrorLevel_Input2_Cr.Size = New System.Drawing.Size(55, 19)
        Me.ColorErrorLevel_Input2_Cr.TabIndex = 17
        Me.ColorErrorLevel_Input2_Cr.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'ColorErrorLevel_Input1_Cr
        '
        Me.ColorErrorLevel_Input1_Cr.ForeColor = System.Drawing.Color.Black
        Me.ColorErrorLevel_Input1_Cr.Location = New System.Drawing.Point(75, 2)
        Me.ColorErrorLevel_Input1_Cr.Maximum = New Decimal(New Integer() {1019, 0, 0, 0})
        Me.ColorErrorLevel_Input1_Cr.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ColorErrorLevel_Input1_Cr.Name = "ColorErrorLevel_Input1_Cr"
        Me.ColorErrorLevel_Input1_Cr.Size = New System.Drawing.Size(55, 19)
        Me.ColorErrorLevel_Input1_Cr.TabIndex = 15
        Me.ColorErrorLevel_Input1_Cr.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(3, 5)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(48, 12)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "Color Cr"
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.Label54)
        Me.Panel55.Controls.Add(Me.Label53)
        Me.Panel55.ForeColor = System.Drawing.Color.White
        Me.Panel55.Location = New System.Drawing.Point(6, 18)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(203, 23)
        Me.Panel55.TabIndex = 24
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(145, 5)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(36, 12)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Input2"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(83, 5)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 12)
        Me.Label53.TabIndex = 3
        Me.Label53.Text = "Input1"
        '
        'Panel54
        '
        Me.Panel54.Controls.Add(Me.ColorErrorLevel_Input2_Cb)
        Me.Panel54.Controls.Add(Me.ColorErrorLevel_Input1_Cb)
        Me.Panel54.Controls.Add(Me.Label52)
        Me.Panel54.ForeColor = System.Drawing.Color.White
        Me.Panel54.Location = New System.Drawing.Point(6, 76)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(203, 23)
        Me.Panel54.TabIndex = 26
        '
        'ColorErrorLevel_Input2_Cb
        '
        Me.ColorErrorLevel_Input2_Cb.ForeColor = System.Drawing.Color.Black
        Me.ColorErrorLevel_Input2_Cb.Location = New System.Drawing.Point(138, 2)
        Me.ColorErrorLevel_Input2_Cb.Maximum = New Decimal(New Integer() {1019, 0, 0, 0})
        Me.ColorErrorLevel_Input2_Cb.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ColorErrorLevel_Input2_Cb.Name = "ColorErrorLevel_Input2_Cb"
        Me.ColorErrorLevel_Input2_Cb.Size = New System.Drawing.Size(55, 19)
        Me.ColorErrorLevel_Input2_Cb.TabIndex = 17
        Me.ColorErrorLevel_Input2_Cb.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'ColorErrorLevel_Input1_Cb
        '
        Me.ColorErrorLevel_Input1_Cb.ForeColor = System.Drawing.Color.Black
        Me.ColorErrorLevel_Input1_Cb.Location = New System.Drawing.Point(75, 2)
        Me.ColorErrorLevel_Input1_Cb.Maximum = New Decimal(New Integer() {1019, 0, 0, 0})
        Me.ColorErrorLevel_Input1_Cb.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ColorErrorLevel_Input1_Cb.Name = "ColorErrorLevel_Input1_Cb"
        Me.ColorErrorLevel_Input1_Cb.Size = New System.Drawing.Size(55, 19)
        Me.ColorErrorLevel_Input1_Cb.TabIndex = 15
        Me.ColorErrorLevel_Input1_Cb.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(3, 5)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(50, 12)
        Me.Label52.TabIndex = 3
        Me.Label52.Text = "Color Cb"
        '
        'Panel52
        '
        Me.Panel52.Controls.Add(Me.ColorErrorLevel_Input2_Y)
        Me.Panel52.Controls.Add(Me.ColorErrorLevel_Input1_Y)
        Me.Panel52.Controls.Add(Me.Label51)
        Me.Panel52.ForeColor = System.Drawing.Color.White
        Me.Panel52.Location = New System.Drawing.Point(6, 47)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(203, 23)
        Me.Panel52.TabIndex = 25
        '
        'ColorErrorLevel_Input2_Y
        '
        Me.ColorErrorLevel_Input2_Y.ForeColor = System.Drawing.Color.Black
        Me.ColorErrorLevel_Input2_Y.Location = New System.Drawing.Point(138, 2)
        Me.ColorErrorLevel_Input2_Y.Maximum = New Decimal(New Integer() {1019, 0, 0, 0})
        Me.ColorErrorLevel_Input2_Y.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ColorErrorLevel_Input2_Y.Name = "ColorErrorLevel_Input2_Y"
        Me.ColorErrorLevel_Input2_Y.Size = New System.Drawing.Size(55, 19)
        Me.ColorErrorLevel_Input2_Y.TabIndex = 16
        Me.ColorErrorLevel_Input2_Y.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'ColorErrorLevel_Input1_Y
        '
        Me.ColorErrorLevel_Input1_Y.ForeColor = System.Drawing.Color.Black
        Me.ColorErrorLevel_Input1_Y.Location = New System.Drawing.Point(75, 2)
        Me.ColorErrorLevel_Input1_Y.Maximum = New Decimal(New Integer() {1019, 0, 0, 0})
        Me.ColorErrorLevel_Input1_Y.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ColorErrorLevel_Input1_Y.Name = "ColorErrorLevel_Input1_Y"
        Me.ColorErrorLevel_Input1_Y.Size = New System.Drawing.Size(55, 19)
        Me.ColorErrorLevel_Input1_Y.TabIndex = 15
        Me.ColorErrorLevel_Input1_Y.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(3, 5)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(43, 12)
        Me.Label51.TabIndex = 3
        Me.Label51.Text = "Color Y"
        '
        'Btn_Setting_Cancel
        '
        Me.Btn_Setting_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Setting_Cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Setting_Cancel.ForeColor = System.Drawing.Color.White
        Me.Btn_Setting_Cancel.Location = New System.Drawing.Point(828, 634)
        Me.Btn_Setting_Cancel.Name = "Btn_Setting_Cancel"
        Me.Btn_Setting_Cancel.Size = New System.Drawing.Size(66, 27)
        Me.Btn_Setting_Cancel.TabIndex = 70
        Me.Btn_Setting_Cancel.Text = "Cancel"
        Me.Btn_Setting_Cancel.UseVisualStyleBackColor = False
        '
        'Btn_Setting_OK
        '
        Me.Btn_Setting_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Setting_OK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Setting_OK.ForeColor = System.Drawing.Color.White
        Me.Btn_Setting_OK.Location = New System.Drawing.Point(684, 634)
        Me.Btn_Setting_OK.Name = "Btn_Setting_OK"
        Me.Btn_Setting_OK.Size = New System.Drawing.Size(66, 27)
        Me.Btn_Setting_OK.TabIndex = 68
        Me.Btn_Setting_OK.Text = "OK"
        Me.Btn_Setting_OK.UseVisualStyleBackColor = False
        '
        'Btn_Setting_Apply
        '
        Me.Btn_Setting_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Setting_Apply.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Setting_Apply.ForeColor = System.Drawing.Color.White
        Me.Btn_Setting_Apply.Location = New System.Drawing.Point(756, 634)
        Me.Btn_Setting_Apply.Name = "Btn_Setting_Apply"
        Me.Btn_Setting_Apply.Size = New System.Drawing.Size(66, 27)
        Me.Btn_Setting_Apply.TabIndex = 69
        Me.Btn_Setting_Apply.Text = "Apply"
        Me.Btn_Setting_Apply.UseVisualStyleBackColor = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Btn_Initialize)
        Me.GroupBox13.Controls.Add(Me.GroupBox14)
        Me.GroupBox13.Controls.Add(Me.Btn_Setting_Cancel)
        Me.GroupBox13.Controls.Add(Me.GroupBox11)
        Me.GroupBox13.Controls.Add(Me.Btn_Setting_OK)
        Me.GroupBox13.Controls.Add(Me.GroupBox1)
        Me.GroupBox13.Controls.Add(Me.Btn_Setting_Apply)
        Me.GroupBox13.Controls.Add(Me.GroupBox2)
        Me.GroupBox13.Controls.Add(Me.GroupBox3)
        Me.GroupBox13.Controls.Add(Me.GroupBox10)
        Me.GroupBox13.Controls.Add(Me.GroupBox4)
        Me.GroupBox13.Controls.Add(Me.GroupBox9)
        Me.GroupBox13.Controls.Add(Me.GroupBox5)
        Me.GroupBox13.Controls.Add(Me.GroupBox8)
        Me.GroupBox13.Controls.Add(Me.GroupBox6)
        Me.GroupBox13.Controls.Add(Me.GroupBox7)
        Me.GroupBox13.ForeColor = System.Drawing.Color.White
        Me.GroupBox13.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(909, 670)
        Me.GroupBox13.TabIndex = 46
        Me.GroupBox13.TabStop = False
        '
        'Btn_Initialize
        '
        Me.Btn_Initialize.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Initialize.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Initialize.ForeColor = System.Drawing.Color.White
        Me.Btn_Initialize.Location = New System.Drawing.Point(15, 634)
        Me.Btn_Initialize.Name = "Btn_Initialize"
        Me.Btn_Initialize.Size = New System.Drawing.Size(66, 27)
        Me.Btn_Initialize.TabIndex = 67
        Me.Btn_Initialize.Text = "Initialize"
        Me.Btn_Initialize.UseVisualStyleBackColor = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Panel58)
        Me.GroupBox14.Controls.Add(Me.Panel60)
        Me.GroupBox14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.White
        Me.GroupBox14.Location = New System.Drawing.Point(457, 164)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(215, 140)
        Me.GroupBox14.TabIndex = 46
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Tag = ""
        Me.GroupBox14.Text = "No Error Switch" & vbTab
        '
        'Panel58
        '
        Me.Panel58.Controls.Add(Me.Label57)
        Me.Panel58.Controls.Add(Me.NoErrorSwitch_TimeMode_Second)
        Me.Panel58.Controls.Add(Me.NoErrorSwitch_TimeMode_Frame)
        Me.Panel58.ForeColor = System.Drawing.Color.White
        Me.Panel58.Location = New System.Drawing.Point(5, 48)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(203, 23)
        Me.Panel58.TabIndex = 23
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(3, 5)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(61, 12)
        Me.Label57.TabIndex = 3
        Me.Label57.Text = "Time Mode"
        '
        'NoErrorSwitch_TimeMode_Second
        '
        Me.NoErrorSwitch_TimeMode_Second.AutoSize = True
        Me.NoErrorSwitch_TimeMode_Second.Checked = True
        Me.NoErrorSwitch_TimeMode_Second.ForeColor = System.Drawing.Color.White
        Me.NoErrorSwitch_TimeMode_Second.Location = New System.Drawing.Point(78, 2)
        Me.NoErrorSwitch_TimeMode_Second.Name = "NoErrorSwitch_TimeMode_Second"
        Me.NoErrorSwitch_TimeMode_Second.Size = New System.Drawing.Size(60, 16)
        Me.NoErrorSwitch_TimeMode_Second.TabIndex = 25
        Me.NoErrorSwitch_TimeMode_Second.TabStop = True
        Me.NoErrorSwitch_TimeMode_Second.Tag = "1"
        Me.NoErrorSwitch_TimeMode_Second.Text = "Second"
        Me.NoErrorSwitch_TimeMode_Second.UseVisualStyleBackColor = True
        '
        'NoErrorSwitch_TimeMode_Frame
        '
        Me.NoErrorSwitch_TimeMode_Frame.AutoSize = True
        Me.NoErrorSwitch_TimeMode_Frame.ForeColor = System.Drawing.Color.White
        Me.NoErrorSwitch_TimeMode_Frame.Location = New System.Drawing.Point(139, 2)
        Me.NoErrorSwitch_TimeMode_Frame.Name = "NoErrorSwitch_TimeMode_Frame"
        Me.NoErrorSwitch_TimeMode_Frame.Size = New System.Drawing.Size(55, 16)
        Me.NoErrorSwitch_TimeMode_Frame.TabIndex = 1
        Me.NoErrorSwitch_TimeMode_Frame.Tag = "0"
        Me.NoErrorSwitch_TimeMode_Frame.Text = "Frame"
        Me.NoErrorSwitch_TimeMode_Frame.UseVisualStyleBackColor = True
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.NoErrorSwitch_WaitTime)
        Me.Panel60.Controls.Add(Me.Label59)
        Me.Panel60.ForeColor = System.Drawing.Color.White
        Me.Panel60.Location = New System.Drawing.Point(5, 19)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(203, 23)
        Me.Panel60.TabIndex = 22
        '
        'NoErrorSwitch_WaitTime
        '
        Me.NoErrorSwitch_WaitTime.ForeColor = System.Drawing.Color.Black
        Me.NoErrorSwitch_WaitTime.Location = New System.Drawing.Point(78, 3)
        Me.NoErrorSwitch_WaitTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NoErrorSwitch_WaitTime.Name = "NoErrorSwitch_WaitTime"
        Me.NoErrorSwitch_WaitTime.Size = New System.Drawing.Size(55, 19)
        Me.NoErrorSwitch_WaitTime.TabIndex = 24
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(3, 5)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(56, 12)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "Wait Time"
        '
        'FrmErrorSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(934, 688)
        Me.Controls.Add(Me.GroupBox13)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmErrorSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Error Setting"
        Me.GroupBox11.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.SyncError_WaitTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.VideoCRCError_WaitTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.FreezeError_WaitTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.ColorError_WaitTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        CType(Me.BlackError_WaitTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        CType(Me.AudioNoneError_WaitTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        CType(Me.CSParityError_WaitTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        CType(Me.AudioMuteMask, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        CType(Me.AudioMuteError_WaitTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        CType(Me.VideoCRCThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        CType(Me.BlackDetectionLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        CType(Me.ColorErrorLevel_Input2_Cr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorErrorLevel_Input1_Cr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        CType(Me.ColorErrorLevel_Input2_Cb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorErrorLevel_Input1_Cb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        CType(Me.ColorErrorLevel_Input2_Y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorErrorLevel_Input1_Y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        CType(Me.NoErrorSwitch_WaitTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
