<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogSetup
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLogSetup))
        Me.Grp_EventTrg = New System.Windows.Forms.GroupBox
        Me.Chk_Trg_NoDet = New System.Windows.Forms.CheckBox
        Me.Chk_Trg_OUT_Error = New System.Windows.Forms.CheckBox
        Me.Chk_Trg_IN_Error = New System.Windows.Forms.CheckBox
        Me.Chk_Trg_SELECT = New System.Windows.Forms.CheckBox
        Me.Chk_Trg_PID_Err = New System.Windows.Forms.CheckBox
        Me.Chk_Trg_TS_Err = New System.Windows.Forms.CheckBox
        Me.Chk_Trg_CC_Err = New System.Windows.Forms.CheckBox
        Me.Chk_Trg_SyErr = New System.Windows.Forms.CheckBox
        Me.Chk_Trg_Null = New System.Windows.Forms.CheckBox
        Me.Chk_Trg_PktLoss = New System.Windows.Forms.CheckBox
        Me.Btn_LogSetup_Cancel = New System.Windows.Forms.Button
        Me.Btn_LogSetup_Apply = New System.Windows.Forms.Button
        Me.GrpAutoSave = New System.Windows.Forms.GroupBox
        Me.Chk_AutoSave_ON = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_MaxLogEvent = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.nudTimeStep = New System.Windows.Forms.NumericUpDown
        Me.Lbl_TimeStep2 = New System.Windows.Forms.Label
        Me.Lbl_TimeStep1 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Chk_TimeMode = New System.Windows.Forms.RadioButton
        Me.Chk_EventMode = New System.Windows.Forms.RadioButton
        Me.Btn_LogSetup_OK = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Grp_EventTrg.SuspendLayout()
        Me.GrpAutoSave.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudTimeStep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grp_EventTrg
        '
        Me.Grp_EventTrg.Controls.Add(Me.Chk_Trg_NoDet)
        Me.Grp_EventTrg.Controls.Add(Me.Chk_Trg_OUT_Error)
        Me.Grp_EventTrg.Controls.Add(Me.Chk_Trg_IN_Error)
        Me.Grp_EventTrg.Controls.Add(Me.Chk_Trg_SELECT)
        Me.Grp_EventTrg.Controls.Add(Me.Chk_Trg_PID_Err)
        Me.Grp_EventTrg.Controls.Add(Me.Chk_Trg_TS_Err)
        Me.Grp_EventTrg.Controls.Add(Me.Chk_Trg_CC_Err)
        Me.Grp_EventTrg.Controls.Add(Me.Chk_Trg_SyErr)
        Me.Grp_EventTrg.Controls.Add(Me.Chk_Trg_Null)
        Me.Grp_EventTrg.Controls.Add(Me.Chk_Trg_PktLoss)
        Me.Grp_EventTrg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grp_EventTrg.ForeColor = System.Drawing.Color.White
        Me.Grp_EventTrg.Location = New System.Drawing.Point(182, 12)
        Me.Grp_EventTrg.Name = "Grp_EventTrg"
        Me.Grp_EventTrg.Size = New System.Drawing.Size(164, 242)
        Me.Grp_EventTrg.TabIndex = 1
        Me.Grp_EventTrg.TabStop = False
        Me.Grp_EventTrg.Text = "Event Trigger Setting"
        '
        'Chk_Trg_NoDet
        '
        Me.Chk_Trg_NoDet.AutoSize = True
        Me.Chk_Trg_NoDet.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Trg_NoDet.ForeColor = System.Drawing.Color.White
        Me.Chk_Trg_NoDet.Location = New System.Drawing.Point(13, 88)
        Me.Chk_Trg_NoDet.Name = "Chk_Trg_NoDet"
        Me.Chk_Trg_NoDet.Size = New System.Drawing.Size(76, 16)
        Me.Chk_Trg_NoDet.TabIndex = 8
        Me.Chk_Trg_NoDet.Text = "No Detect"
        Me.Chk_Trg_NoDet.UseVisualStyleBackColor = True
        Me.Chk_Trg_NoDet.Visible = False
        '
        'Chk_Trg_OUT_Error
        '
        Me.Chk_Trg_OUT_Error.AutoSize = True
        Me.Chk_Trg_OUT_Error.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Trg_OUT_Error.ForeColor = System.Drawing.Color.White
        Me.Chk_Trg_OUT_Error.Location = New System.Drawing.Point(13, 44)
        Me.Chk_Trg_OUT_Error.Name = "Chk_Trg_OUT_Error"
        Me.Chk_Trg_OUT_Error.Size = New System.Drawing.Size(71, 16)
        Me.Chk_Trg_OUT_Error.TabIndex = 6
        Me.Chk_Trg_OUT_Error.Text = "Out Error"
        Me.ToolTip1.SetToolTip(Me.Chk_Trg_OUT_Error, "Default=ON")
        Me.Chk_Trg_OUT_Error.UseVisualStyleBackColor = True
        '
        'Chk_Trg_IN_Error
        '
        Me.Chk_Trg_IN_Error.AutoSize = True
        Me.Chk_Trg_IN_Error.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Trg_IN_Error.ForeColor = System.Drawing.Color.White
        Me.Chk_Trg_IN_Error.Location = New System.Drawing.Point(13, 66)
        Me.Chk_Trg_IN_Error.Name = "Chk_Trg_IN_Error"
        Me.Chk_Trg_IN_Error.Size = New System.Drawing.Size(62, 16)
        Me.Chk_Trg_IN_Error.TabIndex = 7
        Me.Chk_Trg_IN_Error.Text = "In Error"
        Me.ToolTip1.SetToolTip(Me.Chk_Trg_IN_Error, "Default=ON")
        Me.Chk_Trg_IN_Error.UseVisualStyleBackColor = True
        '
        'Chk_Trg_SELECT
        '
        Me.Chk_Trg_SELECT.AutoSize = True
        Me.Chk_Trg_SELECT.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Trg_SELECT.ForeColor = System.Drawing.Color.White
        Me.Chk_Trg_SELECT.Location = New System.Drawing.Point(13, 22)
        Me.Chk_Trg_SELECT.Name = "Chk_Trg_SELECT"
        Me.Chk_Trg_SELECT.Size = New System.Drawing.Size(56, 16)
        Me.Chk_Trg_SELECT.TabIndex = 5
        Me.Chk_Trg_SELECT.Text = "Select"
        Me.ToolTip1.SetToolTip(Me.Chk_Trg_SELECT, "Default=ON")
        Me.Chk_Trg_SELECT.UseVisualStyleBackColor = True
        '
        'Chk_Trg_PID_Err
        '
        Me.Chk_Trg_PID_Err.AutoSize = True
        Me.Chk_Trg_PID_Err.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Trg_PID_Err.ForeColor = System.Drawing.Color.White
        Me.Chk_Trg_PID_Err.Location = New System.Drawing.Point(13, 220)
        Me.Chk_Trg_PID_Err.Name = "Chk_Trg_PID_Err"
        Me.Chk_Trg_PID_Err.Size = New System.Drawing.Size(71, 16)
        Me.Chk_Trg_PID_Err.TabIndex = 14
        Me.Chk_Trg_PID_Err.Text = "PID Error"
        Me.Chk_Trg_PID_Err.UseVisualStyleBackColor = True
        Me.Chk_Trg_PID_Err.Visible = False
        '
        'Chk_Trg_TS_Err
        '
        Me.Chk_Trg_TS_Err.AutoSize = True
        Me.Chk_Trg_TS_Err.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Trg_TS_Err.ForeColor = System.Drawing.Color.White
        Me.Chk_Trg_TS_Err.Location = New System.Drawing.Point(13, 176)
        Me.Chk_Trg_TS_Err.Name = "Chk_Trg_TS_Err"
        Me.Chk_Trg_TS_Err.Size = New System.Drawing.Size(102, 16)
        Me.Chk_Trg_TS_Err.TabIndex = 12
        Me.Chk_Trg_TS_Err.Text = "Transport Error"
        Me.Chk_Trg_TS_Err.UseVisualStyleBackColor = True
        Me.Chk_Trg_TS_Err.Visible = False
        '
        'Chk_Trg_CC_Err
        '
        Me.Chk_Trg_CC_Err.AutoSize = True
        Me.Chk_Trg_CC_Err.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Trg_CC_Err.ForeColor = System.Drawing.Color.White
        Me.Chk_Trg_CC_Err.Location = New System.Drawing.Point(13, 154)
        Me.Chk_Trg_CC_Err.Name = "Chk_Trg_CC_Err"
        Me.Chk_Trg_CC_Err.Size = New System.Drawing.Size(69, 16)
        Me.Chk_Trg_CC_Err.TabIndex = 11
        Me.Chk_Trg_CC_Err.Text = "CC Error"
        Me.Chk_Trg_CC_Err.UseVisualStyleBackColor = True
        Me.Chk_Trg_CC_Err.Visible = False
        '
        'Chk_Trg_SyErr
        '
        Me.Chk_Trg_SyErr.AutoSize = True
        Me.Chk_Trg_SyErr.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Trg_SyErr.ForeColor = System.Drawing.Color.White
        Me.Chk_Trg_SyErr.Location = New System.Drawing.Point(13, 132)
        Me.Chk_Trg_SyErr.Name = "Chk_Trg_SyErr"
        Me.Chk_Trg_SyErr.Size = New System.Drawing.Size(107, 16)
        Me.Chk_Trg_SyErr.TabIndex = 10
        Me.Chk_Trg_SyErr.Text = "Sync Byte/Loss"
        Me.Chk_Trg_SyErr.UseVisualStyleBackColor = True
        Me.Chk_Trg_SyErr.Visible = False
        '
        'Chk_Trg_Null
        '
        Me.Chk_Trg_Null.AutoSize = True
        Me.Chk_Trg_Null.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Trg_Null.ForeColor = System.Drawing.Color.White
        Me.Chk_Trg_Null.Location = New System.Drawing.Point(13, 198)
        Me.Chk_Trg_Null.Name = "Chk_Trg_Null"
        Me.Chk_Trg_Null.Size = New System.Drawing.Size(81, 16)
        Me.Chk_Trg_Null.TabIndex = 13
        Me.Chk_Trg_Null.Text = "NULL Error"
        Me.Chk_Trg_Null.UseVisualStyleBackColor = True
        Me.Chk_Trg_Null.Visible = False
        '
        'Chk_Trg_PktLoss
        '
        Me.Chk_Trg_PktLoss.AutoSize = True
        Me.Chk_Trg_PktLoss.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Trg_PktLoss.ForeColor = System.Drawing.Color.White
        Me.Chk_Trg_PktLoss.Location = New System.Drawing.Point(13, 110)
        Me.Chk_Trg_PktLoss.Name = "Chk_Trg_PktLoss"
        Me.Chk_Trg_PktLoss.Size = New System.Drawing.Size(119, 16)
        Me.Chk_Trg_PktLoss.TabIndex = 9
        Me.Chk_Trg_PktLoss.Text = "Packet Loss/None"
        Me.Chk_Trg_PktLoss.UseVisualStyleBackColor = True
        Me.Chk_Trg_PktLoss.Visible = False
        '
        'Btn_LogSetup_Cancel
        '
        Me.Btn_LogSetup_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_LogSetup_Cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_LogSetup_Cancel.ForeColor = System.Drawing.Color.White
        Me.Btn_LogSetup_Cancel.Location = New System.Drawing.Point(295, 268)
        Me.Btn_LogSetup_Cancel.Name = "Btn_LogSetup_Cancel"
        Me.Btn_LogSetup_Cancel.Size = New System.Drawing.Size(51, 23)
        Me.Btn_LogSetup_Cancel.TabIndex = 17
        Me.Btn_LogSetup_Cancel.Text = "Cancel"
        Me.Btn_LogSetup_Cancel.UseVisualStyleBackColor = False
        '
        'Btn_LogSetup_Apply
        '
        Me.Btn_LogSetup_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_LogSetup_Apply.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_LogSetup_Apply.ForeColor = System.Drawing.Color.White
        Me.Btn_LogSetup_Apply.Location = New System.Drawing.Point(238, 268)
        Me.Btn_LogSetup_Apply.Name = "Btn_LogSetup_Apply"
        Me.Btn_LogSetup_Apply.Size = New System.Drawing.Size(51, 23)
        Me.Btn_LogSetup_Apply.TabIndex = 16
        Me.Btn_LogSetup_Apply.Text = "Apply"
        Me.Btn_LogSetup_Apply.UseVisualStyleBackColor = False
        '
        'GrpAutoSave
        '
        Me.GrpAutoSave.Controls.Add(Me.Chk_AutoSave_ON)
        Me.GrpAutoSave.Controls.Add(Me.Label1)
        Me.GrpAutoSave.Controls.Add(Me.Txt_MaxLogEvent)
        Me.GrpAutoSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GrpAutoSave.ForeColor = System.Drawing.Color.White
        Me.GrpAutoSave.Location = New System.Drawing.Point(12, 164)
        Me.GrpAutoSave.Name = "GrpAutoSave"
        Me.GrpAutoSave.Size = New System.Drawing.Size(158, 90)
        Me.GrpAutoSave.TabIndex = 2
        Me.GrpAutoSave.TabStop = False
        Me.GrpAutoSave.Text = "CSV AutoSave Setting"
        '
        'Chk_AutoSave_ON
        '
        Me.Chk_AutoSave_ON.AutoSize = True
        Me.Chk_AutoSave_ON.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_AutoSave_ON.ForeColor = System.Drawing.Color.White
        Me.Chk_AutoSave_ON.Location = New System.Drawing.Point(17, 23)
        Me.Chk_AutoSave_ON.Name = "Chk_AutoSave_ON"
        Me.Chk_AutoSave_ON.Size = New System.Drawing.Size(77, 16)
        Me.Chk_AutoSave_ON.TabIndex = 3
        Me.Chk_AutoSave_ON.Text = "Auto Save"
        Me.ToolTip1.SetToolTip(Me.Chk_AutoSave_ON, "Default=ON")
        Me.Chk_AutoSave_ON.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(62, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "event/File"
        '
        'Txt_MaxLogEvent
        '
        Me.Txt_MaxLogEvent.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_MaxLogEvent.ForeColor = System.Drawing.Color.Black
        Me.Txt_MaxLogEvent.Location = New System.Drawing.Point(17, 47)
        Me.Txt_MaxLogEvent.MaxLength = 5
        Me.Txt_MaxLogEvent.Name = "Txt_MaxLogEvent"
        Me.Txt_MaxLogEvent.Size = New System.Drawing.Size(42, 19)
        Me.Txt_MaxLogEvent.TabIndex = 4
        Me.Txt_MaxLogEvent.TabStop = False
        Me.Txt_MaxLogEvent.Text = "10000"
        Me.Txt_MaxLogEvent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_MaxLogEvent, "Default=""50,000""")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.nudTimeStep)
        Me.GroupBox1.Controls.Add(Me.Lbl_TimeStep2)
        Me.GroupBox1.Controls.Add(Me.Lbl_TimeStep1)
        Me.GroupBox1.Controls.Add(Me.Panel12)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(158, 104)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Log Mode"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Default=""Event Mode""")
        '
        'nudTimeStep
        '
        Me.nudTimeStep.Location = New System.Drawing.Point(80, 73)
        Me.nudTimeStep.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTimeStep.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTimeStep.Name = "nudTimeStep"
        Me.nudTimeStep.Size = New System.Drawing.Size(46, 19)
        Me.nudTimeStep.TabIndex = 18
        Me.nudTimeStep.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Lbl_TimeStep2
        '
        Me.Lbl_TimeStep2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_TimeStep2.ForeColor = System.Drawing.Color.White
        Me.Lbl_TimeStep2.Location = New System.Drawing.Point(130, 77)
        Me.Lbl_TimeStep2.Name = "Lbl_TimeStep2"
        Me.Lbl_TimeStep2.Size = New System.Drawing.Size(25, 10)
        Me.Lbl_TimeStep2.TabIndex = 2
        Me.Lbl_TimeStep2.Text = "Sec"
        '
        'Lbl_TimeStep1
        '
        Me.Lbl_TimeStep1.AutoSize = True
        Me.Lbl_TimeStep1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_TimeStep1.ForeColor = System.Drawing.Color.White
        Me.Lbl_TimeStep1.Location = New System.Drawing.Point(24, 75)
        Me.Lbl_TimeStep1.Name = "Lbl_TimeStep1"
        Me.Lbl_TimeStep1.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_TimeStep1.TabIndex = 2
        Me.Lbl_TimeStep1.Text = "TimeStep"
        Me.ToolTip1.SetToolTip(Me.Lbl_TimeStep1, "Default=""1""")
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Chk_TimeMode)
        Me.Panel12.Controls.Add(Me.Chk_EventMode)
        Me.Panel12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel12.ForeColor = System.Drawing.Color.White
        Me.Panel12.Location = New System.Drawing.Point(17, 18)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(113, 48)
        Me.Panel12.TabIndex = 4
        '
        'Chk_TimeMode
        '
        Me.Chk_TimeMode.AutoSize = True
        Me.Chk_TimeMode.ForeColor = System.Drawing.Color.White
        Me.Chk_TimeMode.Location = New System.Drawing.Point(0, 26)
        Me.Chk_TimeMode.Name = "Chk_TimeMode"
        Me.Chk_TimeMode.Size = New System.Drawing.Size(79, 16)
        Me.Chk_TimeMode.TabIndex = 1
        Me.Chk_TimeMode.Text = "Time Mode"
        Me.Chk_TimeMode.UseVisualStyleBackColor = True
        '
        'Chk_EventMode
        '
        Me.Chk_EventMode.AutoSize = True
        Me.Chk_EventMode.Checked = True
        Me.Chk_EventMode.ForeColor = System.Drawing.Color.White
        Me.Chk_EventMode.Location = New System.Drawing.Point(0, 3)
        Me.Chk_EventMode.Name = "Chk_EventMode"
        Me.Chk_EventMode.Size = New System.Drawing.Size(83, 16)
        Me.Chk_EventMode.TabIndex = 0
        Me.Chk_EventMode.TabStop = True
        Me.Chk_EventMode.Text = "Event Mode"
        Me.Chk_EventMode.UseVisualStyleBackColor = True
        '
        'Btn_LogSetup_OK
        '
        Me.Btn_LogSetup_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_LogSetup_OK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_LogSetup_OK.ForeColor = System.Drawing.Color.White
        Me.Btn_LogSetup_OK.Location = New System.Drawing.Point(182, 268)
        Me.Btn_LogSetup_OK.Name = "Btn_LogSetup_OK"
        Me.Btn_LogSetup_OK.Size = New System.Drawing.Size(51, 23)
        Me.Btn_LogSetup_OK.TabIndex = 15
        Me.Btn_LogSetup_OK.Text = "OK"
        Me.Btn_LogSetup_OK.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.ForeColor = System.Drawing.Color.White
        '
        'FrmLogSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(359, 306)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GrpAutoSave)
        Me.Controls.Add(Me.Btn_LogSetup_Cancel)
        Me.Controls.Add(Me.Grp_EventTrg)
        Me.Controls.Add(Me.Btn_LogSetup_OK)
        Me.Controls.Add(Me.Btn_LogSetup_Apply)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmLogSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Log Setup"
        Me.Grp_EventTrg.ResumeLayout(False)
        Me.Grp_EventTrg.PerformLayout()
        Me.GrpAutoSave.ResumeLayout(False)
        Me.GrpAutoSave.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudTimeStep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grp_EventTrg As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Trg_NoDet As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Trg_PID_Err As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_LogSetup_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_LogSetup_Apply As System.Windows.Forms.Button
    Friend WithEvents Chk_Trg_TS_Err As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Trg_CC_Err As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Trg_SyErr As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Trg_Null As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Trg_PktLoss As System.Windows.Forms.CheckBox
    Friend WithEvents GrpAutoSave As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_AutoSave_ON As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_TimeMode As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_EventMode As System.Windows.Forms.RadioButton
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Btn_LogSetup_OK As System.Windows.Forms.Button
    Friend WithEvents Chk_Trg_IN_Error As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Trg_SELECT As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_TimeStep2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_TimeStep1 As System.Windows.Forms.Label
    Friend WithEvents Chk_Trg_OUT_Error As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents nudTimeStep As System.Windows.Forms.NumericUpDown
    Friend WithEvents Txt_MaxLogEvent As System.Windows.Forms.TextBox
#End Region
End Class
