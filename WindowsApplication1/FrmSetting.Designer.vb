<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSetting))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Output1Select_IN1 = New System.Windows.Forms.RadioButton()
        Me.Output1Select_IN2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.AutoReturn_Time = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.AutoReturn_ParityIN_IN1 = New System.Windows.Forms.RadioButton()
        Me.AutoReturn_ParityIN_IN2 = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AutoReturn_Mode_ON = New System.Windows.Forms.RadioButton()
        Me.AutoReturn_Mode_OFF = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.FormatMode_DetectTime = New System.Windows.Forms.NumericUpDown()
        Me.Lbl_PMT_Err1 = New System.Windows.Forms.Label()
        Me.Lbl_PMT_Err0 = New System.Windows.Forms.Label()
        Me.FormatMode = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Output2Select_OUT1 = New System.Windows.Forms.RadioButton()
        Me.Output2Select_IN1 = New System.Windows.Forms.RadioButton()
        Me.Output2Select_IN2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ReferenceSelect = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.AudioMode_Fader_ON = New System.Windows.Forms.RadioButton()
        Me.AudioMode_Fader_OFF = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.AudioMode_SRC_ON = New System.Windows.Forms.RadioButton()
        Me.AudioMode_SRC_OFF = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.AudioMode_DetectTime = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.AudioMode = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.DelayDetectSelect = New System.Windows.Forms.ComboBox()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.DelayTime_Input2_Frame = New System.Windows.Forms.NumericUpDown()
        Me.DelayTime_Input2_Line = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.DelayTime_Input1_Frame = New System.Windows.Forms.NumericUpDown()
        Me.DelayTime_Input1_Line = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.SWDelayMode_Fast = New System.Windows.Forms.RadioButton()
        Me.SWDelayMode_Normal = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.ErrorOutputMode_Color_Cr = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.ErrorOutputMode_Color_Cb = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.ErrorOutputMode_Color_Y = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ErrorOutputMode_Mode_Freeze = New System.Windows.Forms.RadioButton()
        Me.ErrorOutputMode_Mode_Color = New System.Windows.Forms.RadioButton()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip3 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.AutoModeSelect = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BypassMode_OFF = New System.Windows.Forms.RadioButton()
        Me.BypassMode_ON = New System.Windows.Forms.RadioButton()
        Me.Btn_Setting_Apply = New System.Windows.Forms.Button()
        Me.Btn_Setting_OK = New System.Windows.Forms.Button()
        Me.Btn_Setting_Cancel = New System.Windows.Forms.Button()
        Me.Setting_Grp = New System.Windows.Forms.GroupBox()
        Me.Btn_LOG_Memory_Clear = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.FunctionMode_Manual = New System.Windows.Forms.RadioButton()
        Me.FunctionMode_Auto = New System.Windows.Forms.RadioButton()
        Me.Btn_Init = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.PriorityErrorSwitch_Audio = New System.Windows.Forms.RadioButton()
        Me.PriorityErrorSwitch_Video = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.FS_OFF = New System.Windows.Forms.RadioButton()
        Me.FS_ON = New System.Windows.Forms.RadioButton()
        Me.GroupBox23.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.AutoReturn_Time, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.FormatMode_DetectTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.AudioMode_DetectTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.Panel20.SuspendLayout()
        CType(Me.DelayTime_Input2_Frame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayTime_Input2_Line, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        CType(Me.DelayTime_Input1_Frame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayTime_Input1_Line, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.ErrorOutputMode_Color_Cr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        CType(Me.ErrorOutputMode_Color_Cb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        CType(Me.ErrorOutputMode_Color_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Setting_Grp.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Panel11)
        Me.GroupBox23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox23.ForeColor = System.Drawing.Color.White
        Me.GroupBox23.Location = New System.Drawing.Point(18, 136)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(157, 51)
        Me.GroupBox23.TabIndex = 5
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Tag = ""
        Me.GroupBox23.Text = "Output1 Select"
        Me.ToolTip1.SetToolTip(Me.GroupBox23, "Default=DET")
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Output1Select_IN1)
        Me.Panel11.Controls.Add(Me.Output1Select_IN2)
        Me.Panel11.ForeColor = System.Drawing.Color.White
        Me.Panel11.Location = New System.Drawing.Point(6, 18)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(131, 23)
        Me.Panel11.TabIndex = 2
        '
        'Output1Select_IN1
        '
        Me.Output1Select_IN1.AutoSize = True
        Me.Output1Select_IN1.Checked = True
        Me.Output1Select_IN1.ForeColor = System.Drawing.Color.White
        Me.Output1Select_IN1.Location = New System.Drawing.Point(11, 2)
        Me.Output1Select_IN1.Name = "Output1Select_IN1"
        Me.Output1Select_IN1.Size = New System.Drawing.Size(38, 16)
        Me.Output1Select_IN1.TabIndex = 2
        Me.Output1Select_IN1.TabStop = True
        Me.Output1Select_IN1.Tag = "1"
        Me.Output1Select_IN1.Text = "In1"
        Me.Output1Select_IN1.UseVisualStyleBackColor = True
        '
        'Output1Select_IN2
        '
        Me.Output1Select_IN2.AutoSize = True
        Me.Output1Select_IN2.ForeColor = System.Drawing.Color.White
        Me.Output1Select_IN2.Location = New System.Drawing.Point(78, 2)
        Me.Output1Select_IN2.Name = "Output1Select_IN2"
        Me.Output1Select_IN2.Size = New System.Drawing.Size(38, 16)
        Me.Output1Select_IN2.TabIndex = 1
        Me.Output1Select_IN2.Tag = "0"
        Me.Output1Select_IN2.Text = "In2"
        Me.Output1Select_IN2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel10)
        Me.GroupBox7.Controls.Add(Me.Panel8)
        Me.GroupBox7.Controls.Add(Me.Panel6)
        Me.GroupBox7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.White
        Me.GroupBox7.Location = New System.Drawing.Point(408, 17)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(209, 111)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Tag = ""
        Me.GroupBox7.Text = "Auto Return"
        Me.ToolTip1.SetToolTip(Me.GroupBox7, "Default=DET")
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label4)
        Me.Panel10.Controls.Add(Me.AutoReturn_Time)
        Me.Panel10.Controls.Add(Me.Label3)
        Me.Panel10.ForeColor = System.Drawing.Color.White
        Me.Panel10.Location = New System.Drawing.Point(6, 76)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(193, 23)
        Me.Panel10.TabIndex = 26
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(129, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "sec"
        '
        'AutoReturn_Time
        '
        Me.AutoReturn_Time.ForeColor = System.Drawing.Color.Black
        Me.AutoReturn_Time.Location = New System.Drawing.Point(75, 2)
        Me.AutoReturn_Time.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.AutoReturn_Time.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.AutoReturn_Time.Name = "AutoReturn_Time"
        Me.AutoReturn_Time.Size = New System.Drawing.Size(48, 19)
        Me.AutoReturn_Time.TabIndex = 15
        Me.AutoReturn_Time.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Time"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.AutoReturn_ParityIN_IN1)
        Me.Panel8.Controls.Add(Me.AutoReturn_ParityIN_IN2)
        Me.Panel8.ForeColor = System.Drawing.Color.White
        Me.Panel8.Location = New System.Drawing.Point(6, 47)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(193, 23)
        Me.Panel8.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Priority In"
        '
        'AutoReturn_ParityIN_IN1
        '
        Me.AutoReturn_ParityIN_IN1.AutoSize = True
        Me.AutoReturn_ParityIN_IN1.Checked = True
        Me.AutoReturn_ParityIN_IN1.ForeColor = System.Drawing.Color.White
        Me.AutoReturn_ParityIN_IN1.Location = New System.Drawing.Point(73, 3)
        Me.AutoReturn_ParityIN_IN1.Name = "AutoReturn_ParityIN_IN1"
        Me.AutoReturn_ParityIN_IN1.Size = New System.Drawing.Size(38, 16)
        Me.AutoReturn_ParityIN_IN1.TabIndex = 2
        Me.AutoReturn_ParityIN_IN1.TabStop = True
        Me.AutoReturn_ParityIN_IN1.Tag = "1"
        Me.AutoReturn_ParityIN_IN1.Text = "In1"
        Me.AutoReturn_ParityIN_IN1.UseVisualStyleBackColor = True
        '
        'AutoReturn_ParityIN_IN2
        '
        Me.AutoReturn_ParityIN_IN2.AutoSize = True
        Me.AutoReturn_ParityIN_IN2.ForeColor = System.Drawing.Color.White
        Me.AutoReturn_ParityIN_IN2.Location = New System.Drawing.Point(130, 3)
        Me.AutoReturn_ParityIN_IN2.Name = "AutoReturn_ParityIN_IN2"
        Me.AutoReturn_ParityIN_IN2.Size = New System.Drawing.Size(38, 16)
        Me.AutoReturn_ParityIN_IN2.TabIndex = 1
        Me.AutoReturn_ParityIN_IN2.Tag = "0"
        Me.AutoReturn_ParityIN_IN2.Text = "In2"
        Me.AutoReturn_ParityIN_IN2.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.AutoReturn_Mode_ON)
        Me.Panel6.Controls.Add(Me.AutoReturn_Mode_OFF)
        Me.Panel6.ForeColor = System.Drawing.Color.White
        Me.Panel6.Location = New System.Drawing.Point(6, 18)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(193, 23)
        Me.Panel6.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Mode"
        '
        'AutoReturn_Mode_ON
        '
        Me.AutoReturn_Mode_ON.AutoSize = True
        Me.AutoReturn_Mode_ON.Checked = True
        Me.AutoReturn_Mode_ON.ForeColor = System.Drawing.Color.White
        Me.AutoReturn_Mode_ON.Location = New System.Drawing.Point(73, 3)
        Me.AutoReturn_Mode_ON.Name = "AutoReturn_Mode_ON"
        Me.AutoReturn_Mode_ON.Size = New System.Drawing.Size(37, 16)
        Me.AutoReturn_Mode_ON.TabIndex = 2
        Me.AutoReturn_Mode_ON.TabStop = True
        Me.AutoReturn_Mode_ON.Tag = "1"
        Me.AutoReturn_Mode_ON.Text = "On"
        Me.AutoReturn_Mode_ON.UseVisualStyleBackColor = True
        '
        'AutoReturn_Mode_OFF
        '
        Me.AutoReturn_Mode_OFF.AutoSize = True
        Me.AutoReturn_Mode_OFF.ForeColor = System.Drawing.Color.White
        Me.AutoReturn_Mode_OFF.Location = New System.Drawing.Point(130, 3)
        Me.AutoReturn_Mode_OFF.Name = "AutoReturn_Mode_OFF"
        Me.AutoReturn_Mode_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AutoReturn_Mode_OFF.TabIndex = 1
        Me.AutoReturn_Mode_OFF.Tag = "0"
        Me.AutoReturn_Mode_OFF.Text = "Off"
        Me.AutoReturn_Mode_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Panel12)
        Me.GroupBox14.Controls.Add(Me.FormatMode)
        Me.GroupBox14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.Color.White
        Me.GroupBox14.Location = New System.Drawing.Point(18, 199)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(157, 87)
        Me.GroupBox14.TabIndex = 8
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Tag = ""
        Me.GroupBox14.Text = "Format Mode"
        Me.ToolTip1.SetToolTip(Me.GroupBox14, "Default(CC)    =DET" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default(Arrival)=DE" & _
                "T")
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.FormatMode_DetectTime)
        Me.Panel12.Controls.Add(Me.Lbl_PMT_Err1)
        Me.Panel12.Controls.Add(Me.Lbl_PMT_Err0)
        Me.Panel12.ForeColor = System.Drawing.Color.White
        Me.Panel12.Location = New System.Drawing.Point(6, 51)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(145, 23)
        Me.Panel12.TabIndex = 12
        '
        'FormatMode_DetectTime
        '
        Me.FormatMode_DetectTime.ForeColor = System.Drawing.Color.Black
        Me.FormatMode_DetectTime.Location = New System.Drawing.Point(78, 2)
        Me.FormatMode_DetectTime.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.FormatMode_DetectTime.Name = "FormatMode_DetectTime"
        Me.FormatMode_DetectTime.Size = New System.Drawing.Size(40, 19)
        Me.FormatMode_DetectTime.TabIndex = 14
        '
        'Lbl_PMT_Err1
        '
        Me.Lbl_PMT_Err1.AutoSize = True
        Me.Lbl_PMT_Err1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_PMT_Err1.ForeColor = System.Drawing.Color.White
        Me.Lbl_PMT_Err1.Location = New System.Drawing.Point(119, 4)
        Me.Lbl_PMT_Err1.Name = "Lbl_PMT_Err1"
        Me.Lbl_PMT_Err1.Size = New System.Drawing.Size(23, 12)
        Me.Lbl_PMT_Err1.TabIndex = 12
        Me.Lbl_PMT_Err1.Text = "sec"
        '
        'Lbl_PMT_Err0
        '
        Me.Lbl_PMT_Err0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_PMT_Err0.ForeColor = System.Drawing.Color.White
        Me.Lbl_PMT_Err0.Location = New System.Drawing.Point(3, 4)
        Me.Lbl_PMT_Err0.Name = "Lbl_PMT_Err0"
        Me.Lbl_PMT_Err0.Size = New System.Drawing.Size(72, 16)
        Me.Lbl_PMT_Err0.TabIndex = 13
        Me.Lbl_PMT_Err0.Text = "Detect Time"
        Me.ToolTip2.SetToolTip(Me.Lbl_PMT_Err0, "1 to 4000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default=""500""")
        '
        'FormatMode
        '
        Me.FormatMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FormatMode.ForeColor = System.Drawing.Color.Black
        Me.FormatMode.FormattingEnabled = True
        Me.FormatMode.Items.AddRange(New Object() {"Auto", "525/60", "625/50", "720/50p", "720/59.94p", "720/60p", "1080/50i", "1080/59.94i", "1080/60i", "1080/23.98psf", "1080/24psf", "1080/50p_A", "1080/59.94p_A", "1080/60p_A", "1080/50p_B", "1080/59.94p_B", "1080/60p_B"})
        Me.FormatMode.Location = New System.Drawing.Point(12, 22)
        Me.FormatMode.Name = "FormatMode"
        Me.FormatMode.Size = New System.Drawing.Size(132, 20)
        Me.FormatMode.TabIndex = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(190, 80)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(203, 47)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = ""
        Me.GroupBox3.Text = "Output2 Select"
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "Default=DET")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Output2Select_OUT1)
        Me.Panel2.Controls.Add(Me.Output2Select_IN1)
        Me.Panel2.Controls.Add(Me.Output2Select_IN2)
        Me.Panel2.ForeColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(12, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(176, 23)
        Me.Panel2.TabIndex = 2
        '
        'Output2Select_OUT1
        '
        Me.Output2Select_OUT1.AutoSize = True
        Me.Output2Select_OUT1.Checked = True
        Me.Output2Select_OUT1.ForeColor = System.Drawing.Color.White
        Me.Output2Select_OUT1.Location = New System.Drawing.Point(119, 4)
        Me.Output2Select_OUT1.Name = "Output2Select_OUT1"
        Me.Output2Select_OUT1.Size = New System.Drawing.Size(47, 16)
        Me.Output2Select_OUT1.TabIndex = 3
        Me.Output2Select_OUT1.TabStop = True
        Me.Output2Select_OUT1.Tag = "0"
        Me.Output2Select_OUT1.Text = "Out1"
        Me.Output2Select_OUT1.UseVisualStyleBackColor = True
        '
        'Output2Select_IN1
        '
        Me.Output2Select_IN1.AutoSize = True
        Me.Output2Select_IN1.ForeColor = System.Drawing.Color.White
        Me.Output2Select_IN1.Location = New System.Drawing.Point(9, 4)
        Me.Output2Select_IN1.Name = "Output2Select_IN1"
        Me.Output2Select_IN1.Size = New System.Drawing.Size(38, 16)
        Me.Output2Select_IN1.TabIndex = 2
        Me.Output2Select_IN1.Tag = "1"
        Me.Output2Select_IN1.Text = "In1"
        Me.Output2Select_IN1.UseVisualStyleBackColor = True
        '
        'Output2Select_IN2
        '
        Me.Output2Select_IN2.AutoSize = True
        Me.Output2Select_IN2.ForeColor = System.Drawing.Color.White
        Me.Output2Select_IN2.Location = New System.Drawing.Point(66, 4)
        Me.Output2Select_IN2.Name = "Output2Select_IN2"
        Me.Output2Select_IN2.Size = New System.Drawing.Size(38, 16)
        Me.Output2Select_IN2.TabIndex = 1
        Me.Output2Select_IN2.Tag = "0"
        Me.Output2Select_IN2.Text = "In2"
        Me.Output2Select_IN2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ReferenceSelect)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(190, 136)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(203, 51)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = ""
        Me.GroupBox4.Text = "Reference Select"
        Me.ToolTip1.SetToolTip(Me.GroupBox4, "Default(CC)    =DET" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default(Arrival)=DE" & _
                "T")
        '
        'ReferenceSelect
        '
        Me.ReferenceSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ReferenceSelect.ForeColor = System.Drawing.Color.Black
        Me.ReferenceSelect.FormattingEnabled = True
        Me.ReferenceSelect.Items.AddRange(New Object() {"EXT", "In", "Free"})
        Me.ReferenceSelect.Location = New System.Drawing.Point(16, 19)
        Me.ReferenceSelect.Name = "ReferenceSelect"
        Me.ReferenceSelect.Size = New System.Drawing.Size(172, 20)
        Me.ReferenceSelect.TabIndex = 10
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel9)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.AudioMode)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(18, 297)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(157, 144)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = ""
        Me.GroupBox1.Text = "Audio Mode"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Default(CC)    =DET" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default(Arrival)=DE" & _
                "T")
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.AudioMode_Fader_ON)
        Me.Panel9.Controls.Add(Me.AudioMode_Fader_OFF)
        Me.Panel9.ForeColor = System.Drawing.Color.White
        Me.Panel9.Location = New System.Drawing.Point(6, 113)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(145, 23)
        Me.Panel9.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(3, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Fader"
        '
        'AudioMode_Fader_ON
        '
        Me.AudioMode_Fader_ON.AutoSize = True
        Me.AudioMode_Fader_ON.Checked = True
        Me.AudioMode_Fader_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMode_Fader_ON.Location = New System.Drawing.Point(37, 3)
        Me.AudioMode_Fader_ON.Name = "AudioMode_Fader_ON"
        Me.AudioMode_Fader_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMode_Fader_ON.TabIndex = 2
        Me.AudioMode_Fader_ON.TabStop = True
        Me.AudioMode_Fader_ON.Tag = "1"
        Me.AudioMode_Fader_ON.Text = "On"
        Me.AudioMode_Fader_ON.UseVisualStyleBackColor = True
        '
        'AudioMode_Fader_OFF
        '
        Me.AudioMode_Fader_OFF.AutoSize = True
        Me.AudioMode_Fader_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMode_Fader_OFF.Location = New System.Drawing.Point(91, 3)
        Me.AudioMode_Fader_OFF.Name = "AudioMode_Fader_OFF"
        Me.AudioMode_Fader_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMode_Fader_OFF.TabIndex = 1
        Me.AudioMode_Fader_OFF.Tag = "0"
        Me.AudioMode_Fader_OFF.Text = "Off"
        Me.AudioMode_Fader_OFF.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.AudioMode_SRC_ON)
        Me.Panel5.Controls.Add(Me.AudioMode_SRC_OFF)
        Me.Panel5.ForeColor = System.Drawing.Color.White
        Me.Panel5.Location = New System.Drawing.Point(6, 80)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(145, 23)
        Me.Panel5.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(3, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "SRC"
        '
        'AudioMode_SRC_ON
        '
        Me.AudioMode_SRC_ON.AutoSize = True
        Me.AudioMode_SRC_ON.Checked = True
        Me.AudioMode_SRC_ON.ForeColor = System.Drawing.Color.White
        Me.AudioMode_SRC_ON.Location = New System.Drawing.Point(37, 3)
        Me.AudioMode_SRC_ON.Name = "AudioMode_SRC_ON"
        Me.AudioMode_SRC_ON.Size = New System.Drawing.Size(37, 16)
        Me.AudioMode_SRC_ON.TabIndex = 2
        Me.AudioMode_SRC_ON.TabStop = True
        Me.AudioMode_SRC_ON.Tag = "1"
        Me.AudioMode_SRC_ON.Text = "On"
        Me.AudioMode_SRC_ON.UseVisualStyleBackColor = True
        '
        'AudioMode_SRC_OFF
        '
        Me.AudioMode_SRC_OFF.AutoSize = True
        Me.AudioMode_SRC_OFF.ForeColor = System.Drawing.Color.White
        Me.AudioMode_SRC_OFF.Location = New System.Drawing.Point(91, 3)
        Me.AudioMode_SRC_OFF.Name = "AudioMode_SRC_OFF"
        Me.AudioMode_SRC_OFF.Size = New System.Drawing.Size(39, 16)
        Me.AudioMode_SRC_OFF.TabIndex = 1
        Me.AudioMode_SRC_OFF.Tag = "0"
        Me.AudioMode_SRC_OFF.Text = "Off"
        Me.AudioMode_SRC_OFF.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.AudioMode_DetectTime)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.ForeColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(6, 48)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(145, 23)
        Me.Panel3.TabIndex = 12
        '
        'AudioMode_DetectTime
        '
        Me.AudioMode_DetectTime.ForeColor = System.Drawing.Color.Black
        Me.AudioMode_DetectTime.Location = New System.Drawing.Point(78, 2)
        Me.AudioMode_DetectTime.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.AudioMode_DetectTime.Name = "AudioMode_DetectTime"
        Me.AudioMode_DetectTime.Size = New System.Drawing.Size(40, 19)
        Me.AudioMode_DetectTime.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(119, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "sec"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(3, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Detect Time"
        Me.ToolTip2.SetToolTip(Me.Label6, "1 to 4000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default=""500""")
        '
        'AudioMode
        '
        Me.AudioMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AudioMode.ForeColor = System.Drawing.Color.Black
        Me.AudioMode.FormattingEnabled = True
        Me.AudioMode.Items.AddRange(New Object() {"Auto", "PCM", "Non-PCM"})
        Me.AudioMode.Location = New System.Drawing.Point(12, 18)
        Me.AudioMode.Name = "AudioMode"
        Me.AudioMode.Size = New System.Drawing.Size(132, 20)
        Me.AudioMode.TabIndex = 10
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.DelayDetectSelect)
        Me.GroupBox8.Controls.Add(Me.GroupBox26)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(190, 199)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(203, 242)
        Me.GroupBox8.TabIndex = 10
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Tag = ""
        Me.GroupBox8.Text = "Delay Detect Select"
        Me.ToolTip1.SetToolTip(Me.GroupBox8, "Default(CC)    =DET" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default(Arrival)=DE" & _
                "T")
        '
        'DelayDetectSelect
        '
        Me.DelayDetectSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DelayDetectSelect.ForeColor = System.Drawing.Color.Black
        Me.DelayDetectSelect.FormattingEnabled = True
        Me.DelayDetectSelect.Items.AddRange(New Object() {"Manual", "LTC", "VITC", "Image"})
        Me.DelayDetectSelect.Location = New System.Drawing.Point(16, 22)
        Me.DelayDetectSelect.Name = "DelayDetectSelect"
        Me.DelayDetectSelect.Size = New System.Drawing.Size(172, 20)
        Me.DelayDetectSelect.TabIndex = 10
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.Label19)
        Me.GroupBox26.Controls.Add(Me.Panel20)
        Me.GroupBox26.Controls.Add(Me.Label17)
        Me.GroupBox26.Controls.Add(Me.Panel19)
        Me.GroupBox26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox26.ForeColor = System.Drawing.Color.White
        Me.GroupBox26.Location = New System.Drawing.Point(16, 112)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(172, 113)
        Me.GroupBox26.TabIndex = 8
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Tag = ""
        Me.GroupBox26.Text = "Delay Time"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(124, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 12)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Line"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.DelayTime_Input2_Frame)
        Me.Panel20.Controls.Add(Me.DelayTime_Input2_Line)
        Me.Panel20.Controls.Add(Me.Label18)
        Me.Panel20.ForeColor = System.Drawing.Color.White
        Me.Panel20.Location = New System.Drawing.Point(2, 73)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(166, 23)
        Me.Panel20.TabIndex = 29
        '
        'DelayTime_Input2_Frame
        '
        Me.DelayTime_Input2_Frame.ForeColor = System.Drawing.Color.Black
        Me.DelayTime_Input2_Frame.Location = New System.Drawing.Point(44, 2)
        Me.DelayTime_Input2_Frame.Maximum = New Decimal(New Integer() {21, 0, 0, 0})
        Me.DelayTime_Input2_Frame.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DelayTime_Input2_Frame.Name = "DelayTime_Input2_Frame"
        Me.DelayTime_Input2_Frame.Size = New System.Drawing.Size(49, 19)
        Me.DelayTime_Input2_Frame.TabIndex = 16
        Me.DelayTime_Input2_Frame.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DelayTime_Input2_Line
        '
        Me.DelayTime_Input2_Line.ForeColor = System.Drawing.Color.Black
        Me.DelayTime_Input2_Line.Location = New System.Drawing.Point(111, 2)
        Me.DelayTime_Input2_Line.Maximum = New Decimal(New Integer() {1125, 0, 0, 0})
        Me.DelayTime_Input2_Line.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.DelayTime_Input2_Line.Name = "DelayTime_Input2_Line"
        Me.DelayTime_Input2_Line.Size = New System.Drawing.Size(49, 19)
        Me.DelayTime_Input2_Line.TabIndex = 16
        Me.DelayTime_Input2_Line.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(2, 4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 12)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "Input2"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(51, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(37, 12)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Frame"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.DelayTime_Input1_Frame)
        Me.Panel19.Controls.Add(Me.DelayTime_Input1_Line)
        Me.Panel19.Controls.Add(Me.Label16)
        Me.Panel19.ForeColor = System.Drawing.Color.White
        Me.Panel19.Location = New System.Drawing.Point(2, 38)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(166, 23)
        Me.Panel19.TabIndex = 27
        '
        'DelayTime_Input1_Frame
        '
        Me.DelayTime_Input1_Frame.ForeColor = System.Drawing.Color.Black
        Me.DelayTime_Input1_Frame.Location = New System.Drawing.Point(44, 2)
        Me.DelayTime_Input1_Frame.Maximum = New Decimal(New Integer() {21, 0, 0, 0})
        Me.DelayTime_Input1_Frame.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DelayTime_Input1_Frame.Name = "DelayTime_Input1_Frame"
        Me.DelayTime_Input1_Frame.Size = New System.Drawing.Size(50, 19)
        Me.DelayTime_Input1_Frame.TabIndex = 15
        Me.DelayTime_Input1_Frame.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DelayTime_Input1_Line
        '
        Me.DelayTime_Input1_Line.ForeColor = System.Drawing.Color.Black
        Me.DelayTime_Input1_Line.Location = New System.Drawing.Point(111, 2)
        Me.DelayTime_Input1_Line.Maximum = New Decimal(New Integer() {1125, 0, 0, 0})
        Me.DelayTime_Input1_Line.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.DelayTime_Input1_Line.Name = "DelayTime_Input1_Line"
        Me.DelayTime_Input1_Line.Size = New System.Drawing.Size(49, 19)
        Me.DelayTime_Input1_Line.TabIndex = 15
        Me.DelayTime_Input1_Line.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(2, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 12)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Input1"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel13)
        Me.GroupBox9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.White
        Me.GroupBox9.Location = New System.Drawing.Point(16, 53)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(172, 46)
        Me.GroupBox9.TabIndex = 13
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Tag = ""
        Me.GroupBox9.Text = "SW Delay Mode"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.SWDelayMode_Fast)
        Me.Panel13.Controls.Add(Me.SWDelayMode_Normal)
        Me.Panel13.ForeColor = System.Drawing.Color.White
        Me.Panel13.Location = New System.Drawing.Point(12, 15)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(147, 23)
        Me.Panel13.TabIndex = 2
        '
        'SWDelayMode_Fast
        '
        Me.SWDelayMode_Fast.AutoSize = True
        Me.SWDelayMode_Fast.ForeColor = System.Drawing.Color.White
        Me.SWDelayMode_Fast.Location = New System.Drawing.Point(69, 3)
        Me.SWDelayMode_Fast.Name = "SWDelayMode_Fast"
        Me.SWDelayMode_Fast.Size = New System.Drawing.Size(76, 16)
        Me.SWDelayMode_Fast.TabIndex = 2
        Me.SWDelayMode_Fast.Tag = "1"
        Me.SWDelayMode_Fast.Text = "Low Delay"
        Me.SWDelayMode_Fast.UseVisualStyleBackColor = True
        '
        'SWDelayMode_Normal
        '
        Me.SWDelayMode_Normal.AutoSize = True
        Me.SWDelayMode_Normal.Checked = True
        Me.SWDelayMode_Normal.ForeColor = System.Drawing.Color.White
        Me.SWDelayMode_Normal.Location = New System.Drawing.Point(3, 3)
        Me.SWDelayMode_Normal.Name = "SWDelayMode_Normal"
        Me.SWDelayMode_Normal.Size = New System.Drawing.Size(59, 16)
        Me.SWDelayMode_Normal.TabIndex = 1
        Me.SWDelayMode_Normal.TabStop = True
        Me.SWDelayMode_Normal.Tag = "0"
        Me.SWDelayMode_Normal.Text = "Normal"
        Me.SWDelayMode_Normal.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Panel18)
        Me.GroupBox11.Controls.Add(Me.Panel16)
        Me.GroupBox11.Controls.Add(Me.Panel15)
        Me.GroupBox11.Controls.Add(Me.Panel17)
        Me.GroupBox11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.White
        Me.GroupBox11.Location = New System.Drawing.Point(408, 270)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(209, 171)
        Me.GroupBox11.TabIndex = 14
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Tag = ""
        Me.GroupBox11.Text = "Error Output Mode"
        Me.ToolTip1.SetToolTip(Me.GroupBox11, "Default=DET")
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.ErrorOutputMode_Color_Cr)
        Me.Panel18.Controls.Add(Me.Label15)
        Me.Panel18.ForeColor = System.Drawing.Color.White
        Me.Panel18.Location = New System.Drawing.Point(10, 126)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(192, 23)
        Me.Panel18.TabIndex = 28
        '
        'ErrorOutputMode_Color_Cr
        '
        Me.ErrorOutputMode_Color_Cr.ForeColor = System.Drawing.Color.Black
        Me.ErrorOutputMode_Color_Cr.Location = New System.Drawing.Point(74, 3)
        Me.ErrorOutputMode_Color_Cr.Maximum = New Decimal(New Integer() {1019, 0, 0, 0})
        Me.ErrorOutputMode_Color_Cr.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ErrorOutputMode_Color_Cr.Name = "ErrorOutputMode_Color_Cr"
        Me.ErrorOutputMode_Color_Cr.Size = New System.Drawing.Size(55, 19)
        Me.ErrorOutputMode_Color_Cr.TabIndex = 15
        Me.ErrorOutputMode_Color_Cr.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(3, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 12)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Color Cr"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.ErrorOutputMode_Color_Cb)
        Me.Panel16.Controls.Add(Me.Label13)
        Me.Panel16.ForeColor = System.Drawing.Color.White
        Me.Panel16.Location = New System.Drawing.Point(10, 92)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(192, 23)
        Me.Panel16.TabIndex = 27
        '
        'ErrorOutputMode_Color_Cb
        '
        Me.ErrorOutputMode_Color_Cb.ForeColor = System.Drawing.Color.Black
        Me.ErrorOutputMode_Color_Cb.Location = New System.Drawing.Point(74, 1)
        Me.ErrorOutputMode_Color_Cb.Maximum = New Decimal(New Integer() {1019, 0, 0, 0})
        Me.ErrorOutputMode_Color_Cb.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ErrorOutputMode_Color_Cb.Name = "ErrorOutputMode_Color_Cb"
        Me.ErrorOutputMode_Color_Cb.Size = New System.Drawing.Size(55, 19)
        Me.ErrorOutputMode_Color_Cb.TabIndex = 15
        Me.ErrorOutputMode_Color_Cb.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(3, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 12)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Color Cb"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.ErrorOutputMode_Color_Y)
        Me.Panel15.Controls.Add(Me.Label10)
        Me.Panel15.ForeColor = System.Drawing.Color.White
        Me.Panel15.Location = New System.Drawing.Point(10, 58)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(192, 23)
        Me.Panel15.TabIndex = 26
        '
        'ErrorOutputMode_Color_Y
        '
        Me.ErrorOutputMode_Color_Y.ForeColor = System.Drawing.Color.Black
        Me.ErrorOutputMode_Color_Y.Location = New System.Drawing.Point(74, 1)
        Me.ErrorOutputMode_Color_Y.Maximum = New Decimal(New Integer() {1019, 0, 0, 0})
        Me.ErrorOutputMode_Color_Y.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ErrorOutputMode_Color_Y.Name = "ErrorOutputMode_Color_Y"
        Me.ErrorOutputMode_Color_Y.Size = New System.Drawing.Size(55, 19)
        Me.ErrorOutputMode_Color_Y.TabIndex = 15
        Me.ErrorOutputMode_Color_Y.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(3, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Color Y"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Label12)
        Me.Panel17.Controls.Add(Me.ErrorOutputMode_Mode_Freeze)
        Me.Panel17.Controls.Add(Me.ErrorOutputMode_Mode_Color)
        Me.Panel17.ForeColor = System.Drawing.Color.White
        Me.Panel17.Location = New System.Drawing.Point(10, 26)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(192, 23)
        Me.Panel17.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(3, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 12)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Mode"
        '
        'ErrorOutputMode_Mode_Freeze
        '
        Me.ErrorOutputMode_Mode_Freeze.AutoSize = True
        Me.ErrorOutputMode_Mode_Freeze.Checked = True
        Me.ErrorOutputMode_Mode_Freeze.ForeColor = System.Drawing.Color.White
        Me.ErrorOutputMode_Mode_Freeze.Location = New System.Drawing.Point(73, 3)
        Me.ErrorOutputMode_Mode_Freeze.Name = "ErrorOutputMode_Mode_Freeze"
        Me.ErrorOutputMode_Mode_Freeze.Size = New System.Drawing.Size(57, 16)
        Me.ErrorOutputMode_Mode_Freeze.TabIndex = 2
        Me.ErrorOutputMode_Mode_Freeze.TabStop = True
        Me.ErrorOutputMode_Mode_Freeze.Tag = "1"
        Me.ErrorOutputMode_Mode_Freeze.Text = "Freeze"
        Me.ErrorOutputMode_Mode_Freeze.UseVisualStyleBackColor = True
        '
        'ErrorOutputMode_Mode_Color
        '
        Me.ErrorOutputMode_Mode_Color.AutoSize = True
        Me.ErrorOutputMode_Mode_Color.ForeColor = System.Drawing.Color.White
        Me.ErrorOutputMode_Mode_Color.Location = New System.Drawing.Point(130, 3)
        Me.ErrorOutputMode_Mode_Color.Name = "ErrorOutputMode_Mode_Color"
        Me.ErrorOutputMode_Mode_Color.Size = New System.Drawing.Size(50, 16)
        Me.ErrorOutputMode_Mode_Color.TabIndex = 1
        Me.ErrorOutputMode_Mode_Color.Tag = "0"
        Me.ErrorOutputMode_Mode_Color.Text = "Color"
        Me.ErrorOutputMode_Mode_Color.UseVisualStyleBackColor = True
        '
        'ToolTip3
        '
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.AutoModeSelect)
        Me.GroupBox12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.White
        Me.GroupBox12.Location = New System.Drawing.Point(18, 76)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(157, 51)
        Me.GroupBox12.TabIndex = 2
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Tag = ""
        Me.GroupBox12.Text = "Auto Mode Select"
        '
        'AutoModeSelect
        '
        Me.AutoModeSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AutoModeSelect.ForeColor = System.Drawing.Color.Black
        Me.AutoModeSelect.FormattingEnabled = True
        Me.AutoModeSelect.Items.AddRange(New Object() {"Auto", "Auto-A", "Auto-B"})
        Me.AutoModeSelect.Location = New System.Drawing.Point(12, 20)
        Me.AutoModeSelect.Name = "AutoModeSelect"
        Me.AutoModeSelect.Size = New System.Drawing.Size(132, 20)
        Me.AutoModeSelect.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel1)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Location = New System.Drawing.Point(190, 17)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(203, 53)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = ""
        Me.GroupBox5.Text = "Bypass Mode"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BypassMode_OFF)
        Me.Panel1.Controls.Add(Me.BypassMode_ON)
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(27, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(134, 23)
        Me.Panel1.TabIndex = 2
        '
        'BypassMode_OFF
        '
        Me.BypassMode_OFF.AutoSize = True
        Me.BypassMode_OFF.Checked = True
        Me.BypassMode_OFF.ForeColor = System.Drawing.Color.White
        Me.BypassMode_OFF.Location = New System.Drawing.Point(78, 3)
        Me.BypassMode_OFF.Name = "BypassMode_OFF"
        Me.BypassMode_OFF.Size = New System.Drawing.Size(39, 16)
        Me.BypassMode_OFF.TabIndex = 2
        Me.BypassMode_OFF.TabStop = True
        Me.BypassMode_OFF.Tag = "1"
        Me.BypassMode_OFF.Text = "Off"
        Me.BypassMode_OFF.UseVisualStyleBackColor = True
        '
        'BypassMode_ON
        '
        Me.BypassMode_ON.AutoSize = True
        Me.BypassMode_ON.ForeColor = System.Drawing.Color.White
        Me.BypassMode_ON.Location = New System.Drawing.Point(11, 3)
        Me.BypassMode_ON.Name = "BypassMode_ON"
        Me.BypassMode_ON.Size = New System.Drawing.Size(37, 16)
        Me.BypassMode_ON.TabIndex = 1
        Me.BypassMode_ON.Tag = "0"
        Me.BypassMode_ON.Text = "On"
        Me.BypassMode_ON.UseVisualStyleBackColor = True
        '
        'Btn_Setting_Apply
        '
        Me.Btn_Setting_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Setting_Apply.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Setting_Apply.ForeColor = System.Drawing.Color.White
        Me.Btn_Setting_Apply.Location = New System.Drawing.Point(479, 458)
        Me.Btn_Setting_Apply.Name = "Btn_Setting_Apply"
        Me.Btn_Setting_Apply.Size = New System.Drawing.Size(66, 27)
        Me.Btn_Setting_Apply.TabIndex = 16
        Me.Btn_Setting_Apply.Text = "Apply"
        Me.Btn_Setting_Apply.UseVisualStyleBackColor = False
        '
        'Btn_Setting_OK
        '
        Me.Btn_Setting_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Setting_OK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Setting_OK.ForeColor = System.Drawing.Color.White
        Me.Btn_Setting_OK.Location = New System.Drawing.Point(407, 458)
        Me.Btn_Setting_OK.Name = "Btn_Setting_OK"
        Me.Btn_Setting_OK.Size = New System.Drawing.Size(66, 27)
        Me.Btn_Setting_OK.TabIndex = 15
        Me.Btn_Setting_OK.Text = "OK"
        Me.Btn_Setting_OK.UseVisualStyleBackColor = False
        '
        'Btn_Setting_Cancel
        '
        Me.Btn_Setting_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Setting_Cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Setting_Cancel.ForeColor = System.Drawing.Color.White
        Me.Btn_Setting_Cancel.Location = New System.Drawing.Point(551, 458)
        Me.Btn_Setting_Cancel.Name = "Btn_Setting_Cancel"
        Me.Btn_Setting_Cancel.Size = New System.Drawing.Size(66, 27)
        Me.Btn_Setting_Cancel.TabIndex = 17
        Me.Btn_Setting_Cancel.Text = "Cancel"
        Me.Btn_Setting_Cancel.UseVisualStyleBackColor = False
        '
        'Setting_Grp
        '
        Me.Setting_Grp.Controls.Add(Me.Btn_LOG_Memory_Clear)
        Me.Setting_Grp.Controls.Add(Me.GroupBox2)
        Me.Setting_Grp.Controls.Add(Me.Btn_Init)
        Me.Setting_Grp.Controls.Add(Me.GroupBox11)
        Me.Setting_Grp.Controls.Add(Me.GroupBox10)
        Me.Setting_Grp.Controls.Add(Me.GroupBox8)
        Me.Setting_Grp.Controls.Add(Me.GroupBox1)
        Me.Setting_Grp.Controls.Add(Me.GroupBox6)
        Me.Setting_Grp.Controls.Add(Me.GroupBox4)
        Me.Setting_Grp.Controls.Add(Me.GroupBox3)
        Me.Setting_Grp.Controls.Add(Me.Btn_Setting_Cancel)
        Me.Setting_Grp.Controls.Add(Me.Btn_Setting_OK)
        Me.Setting_Grp.Controls.Add(Me.Btn_Setting_Apply)
        Me.Setting_Grp.Controls.Add(Me.GroupBox14)
        Me.Setting_Grp.Controls.Add(Me.GroupBox5)
        Me.Setting_Grp.Controls.Add(Me.GroupBox7)
        Me.Setting_Grp.Controls.Add(Me.GroupBox23)
        Me.Setting_Grp.Controls.Add(Me.GroupBox12)
        Me.Setting_Grp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Setting_Grp.ForeColor = System.Drawing.Color.White
        Me.Setting_Grp.Location = New System.Drawing.Point(12, 9)
        Me.Setting_Grp.Name = "Setting_Grp"
        Me.Setting_Grp.Size = New System.Drawing.Size(634, 499)
        Me.Setting_Grp.TabIndex = 12
        Me.Setting_Grp.TabStop = False
        '
        'Btn_LOG_Memory_Clear
        '
        Me.Btn_LOG_Memory_Clear.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_LOG_Memory_Clear.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_LOG_Memory_Clear.ForeColor = System.Drawing.Color.White
        Me.Btn_LOG_Memory_Clear.Location = New System.Drawing.Point(102, 458)
        Me.Btn_LOG_Memory_Clear.Name = "Btn_LOG_Memory_Clear"
        Me.Btn_LOG_Memory_Clear.Size = New System.Drawing.Size(127, 27)
        Me.Btn_LOG_Memory_Clear.TabIndex = 14
        Me.Btn_LOG_Memory_Clear.Text = "Log Memory Clear"
        Me.Btn_LOG_Memory_Clear.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel7)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(18, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(157, 53)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = ""
        Me.GroupBox2.Text = "Function Mode"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.FunctionMode_Manual)
        Me.Panel7.Controls.Add(Me.FunctionMode_Auto)
        Me.Panel7.ForeColor = System.Drawing.Color.White
        Me.Panel7.Location = New System.Drawing.Point(6, 16)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(142, 23)
        Me.Panel7.TabIndex = 3
        '
        'FunctionMode_Manual
        '
        Me.FunctionMode_Manual.AutoSize = True
        Me.FunctionMode_Manual.Checked = True
        Me.FunctionMode_Manual.ForeColor = System.Drawing.Color.White
        Me.FunctionMode_Manual.Location = New System.Drawing.Point(78, 3)
        Me.FunctionMode_Manual.Name = "FunctionMode_Manual"
        Me.FunctionMode_Manual.Size = New System.Drawing.Size(59, 16)
        Me.FunctionMode_Manual.TabIndex = 2
        Me.FunctionMode_Manual.TabStop = True
        Me.FunctionMode_Manual.Tag = "1"
        Me.FunctionMode_Manual.Text = "Manual"
        Me.FunctionMode_Manual.UseVisualStyleBackColor = True
        '
        'FunctionMode_Auto
        '
        Me.FunctionMode_Auto.AutoSize = True
        Me.FunctionMode_Auto.ForeColor = System.Drawing.Color.White
        Me.FunctionMode_Auto.Location = New System.Drawing.Point(11, 3)
        Me.FunctionMode_Auto.Name = "FunctionMode_Auto"
        Me.FunctionMode_Auto.Size = New System.Drawing.Size(47, 16)
        Me.FunctionMode_Auto.TabIndex = 1
        Me.FunctionMode_Auto.Tag = "0"
        Me.FunctionMode_Auto.Text = "Auto"
        Me.FunctionMode_Auto.UseVisualStyleBackColor = True
        '
        'Btn_Init
        '
        Me.Btn_Init.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Init.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Init.ForeColor = System.Drawing.Color.White
        Me.Btn_Init.Location = New System.Drawing.Point(18, 458)
        Me.Btn_Init.Name = "Btn_Init"
        Me.Btn_Init.Size = New System.Drawing.Size(77, 27)
        Me.Btn_Init.TabIndex = 13
        Me.Btn_Init.Text = "Initialize"
        Me.Btn_Init.UseVisualStyleBackColor = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Panel14)
        Me.GroupBox10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.White
        Me.GroupBox10.Location = New System.Drawing.Point(408, 199)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(209, 58)
        Me.GroupBox10.TabIndex = 11
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Tag = ""
        Me.GroupBox10.Text = "Priority Error Switch"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.PriorityErrorSwitch_Audio)
        Me.Panel14.Controls.Add(Me.PriorityErrorSwitch_Video)
        Me.Panel14.ForeColor = System.Drawing.Color.White
        Me.Panel14.Location = New System.Drawing.Point(4, 25)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(195, 23)
        Me.Panel14.TabIndex = 2
        '
        'PriorityErrorSwitch_Audio
        '
        Me.PriorityErrorSwitch_Audio.AutoSize = True
        Me.PriorityErrorSwitch_Audio.ForeColor = System.Drawing.Color.White
        Me.PriorityErrorSwitch_Audio.Location = New System.Drawing.Point(100, 3)
        Me.PriorityErrorSwitch_Audio.Name = "PriorityErrorSwitch_Audio"
        Me.PriorityErrorSwitch_Audio.Size = New System.Drawing.Size(52, 16)
        Me.PriorityErrorSwitch_Audio.TabIndex = 2
        Me.PriorityErrorSwitch_Audio.Tag = "1"
        Me.PriorityErrorSwitch_Audio.Text = "Audio"
        Me.PriorityErrorSwitch_Audio.UseVisualStyleBackColor = True
        '
        'PriorityErrorSwitch_Video
        '
        Me.PriorityErrorSwitch_Video.AutoSize = True
        Me.PriorityErrorSwitch_Video.Checked = True
        Me.PriorityErrorSwitch_Video.ForeColor = System.Drawing.Color.White
        Me.PriorityErrorSwitch_Video.Location = New System.Drawing.Point(34, 3)
        Me.PriorityErrorSwitch_Video.Name = "PriorityErrorSwitch_Video"
        Me.PriorityErrorSwitch_Video.Size = New System.Drawing.Size(52, 16)
        Me.PriorityErrorSwitch_Video.TabIndex = 1
        Me.PriorityErrorSwitch_Video.TabStop = True
        Me.PriorityErrorSwitch_Video.Tag = "0"
        Me.PriorityErrorSwitch_Video.Text = "Video"
        Me.PriorityErrorSwitch_Video.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel4)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Location = New System.Drawing.Point(408, 136)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(209, 51)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Tag = ""
        Me.GroupBox6.Text = "FS"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.FS_OFF)
        Me.Panel4.Controls.Add(Me.FS_ON)
        Me.Panel4.ForeColor = System.Drawing.Color.White
        Me.Panel4.Location = New System.Drawing.Point(29, 18)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(132, 23)
        Me.Panel4.TabIndex = 2
        '
        'FS_OFF
        '
        Me.FS_OFF.AutoSize = True
        Me.FS_OFF.ForeColor = System.Drawing.Color.White
        Me.FS_OFF.Location = New System.Drawing.Point(75, 3)
        Me.FS_OFF.Name = "FS_OFF"
        Me.FS_OFF.Size = New System.Drawing.Size(39, 16)
        Me.FS_OFF.TabIndex = 2
        Me.FS_OFF.Tag = "1"
        Me.FS_OFF.Text = "Off"
        Me.FS_OFF.UseVisualStyleBackColor = True
        '
        'FS_ON
        '
        Me.FS_ON.AutoSize = True
        Me.FS_ON.Checked = True
        Me.FS_ON.ForeColor = System.Drawing.Color.White
        Me.FS_ON.Location = New System.Drawing.Point(9, 3)
        Me.FS_ON.Name = "FS_ON"
        Me.FS_ON.Size = New System.Drawing.Size(37, 16)
        Me.FS_ON.TabIndex = 1
        Me.FS_ON.TabStop = True
        Me.FS_ON.Tag = "0"
        Me.FS_ON.Text = "On"
        Me.FS_ON.UseVisualStyleBackColor = True
        '
        'FrmSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(661, 524)
        Me.Controls.Add(Me.Setting_Grp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setting"
        Me.GroupBox23.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.AutoReturn_Time, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.FormatMode_DetectTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.AudioMode_DetectTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.DelayTime_Input2_Frame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayTime_Input2_Line, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        CType(Me.DelayTime_Input1_Frame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayTime_Input1_Line, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        CType(Me.ErrorOutputMode_Color_Cr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.ErrorOutputMode_Color_Cb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.ErrorOutputMode_Color_Y, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Setting_Grp.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip3 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Output1Select_IN1 As System.Windows.Forms.RadioButton
    Friend WithEvents Output1Select_IN2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents AutoReturn_Time As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AutoReturn_ParityIN_IN1 As System.Windows.Forms.RadioButton
    Friend WithEvents AutoReturn_ParityIN_IN2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AutoReturn_Mode_ON As System.Windows.Forms.RadioButton
    Friend WithEvents AutoReturn_Mode_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BypassMode_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents BypassMode_ON As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents FormatMode_DetectTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_PMT_Err1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PMT_Err0 As System.Windows.Forms.Label
    Friend WithEvents FormatMode As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Setting_Apply As System.Windows.Forms.Button
    Friend WithEvents Btn_Setting_OK As System.Windows.Forms.Button
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents DelayTime_Input2_Line As System.Windows.Forms.NumericUpDown
    Friend WithEvents DelayTime_Input1_Line As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents DelayTime_Input2_Frame As System.Windows.Forms.NumericUpDown
    Friend WithEvents DelayTime_Input1_Frame As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Btn_Setting_Cancel As System.Windows.Forms.Button
    Friend WithEvents Setting_Grp As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents ErrorOutputMode_Color_Cr As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents ErrorOutputMode_Color_Cb As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents ErrorOutputMode_Color_Y As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ErrorOutputMode_Mode_Freeze As System.Windows.Forms.RadioButton
    Friend WithEvents ErrorOutputMode_Mode_Color As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents PriorityErrorSwitch_Audio As System.Windows.Forms.RadioButton
    Friend WithEvents PriorityErrorSwitch_Video As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents SWDelayMode_Fast As System.Windows.Forms.RadioButton
    Friend WithEvents SWDelayMode_Normal As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents DelayDetectSelect As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents AudioMode_Fader_ON As System.Windows.Forms.RadioButton
    Friend WithEvents AudioMode_Fader_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents AudioMode_SRC_ON As System.Windows.Forms.RadioButton
    Friend WithEvents AudioMode_SRC_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents AudioMode_DetectTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AudioMode As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents FS_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents FS_ON As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ReferenceSelect As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Output2Select_OUT1 As System.Windows.Forms.RadioButton
    Friend WithEvents Output2Select_IN1 As System.Windows.Forms.RadioButton
    Friend WithEvents Output2Select_IN2 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_Init As System.Windows.Forms.Button
    Friend WithEvents AutoModeSelect As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents FunctionMode_Manual As System.Windows.Forms.RadioButton
    Friend WithEvents FunctionMode_Auto As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_LOG_Memory_Clear As System.Windows.Forms.Button
End Class
