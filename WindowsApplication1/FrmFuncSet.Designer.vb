<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFuncSet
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFuncSet))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Txt_SNMP_LC = New System.Windows.Forms.TextBox
        Me.Lbl_SNMP_LC_OK = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Led_SNMP_LC_OK = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Btn_Auto_B = New System.Windows.Forms.RadioButton
        Me.Btn_Auto = New System.Windows.Forms.RadioButton
        Me.Btn_Auto_A = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Btn_Ident_ON = New System.Windows.Forms.RadioButton
        Me.Btn_Ident_OFF = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Btn_KeyLock_ON = New System.Windows.Forms.RadioButton
        Me.Btn_KeyLock_OFF = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Btn_Schedule = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Btn_TallyUmber = New System.Windows.Forms.RadioButton
        Me.Btn_TallyRed = New System.Windows.Forms.RadioButton
        Me.Btn_TallyGreen = New System.Windows.Forms.RadioButton
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Btn_SwitchingOnDlyAdj_NG = New System.Windows.Forms.RadioButton
        Me.Btn_SwitchingOnDlyAdj_OK = New System.Windows.Forms.RadioButton
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Btn_OUT2_OutIN1 = New System.Windows.Forms.RadioButton
        Me.Btn_OUT2_OutSelect = New System.Windows.Forms.RadioButton
        Me.Btn_OUT2_OutIN2 = New System.Windows.Forms.RadioButton
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Btn_OUT1_OutIN1 = New System.Windows.Forms.RadioButton
        Me.Btn_OUT1_OutSelect = New System.Windows.Forms.RadioButton
        Me.Btn_OUT1_OutIN2 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Btn_FuncSet_Cansel = New System.Windows.Forms.Button
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.Txt_ReturnTime = New System.Windows.Forms.TextBox
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Btn_AutoRtn_PrIN1 = New System.Windows.Forms.RadioButton
        Me.Btn_AutoRtn_PrIN2 = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ReturnTime = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Btn_AutoRtn_ON = New System.Windows.Forms.RadioButton
        Me.Btn_AutoRtn_OFF = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Btn_Seamless = New System.Windows.Forms.RadioButton
        Me.Btn_NonSeamless = New System.Windows.Forms.RadioButton
        Me.Btn_FuncSet_OK = New System.Windows.Forms.Button
        Me.Btn_FuncSet_Apply = New System.Windows.Forms.Button
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.Btn_DlyRset = New System.Windows.Forms.Button
        Me.Txt_DlyOffset = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Btn_OutPktSize_188 = New System.Windows.Forms.RadioButton
        Me.Btn_OutPktSize_IN = New System.Windows.Forms.RadioButton
        Me.Btn_OutPktSize_204 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Chk_OUT_OverWriteON = New System.Windows.Forms.RadioButton
        Me.Chk_OUT_OverWriteOFF = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Chk_IN2_OverWriteON = New System.Windows.Forms.RadioButton
        Me.Chk_IN2_OverWriteOFF = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Chk_IN1_OverWriteON = New System.Windows.Forms.RadioButton
        Me.Chk_IN1_OverWriteOFF = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.Lbl_VerGUI = New System.Windows.Forms.Label
        Me.Lbl_VerFIRM = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Lbl_VerSOFT = New System.Windows.Forms.Label
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.DlyResetTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip3 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip4 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip5 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip6 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip7 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip8 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip9 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip10 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip11 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip12 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip13 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip14 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip15 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.GroupBox9)
        Me.GroupBox3.Controls.Add(Me.GroupBox8)
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.GroupBox31)
        Me.GroupBox3.Controls.Add(Me.Btn_FuncSet_Cansel)
        Me.GroupBox3.Controls.Add(Me.GroupBox24)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.Btn_FuncSet_OK)
        Me.GroupBox3.Controls.Add(Me.Btn_FuncSet_Apply)
        Me.GroupBox3.Controls.Add(Me.GroupBox29)
        Me.GroupBox3.Controls.Add(Me.GroupBox27)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.GroupBox32)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(461, 463)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Function Setup"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel8)
        Me.GroupBox9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(11, 405)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(217, 50)
        Me.GroupBox9.TabIndex = 18
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Tag = ""
        Me.GroupBox9.Text = "SNMP License Code"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Txt_SNMP_LC)
        Me.Panel8.Controls.Add(Me.Lbl_SNMP_LC_OK)
        Me.Panel8.Controls.Add(Me.ShapeContainer1)
        Me.Panel8.Location = New System.Drawing.Point(9, 18)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(197, 23)
        Me.Panel8.TabIndex = 2
        '
        'Txt_SNMP_LC
        '
        Me.Txt_SNMP_LC.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txt_SNMP_LC.Location = New System.Drawing.Point(112, 2)
        Me.Txt_SNMP_LC.MaxLength = 8
        Me.Txt_SNMP_LC.Name = "Txt_SNMP_LC"
        Me.Txt_SNMP_LC.Size = New System.Drawing.Size(81, 19)
        Me.Txt_SNMP_LC.TabIndex = 8
        Me.Txt_SNMP_LC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_SNMP_LC_OK
        '
        Me.Lbl_SNMP_LC_OK.Location = New System.Drawing.Point(20, 6)
        Me.Lbl_SNMP_LC_OK.Name = "Lbl_SNMP_LC_OK"
        Me.Lbl_SNMP_LC_OK.Size = New System.Drawing.Size(70, 12)
        Me.Lbl_SNMP_LC_OK.TabIndex = 7
        Me.Lbl_SNMP_LC_OK.Text = "License OK"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Led_SNMP_LC_OK})
        Me.ShapeContainer1.Size = New System.Drawing.Size(197, 23)
        Me.ShapeContainer1.TabIndex = 2
        Me.ShapeContainer1.TabStop = False
        '
        'Led_SNMP_LC_OK
        '
        Me.Led_SNMP_LC_OK.BackColor = System.Drawing.Color.Lime
        Me.Led_SNMP_LC_OK.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Led_SNMP_LC_OK.Location = New System.Drawing.Point(5, 5)
        Me.Led_SNMP_LC_OK.Name = "Led_SNMP_LC_OK"
        Me.Led_SNMP_LC_OK.Size = New System.Drawing.Size(12, 12)
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel7)
        Me.GroupBox8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(11, 22)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(218, 49)
        Me.GroupBox8.TabIndex = 17
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Tag = ""
        Me.GroupBox8.Text = "Auto Mode Select"
        Me.ToolTip1.SetToolTip(Me.GroupBox8, "Default=""AUTO""")
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Btn_Auto_B)
        Me.Panel7.Controls.Add(Me.Btn_Auto)
        Me.Panel7.Controls.Add(Me.Btn_Auto_A)
        Me.Panel7.Location = New System.Drawing.Point(6, 18)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(204, 23)
        Me.Panel7.TabIndex = 2
        '
        'Btn_Auto_B
        '
        Me.Btn_Auto_B.AutoSize = True
        Me.Btn_Auto_B.Location = New System.Drawing.Point(134, 3)
        Me.Btn_Auto_B.Name = "Btn_Auto_B"
        Me.Btn_Auto_B.Size = New System.Drawing.Size(61, 16)
        Me.Btn_Auto_B.TabIndex = 3
        Me.Btn_Auto_B.Tag = "0"
        Me.Btn_Auto_B.Text = "Auto-B"
        Me.Btn_Auto_B.UseVisualStyleBackColor = True
        '
        'Btn_Auto
        '
        Me.Btn_Auto.AutoSize = True
        Me.Btn_Auto.Checked = True
        Me.Btn_Auto.Location = New System.Drawing.Point(3, 3)
        Me.Btn_Auto.Name = "Btn_Auto"
        Me.Btn_Auto.Size = New System.Drawing.Size(47, 16)
        Me.Btn_Auto.TabIndex = 2
        Me.Btn_Auto.TabStop = True
        Me.Btn_Auto.Tag = "1"
        Me.Btn_Auto.Text = "Auto"
        Me.Btn_Auto.UseVisualStyleBackColor = True
        '
        'Btn_Auto_A
        '
        Me.Btn_Auto_A.AutoSize = True
        Me.Btn_Auto_A.Location = New System.Drawing.Point(64, 3)
        Me.Btn_Auto_A.Name = "Btn_Auto_A"
        Me.Btn_Auto_A.Size = New System.Drawing.Size(61, 16)
        Me.Btn_Auto_A.TabIndex = 1
        Me.Btn_Auto_A.Tag = "0"
        Me.Btn_Auto_A.Text = "Auto-A"
        Me.Btn_Auto_A.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel6)
        Me.GroupBox7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(238, 354)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(210, 45)
        Me.GroupBox7.TabIndex = 16
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Identity Check"
        Me.ToolTip9.SetToolTip(Me.GroupBox7, "Default=OFF")
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Btn_Ident_ON)
        Me.Panel6.Controls.Add(Me.Btn_Ident_OFF)
        Me.Panel6.Location = New System.Drawing.Point(19, 16)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(142, 23)
        Me.Panel6.TabIndex = 2
        '
        'Btn_Ident_ON
        '
        Me.Btn_Ident_ON.AutoSize = True
        Me.Btn_Ident_ON.Checked = True
        Me.Btn_Ident_ON.Location = New System.Drawing.Point(5, 3)
        Me.Btn_Ident_ON.Name = "Btn_Ident_ON"
        Me.Btn_Ident_ON.Size = New System.Drawing.Size(37, 16)
        Me.Btn_Ident_ON.TabIndex = 2
        Me.Btn_Ident_ON.TabStop = True
        Me.Btn_Ident_ON.Tag = "1"
        Me.Btn_Ident_ON.Text = "On"
        Me.Btn_Ident_ON.UseVisualStyleBackColor = True
        '
        'Btn_Ident_OFF
        '
        Me.Btn_Ident_OFF.AutoSize = True
        Me.Btn_Ident_OFF.Location = New System.Drawing.Point(62, 3)
        Me.Btn_Ident_OFF.Name = "Btn_Ident_OFF"
        Me.Btn_Ident_OFF.Size = New System.Drawing.Size(39, 16)
        Me.Btn_Ident_OFF.TabIndex = 1
        Me.Btn_Ident_OFF.Tag = "0"
        Me.Btn_Ident_OFF.Text = "Off"
        Me.Btn_Ident_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel5)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(346, 298)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(102, 50)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "KeyLock"
        Me.ToolTip9.SetToolTip(Me.GroupBox6, "Default=OFF")
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Btn_KeyLock_ON)
        Me.Panel5.Controls.Add(Me.Btn_KeyLock_OFF)
        Me.Panel5.Location = New System.Drawing.Point(4, 19)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(93, 23)
        Me.Panel5.TabIndex = 2
        '
        'Btn_KeyLock_ON
        '
        Me.Btn_KeyLock_ON.AutoSize = True
        Me.Btn_KeyLock_ON.Checked = True
        Me.Btn_KeyLock_ON.Location = New System.Drawing.Point(3, 3)
        Me.Btn_KeyLock_ON.Name = "Btn_KeyLock_ON"
        Me.Btn_KeyLock_ON.Size = New System.Drawing.Size(37, 16)
        Me.Btn_KeyLock_ON.TabIndex = 2
        Me.Btn_KeyLock_ON.TabStop = True
        Me.Btn_KeyLock_ON.Tag = "1"
        Me.Btn_KeyLock_ON.Text = "On"
        Me.Btn_KeyLock_ON.UseVisualStyleBackColor = True
        '
        'Btn_KeyLock_OFF
        '
        Me.Btn_KeyLock_OFF.AutoSize = True
        Me.Btn_KeyLock_OFF.Location = New System.Drawing.Point(45, 3)
        Me.Btn_KeyLock_OFF.Name = "Btn_KeyLock_OFF"
        Me.Btn_KeyLock_OFF.Size = New System.Drawing.Size(39, 16)
        Me.Btn_KeyLock_OFF.TabIndex = 1
        Me.Btn_KeyLock_OFF.Tag = "0"
        Me.Btn_KeyLock_OFF.Text = "Off"
        Me.Btn_KeyLock_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Btn_Schedule)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(237, 298)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(102, 50)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Schedule"
        '
        'Btn_Schedule
        '
        Me.Btn_Schedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Schedule.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Schedule.Location = New System.Drawing.Point(28, 18)
        Me.Btn_Schedule.Name = "Btn_Schedule"
        Me.Btn_Schedule.Size = New System.Drawing.Size(49, 24)
        Me.Btn_Schedule.TabIndex = 14
        Me.Btn_Schedule.Text = "OPEN"
        Me.Btn_Schedule.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.GroupBox33)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(237, 239)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(211, 50)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "TallyColor"
        Me.ToolTip9.SetToolTip(Me.GroupBox2, "Default=""Red""")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Btn_TallyUmber)
        Me.Panel2.Controls.Add(Me.Btn_TallyRed)
        Me.Panel2.Controls.Add(Me.Btn_TallyGreen)
        Me.Panel2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel2.Location = New System.Drawing.Point(19, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(178, 23)
        Me.Panel2.TabIndex = 2
        '
        'Btn_TallyUmber
        '
        Me.Btn_TallyUmber.AutoSize = True
        Me.Btn_TallyUmber.Location = New System.Drawing.Point(110, 3)
        Me.Btn_TallyUmber.Name = "Btn_TallyUmber"
        Me.Btn_TallyUmber.Size = New System.Drawing.Size(59, 16)
        Me.Btn_TallyUmber.TabIndex = 3
        Me.Btn_TallyUmber.Tag = "1"
        Me.Btn_TallyUmber.Text = "Orange"
        Me.Btn_TallyUmber.UseVisualStyleBackColor = True
        '
        'Btn_TallyRed
        '
        Me.Btn_TallyRed.AutoSize = True
        Me.Btn_TallyRed.Location = New System.Drawing.Point(62, 3)
        Me.Btn_TallyRed.Name = "Btn_TallyRed"
        Me.Btn_TallyRed.Size = New System.Drawing.Size(43, 16)
        Me.Btn_TallyRed.TabIndex = 2
        Me.Btn_TallyRed.Tag = "1"
        Me.Btn_TallyRed.Text = "Red"
        Me.Btn_TallyRed.UseVisualStyleBackColor = True
        '
        'Btn_TallyGreen
        '
        Me.Btn_TallyGreen.AutoSize = True
        Me.Btn_TallyGreen.Checked = True
        Me.Btn_TallyGreen.Location = New System.Drawing.Point(5, 3)
        Me.Btn_TallyGreen.Name = "Btn_TallyGreen"
        Me.Btn_TallyGreen.Size = New System.Drawing.Size(53, 16)
        Me.Btn_TallyGreen.TabIndex = 1
        Me.Btn_TallyGreen.TabStop = True
        Me.Btn_TallyGreen.Tag = "0"
        Me.Btn_TallyGreen.Text = "Green"
        Me.Btn_TallyGreen.UseVisualStyleBackColor = True
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.Panel20)
        Me.GroupBox33.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox33.Location = New System.Drawing.Point(212, 22)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(217, 50)
        Me.GroupBox33.TabIndex = 6
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Tag = ""
        Me.GroupBox33.Text = "SwitchingOnDelayAdjust"
        Me.GroupBox33.Visible = False
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.Btn_SwitchingOnDlyAdj_NG)
        Me.Panel20.Controls.Add(Me.Btn_SwitchingOnDlyAdj_OK)
        Me.Panel20.Location = New System.Drawing.Point(6, 18)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(206, 23)
        Me.Panel20.TabIndex = 2
        '
        'Btn_SwitchingOnDlyAdj_NG
        '
        Me.Btn_SwitchingOnDlyAdj_NG.AutoSize = True
        Me.Btn_SwitchingOnDlyAdj_NG.Checked = True
        Me.Btn_SwitchingOnDlyAdj_NG.Location = New System.Drawing.Point(3, 3)
        Me.Btn_SwitchingOnDlyAdj_NG.Name = "Btn_SwitchingOnDlyAdj_NG"
        Me.Btn_SwitchingOnDlyAdj_NG.Size = New System.Drawing.Size(115, 16)
        Me.Btn_SwitchingOnDlyAdj_NG.TabIndex = 2
        Me.Btn_SwitchingOnDlyAdj_NG.TabStop = True
        Me.Btn_SwitchingOnDlyAdj_NG.Tag = "1"
        Me.Btn_SwitchingOnDlyAdj_NG.Text = "Non-Select (OFF)"
        Me.Btn_SwitchingOnDlyAdj_NG.UseVisualStyleBackColor = True
        '
        'Btn_SwitchingOnDlyAdj_OK
        '
        Me.Btn_SwitchingOnDlyAdj_OK.AutoSize = True
        Me.Btn_SwitchingOnDlyAdj_OK.Location = New System.Drawing.Point(123, 3)
        Me.Btn_SwitchingOnDlyAdj_OK.Name = "Btn_SwitchingOnDlyAdj_OK"
        Me.Btn_SwitchingOnDlyAdj_OK.Size = New System.Drawing.Size(83, 16)
        Me.Btn_SwitchingOnDlyAdj_OK.TabIndex = 1
        Me.Btn_SwitchingOnDlyAdj_OK.Tag = "0"
        Me.Btn_SwitchingOnDlyAdj_OK.Text = "Select (ON)"
        Me.Btn_SwitchingOnDlyAdj_OK.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Panel18)
        Me.GroupBox31.Controls.Add(Me.Panel16)
        Me.GroupBox31.Controls.Add(Me.Label1)
        Me.GroupBox31.Controls.Add(Me.Label6)
        Me.GroupBox31.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox31.Location = New System.Drawing.Point(12, 129)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(218, 105)
        Me.GroupBox31.TabIndex = 4
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Tag = ""
        Me.GroupBox31.Text = "Out Setting"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Btn_OUT2_OutIN1)
        Me.Panel18.Controls.Add(Me.Btn_OUT2_OutSelect)
        Me.Panel18.Controls.Add(Me.Btn_OUT2_OutIN2)
        Me.Panel18.Location = New System.Drawing.Point(36, 78)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(170, 23)
        Me.Panel18.TabIndex = 2
        '
        'Btn_OUT2_OutIN1
        '
        Me.Btn_OUT2_OutIN1.AutoSize = True
        Me.Btn_OUT2_OutIN1.Location = New System.Drawing.Point(79, 3)
        Me.Btn_OUT2_OutIN1.Name = "Btn_OUT2_OutIN1"
        Me.Btn_OUT2_OutIN1.Size = New System.Drawing.Size(38, 16)
        Me.Btn_OUT2_OutIN1.TabIndex = 2
        Me.Btn_OUT2_OutIN1.Tag = "1"
        Me.Btn_OUT2_OutIN1.Text = "In1"
        Me.Btn_OUT2_OutIN1.UseVisualStyleBackColor = True
        '
        'Btn_OUT2_OutSelect
        '
        Me.Btn_OUT2_OutSelect.AutoSize = True
        Me.Btn_OUT2_OutSelect.Checked = True
        Me.Btn_OUT2_OutSelect.Location = New System.Drawing.Point(8, 3)
        Me.Btn_OUT2_OutSelect.Name = "Btn_OUT2_OutSelect"
        Me.Btn_OUT2_OutSelect.Size = New System.Drawing.Size(55, 16)
        Me.Btn_OUT2_OutSelect.TabIndex = 1
        Me.Btn_OUT2_OutSelect.TabStop = True
        Me.Btn_OUT2_OutSelect.Tag = "0"
        Me.Btn_OUT2_OutSelect.Text = "Select"
        Me.Btn_OUT2_OutSelect.UseVisualStyleBackColor = True
        '
        'Btn_OUT2_OutIN2
        '
        Me.Btn_OUT2_OutIN2.AutoSize = True
        Me.Btn_OUT2_OutIN2.Checked = True
        Me.Btn_OUT2_OutIN2.Location = New System.Drawing.Point(125, 3)
        Me.Btn_OUT2_OutIN2.Name = "Btn_OUT2_OutIN2"
        Me.Btn_OUT2_OutIN2.Size = New System.Drawing.Size(38, 16)
        Me.Btn_OUT2_OutIN2.TabIndex = 1
        Me.Btn_OUT2_OutIN2.TabStop = True
        Me.Btn_OUT2_OutIN2.Tag = "0"
        Me.Btn_OUT2_OutIN2.Text = "In2"
        Me.Btn_OUT2_OutIN2.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Btn_OUT1_OutIN1)
        Me.Panel16.Controls.Add(Me.Btn_OUT1_OutSelect)
        Me.Panel16.Controls.Add(Me.Btn_OUT1_OutIN2)
        Me.Panel16.Location = New System.Drawing.Point(36, 34)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(170, 23)
        Me.Panel16.TabIndex = 2
        '
        'Btn_OUT1_OutIN1
        '
        Me.Btn_OUT1_OutIN1.AutoSize = True
        Me.Btn_OUT1_OutIN1.Location = New System.Drawing.Point(79, 3)
        Me.Btn_OUT1_OutIN1.Name = "Btn_OUT1_OutIN1"
        Me.Btn_OUT1_OutIN1.Size = New System.Drawing.Size(38, 16)
        Me.Btn_OUT1_OutIN1.TabIndex = 2
        Me.Btn_OUT1_OutIN1.Tag = "1"
        Me.Btn_OUT1_OutIN1.Text = "In1"
        Me.Btn_OUT1_OutIN1.UseVisualStyleBackColor = True
        '
        'Btn_OUT1_OutSelect
        '
        Me.Btn_OUT1_OutSelect.AutoSize = True
        Me.Btn_OUT1_OutSelect.Checked = True
        Me.Btn_OUT1_OutSelect.Location = New System.Drawing.Point(8, 3)
        Me.Btn_OUT1_OutSelect.Name = "Btn_OUT1_OutSelect"
        Me.Btn_OUT1_OutSelect.Size = New System.Drawing.Size(55, 16)
        Me.Btn_OUT1_OutSelect.TabIndex = 1
        Me.Btn_OUT1_OutSelect.TabStop = True
        Me.Btn_OUT1_OutSelect.Tag = "0"
        Me.Btn_OUT1_OutSelect.Text = "Select"
        Me.Btn_OUT1_OutSelect.UseVisualStyleBackColor = True
        '
        'Btn_OUT1_OutIN2
        '
        Me.Btn_OUT1_OutIN2.AutoSize = True
        Me.Btn_OUT1_OutIN2.Checked = True
        Me.Btn_OUT1_OutIN2.Location = New System.Drawing.Point(125, 3)
        Me.Btn_OUT1_OutIN2.Name = "Btn_OUT1_OutIN2"
        Me.Btn_OUT1_OutIN2.Size = New System.Drawing.Size(38, 16)
        Me.Btn_OUT1_OutIN2.TabIndex = 1
        Me.Btn_OUT1_OutIN2.TabStop = True
        Me.Btn_OUT1_OutIN2.Tag = "0"
        Me.Btn_OUT1_OutIN2.Text = "In2"
        Me.Btn_OUT1_OutIN2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 14)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Output2 Monitor Out"
        Me.ToolTip4.SetToolTip(Me.Label1, "Default=""SELECT""")
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 14)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Output1 Monitor Out"
        Me.ToolTip3.SetToolTip(Me.Label6, "Default=""SELECT""")
        '
        'Btn_FuncSet_Cansel
        '
        Me.Btn_FuncSet_Cansel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_FuncSet_Cansel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_FuncSet_Cansel.Location = New System.Drawing.Point(382, 417)
        Me.Btn_FuncSet_Cansel.Name = "Btn_FuncSet_Cansel"
        Me.Btn_FuncSet_Cansel.Size = New System.Drawing.Size(66, 27)
        Me.Btn_FuncSet_Cansel.TabIndex = 11
        Me.Btn_FuncSet_Cansel.Text = "Cancel"
        Me.Btn_FuncSet_Cansel.UseVisualStyleBackColor = False
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.Txt_ReturnTime)
        Me.GroupBox24.Controls.Add(Me.Panel13)
        Me.GroupBox24.Controls.Add(Me.Label4)
        Me.GroupBox24.Controls.Add(Me.Label3)
        Me.GroupBox24.Controls.Add(Me.Label2)
        Me.GroupBox24.Controls.Add(Me.ReturnTime)
        Me.GroupBox24.Controls.Add(Me.Panel12)
        Me.GroupBox24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox24.Location = New System.Drawing.Point(11, 298)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(218, 101)
        Me.GroupBox24.TabIndex = 3
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Tag = ""
        Me.GroupBox24.Text = "Auto Return"
        '
        'Txt_ReturnTime
        '
        Me.Txt_ReturnTime.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_ReturnTime.Location = New System.Drawing.Point(80, 68)
        Me.Txt_ReturnTime.MaxLength = 4
        Me.Txt_ReturnTime.Name = "Txt_ReturnTime"
        Me.Txt_ReturnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_ReturnTime.Size = New System.Drawing.Size(40, 20)
        Me.Txt_ReturnTime.TabIndex = 13
        Me.Txt_ReturnTime.TabStop = False
        Me.Txt_ReturnTime.Text = "5"
        Me.Txt_ReturnTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_ReturnTime.WordWrap = False
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Btn_AutoRtn_PrIN1)
        Me.Panel13.Controls.Add(Me.Btn_AutoRtn_PrIN2)
        Me.Panel13.Location = New System.Drawing.Point(118, 35)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(93, 23)
        Me.Panel13.TabIndex = 2
        '
        'Btn_AutoRtn_PrIN1
        '
        Me.Btn_AutoRtn_PrIN1.AutoSize = True
        Me.Btn_AutoRtn_PrIN1.Checked = True
        Me.Btn_AutoRtn_PrIN1.Location = New System.Drawing.Point(3, 3)
        Me.Btn_AutoRtn_PrIN1.Name = "Btn_AutoRtn_PrIN1"
        Me.Btn_AutoRtn_PrIN1.Size = New System.Drawing.Size(38, 16)
        Me.Btn_AutoRtn_PrIN1.TabIndex = 2
        Me.Btn_AutoRtn_PrIN1.TabStop = True
        Me.Btn_AutoRtn_PrIN1.Tag = "1"
        Me.Btn_AutoRtn_PrIN1.Text = "In1"
        Me.Btn_AutoRtn_PrIN1.UseVisualStyleBackColor = True
        '
        'Btn_AutoRtn_PrIN2
        '
        Me.Btn_AutoRtn_PrIN2.AutoSize = True
        Me.Btn_AutoRtn_PrIN2.Location = New System.Drawing.Point(45, 3)
        Me.Btn_AutoRtn_PrIN2.Name = "Btn_AutoRtn_PrIN2"
        Me.Btn_AutoRtn_PrIN2.Size = New System.Drawing.Size(38, 16)
        Me.Btn_AutoRtn_PrIN2.TabIndex = 1
        Me.Btn_AutoRtn_PrIN2.Tag = "0"
        Me.Btn_AutoRtn_PrIN2.Text = "In2"
        Me.Btn_AutoRtn_PrIN2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 12)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Set"
        Me.ToolTip6.SetToolTip(Me.Label4, "Default=OFF")
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(116, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Priority Input"
        Me.ToolTip7.SetToolTip(Me.Label3, "Default=IN1")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(120, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "sec"
        '
        'ReturnTime
        '
        Me.ReturnTime.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ReturnTime.Location = New System.Drawing.Point(7, 73)
        Me.ReturnTime.Name = "ReturnTime"
        Me.ReturnTime.Size = New System.Drawing.Size(72, 14)
        Me.ReturnTime.TabIndex = 12
        Me.ReturnTime.Text = "ReturnTime"
        Me.ToolTip8.SetToolTip(Me.ReturnTime, "1 to 10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default=""3""")
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Btn_AutoRtn_ON)
        Me.Panel12.Controls.Add(Me.Btn_AutoRtn_OFF)
        Me.Panel12.Location = New System.Drawing.Point(9, 35)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(93, 23)
        Me.Panel12.TabIndex = 2
        '
        'Btn_AutoRtn_ON
        '
        Me.Btn_AutoRtn_ON.AutoSize = True
        Me.Btn_AutoRtn_ON.Checked = True
        Me.Btn_AutoRtn_ON.Location = New System.Drawing.Point(3, 3)
        Me.Btn_AutoRtn_ON.Name = "Btn_AutoRtn_ON"
        Me.Btn_AutoRtn_ON.Size = New System.Drawing.Size(37, 16)
        Me.Btn_AutoRtn_ON.TabIndex = 2
        Me.Btn_AutoRtn_ON.TabStop = True
        Me.Btn_AutoRtn_ON.Tag = "1"
        Me.Btn_AutoRtn_ON.Text = "On"
        Me.Btn_AutoRtn_ON.UseVisualStyleBackColor = True
        '
        'Btn_AutoRtn_OFF
        '
        Me.Btn_AutoRtn_OFF.AutoSize = True
        Me.Btn_AutoRtn_OFF.Location = New System.Drawing.Point(45, 3)
        Me.Btn_AutoRtn_OFF.Name = "Btn_AutoRtn_OFF"
        Me.Btn_AutoRtn_OFF.Size = New System.Drawing.Size(39, 16)
        Me.Btn_AutoRtn_OFF.TabIndex = 1
        Me.Btn_AutoRtn_OFF.Tag = "0"
        Me.Btn_AutoRtn_OFF.Text = "Off"
        Me.Btn_AutoRtn_OFF.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel10)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(12, 75)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(218, 49)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = ""
        Me.GroupBox4.Text = "Seamless/Non-Seamless"
        Me.ToolTip1.SetToolTip(Me.GroupBox4, "Default=""SEAMLESS""")
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Btn_Seamless)
        Me.Panel10.Controls.Add(Me.Btn_NonSeamless)
        Me.Panel10.Location = New System.Drawing.Point(6, 16)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(204, 23)
        Me.Panel10.TabIndex = 2
        '
        'Btn_Seamless
        '
        Me.Btn_Seamless.AutoSize = True
        Me.Btn_Seamless.Location = New System.Drawing.Point(3, 3)
        Me.Btn_Seamless.Name = "Btn_Seamless"
        Me.Btn_Seamless.Size = New System.Drawing.Size(72, 16)
        Me.Btn_Seamless.TabIndex = 2
        Me.Btn_Seamless.Tag = "1"
        Me.Btn_Seamless.Text = "Seamless"
        Me.Btn_Seamless.UseVisualStyleBackColor = True
        '
        'Btn_NonSeamless
        '
        Me.Btn_NonSeamless.AutoSize = True
        Me.Btn_NonSeamless.Checked = True
        Me.Btn_NonSeamless.Location = New System.Drawing.Point(90, 3)
        Me.Btn_NonSeamless.Name = "Btn_NonSeamless"
        Me.Btn_NonSeamless.Size = New System.Drawing.Size(98, 16)
        Me.Btn_NonSeamless.TabIndex = 1
        Me.Btn_NonSeamless.TabStop = True
        Me.Btn_NonSeamless.Tag = "0"
        Me.Btn_NonSeamless.Text = "Non-Seamless"
        Me.Btn_NonSeamless.UseVisualStyleBackColor = True
        '
        'Btn_FuncSet_OK
        '
        Me.Btn_FuncSet_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_FuncSet_OK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_FuncSet_OK.Location = New System.Drawing.Point(240, 417)
        Me.Btn_FuncSet_OK.Name = "Btn_FuncSet_OK"
        Me.Btn_FuncSet_OK.Size = New System.Drawing.Size(66, 27)
        Me.Btn_FuncSet_OK.TabIndex = 13
        Me.Btn_FuncSet_OK.Text = "OK"
        Me.Btn_FuncSet_OK.UseVisualStyleBackColor = False
        '
        'Btn_FuncSet_Apply
        '
        Me.Btn_FuncSet_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_FuncSet_Apply.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_FuncSet_Apply.Location = New System.Drawing.Point(311, 417)
        Me.Btn_FuncSet_Apply.Name = "Btn_FuncSet_Apply"
        Me.Btn_FuncSet_Apply.Size = New System.Drawing.Size(66, 27)
        Me.Btn_FuncSet_Apply.TabIndex = 12
        Me.Btn_FuncSet_Apply.Text = "Apply"
        Me.Btn_FuncSet_Apply.UseVisualStyleBackColor = False
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Btn_DlyRset)
        Me.GroupBox29.Controls.Add(Me.Txt_DlyOffset)
        Me.GroupBox29.Controls.Add(Me.Label5)
        Me.GroupBox29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox29.Location = New System.Drawing.Point(237, 182)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(211, 51)
        Me.GroupBox29.TabIndex = 1
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Tag = ""
        Me.GroupBox29.Text = "DelayOffset"
        Me.ToolTip9.SetToolTip(Me.GroupBox29, "2 to 1200" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default=""50""")
        '
        'Btn_DlyRset
        '
        Me.Btn_DlyRset.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_DlyRset.Location = New System.Drawing.Point(129, 17)
        Me.Btn_DlyRset.Name = "Btn_DlyRset"
        Me.Btn_DlyRset.Size = New System.Drawing.Size(68, 23)
        Me.Btn_DlyRset.TabIndex = 4
        Me.Btn_DlyRset.Text = "DlyReset"
        Me.Btn_DlyRset.UseVisualStyleBackColor = False
        '
        'Txt_DlyOffset
        '
        Me.Txt_DlyOffset.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_DlyOffset.Location = New System.Drawing.Point(30, 19)
        Me.Txt_DlyOffset.MaxLength = 4
        Me.Txt_DlyOffset.Name = "Txt_DlyOffset"
        Me.Txt_DlyOffset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_DlyOffset.Size = New System.Drawing.Size(40, 20)
        Me.Txt_DlyOffset.TabIndex = 10
        Me.Txt_DlyOffset.TabStop = False
        Me.Txt_DlyOffset.Text = "500"
        Me.Txt_DlyOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_DlyOffset.WordWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(70, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 12)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "ms"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Panel14)
        Me.GroupBox27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox27.Location = New System.Drawing.Point(12, 240)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(217, 50)
        Me.GroupBox27.TabIndex = 1
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Tag = ""
        Me.GroupBox27.Text = "Output PacketSize"
        Me.ToolTip5.SetToolTip(Me.GroupBox27, "Default=INPUT")
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Btn_OutPktSize_188)
        Me.Panel14.Controls.Add(Me.Btn_OutPktSize_IN)
        Me.Panel14.Controls.Add(Me.Btn_OutPktSize_204)
        Me.Panel14.Location = New System.Drawing.Point(9, 18)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(197, 23)
        Me.Panel14.TabIndex = 2
        '
        'Btn_OutPktSize_188
        '
        Me.Btn_OutPktSize_188.Location = New System.Drawing.Point(62, 3)
        Me.Btn_OutPktSize_188.Name = "Btn_OutPktSize_188"
        Me.Btn_OutPktSize_188.Size = New System.Drawing.Size(41, 16)
        Me.Btn_OutPktSize_188.TabIndex = 2
        Me.Btn_OutPktSize_188.Tag = "1"
        Me.Btn_OutPktSize_188.Text = "188"
        Me.Btn_OutPktSize_188.UseVisualStyleBackColor = True
        '
        'Btn_OutPktSize_IN
        '
        Me.Btn_OutPktSize_IN.Checked = True
        Me.Btn_OutPktSize_IN.Location = New System.Drawing.Point(5, 3)
        Me.Btn_OutPktSize_IN.Name = "Btn_OutPktSize_IN"
        Me.Btn_OutPktSize_IN.Size = New System.Drawing.Size(56, 16)
        Me.Btn_OutPktSize_IN.TabIndex = 1
        Me.Btn_OutPktSize_IN.TabStop = True
        Me.Btn_OutPktSize_IN.Tag = "0"
        Me.Btn_OutPktSize_IN.Text = "INPUT"
        Me.Btn_OutPktSize_IN.UseVisualStyleBackColor = True
        '
        'Btn_OutPktSize_204
        '
        Me.Btn_OutPktSize_204.AutoSize = True
        Me.Btn_OutPktSize_204.Checked = True
        Me.Btn_OutPktSize_204.Location = New System.Drawing.Point(108, 3)
        Me.Btn_OutPktSize_204.Name = "Btn_OutPktSize_204"
        Me.Btn_OutPktSize_204.Size = New System.Drawing.Size(41, 16)
        Me.Btn_OutPktSize_204.TabIndex = 1
        Me.Btn_OutPktSize_204.TabStop = True
        Me.Btn_OutPktSize_204.Tag = "0"
        Me.Btn_OutPktSize_204.Text = "204"
        Me.Btn_OutPktSize_204.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(237, 87)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(211, 89)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = ""
        Me.GroupBox1.Text = "MainUnit Log Overwrite"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Chk_OUT_OverWriteON)
        Me.Panel4.Controls.Add(Me.Chk_OUT_OverWriteOFF)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Location = New System.Drawing.Point(14, 64)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(183, 23)
        Me.Panel4.TabIndex = 2
        '
        'Chk_OUT_OverWriteON
        '
        Me.Chk_OUT_OverWriteON.AutoSize = True
        Me.Chk_OUT_OverWriteON.Checked = True
        Me.Chk_OUT_OverWriteON.Location = New System.Drawing.Point(66, 3)
        Me.Chk_OUT_OverWriteON.Name = "Chk_OUT_OverWriteON"
        Me.Chk_OUT_OverWriteON.Size = New System.Drawing.Size(37, 16)
        Me.Chk_OUT_OverWriteON.TabIndex = 2
        Me.Chk_OUT_OverWriteON.TabStop = True
        Me.Chk_OUT_OverWriteON.Tag = "1"
        Me.Chk_OUT_OverWriteON.Text = "On"
        Me.Chk_OUT_OverWriteON.UseVisualStyleBackColor = True
        '
        'Chk_OUT_OverWriteOFF
        '
        Me.Chk_OUT_OverWriteOFF.AutoSize = True
        Me.Chk_OUT_OverWriteOFF.Location = New System.Drawing.Point(116, 3)
        Me.Chk_OUT_OverWriteOFF.Name = "Chk_OUT_OverWriteOFF"
        Me.Chk_OUT_OverWriteOFF.Size = New System.Drawing.Size(39, 16)
        Me.Chk_OUT_OverWriteOFF.TabIndex = 1
        Me.Chk_OUT_OverWriteOFF.Tag = "0"
        Me.Chk_OUT_OverWriteOFF.Text = "Off"
        Me.Chk_OUT_OverWriteOFF.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 12)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "OUTPUT"
        Me.ToolTip9.SetToolTip(Me.Label9, "Default=ON")
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Chk_IN2_OverWriteON)
        Me.Panel3.Controls.Add(Me.Chk_IN2_OverWriteOFF)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(14, 39)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(183, 23)
        Me.Panel3.TabIndex = 2
        '
        'Chk_IN2_OverWriteON
        '
        Me.Chk_IN2_OverWriteON.AutoSize = True
        Me.Chk_IN2_OverWriteON.Checked = True
        Me.Chk_IN2_OverWriteON.Location = New System.Drawing.Point(66, 3)
        Me.Chk_IN2_OverWriteON.Name = "Chk_IN2_OverWriteON"
        Me.Chk_IN2_OverWriteON.Size = New System.Drawing.Size(37, 16)
        Me.Chk_IN2_OverWriteON.TabIndex = 2
        Me.Chk_IN2_OverWriteON.TabStop = True
        Me.Chk_IN2_OverWriteON.Tag = "1"
        Me.Chk_IN2_OverWriteON.Text = "On"
        Me.Chk_IN2_OverWriteON.UseVisualStyleBackColor = True
        '
        'Chk_IN2_OverWriteOFF
        '
        Me.Chk_IN2_OverWriteOFF.AutoSize = True
        Me.Chk_IN2_OverWriteOFF.Location = New System.Drawing.Point(116, 3)
        Me.Chk_IN2_OverWriteOFF.Name = "Chk_IN2_OverWriteOFF"
        Me.Chk_IN2_OverWriteOFF.Size = New System.Drawing.Size(39, 16)
        Me.Chk_IN2_OverWriteOFF.TabIndex = 1
        Me.Chk_IN2_OverWriteOFF.Tag = "0"
        Me.Chk_IN2_OverWriteOFF.Text = "Off"
        Me.Chk_IN2_OverWriteOFF.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 12)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "INPUT2"
        Me.ToolTip9.SetToolTip(Me.Label8, "Default=ON")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Chk_IN1_OverWriteON)
        Me.Panel1.Controls.Add(Me.Chk_IN1_OverWriteOFF)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(14, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(183, 23)
        Me.Panel1.TabIndex = 2
        '
        'Chk_IN1_OverWriteON
        '
        Me.Chk_IN1_OverWriteON.AutoSize = True
        Me.Chk_IN1_OverWriteON.Checked = True
        Me.Chk_IN1_OverWriteON.Location = New System.Drawing.Point(66, 3)
        Me.Chk_IN1_OverWriteON.Name = "Chk_IN1_OverWriteON"
        Me.Chk_IN1_OverWriteON.Size = New System.Drawing.Size(37, 16)
        Me.Chk_IN1_OverWriteON.TabIndex = 2
        Me.Chk_IN1_OverWriteON.TabStop = True
        Me.Chk_IN1_OverWriteON.Tag = "1"
        Me.Chk_IN1_OverWriteON.Text = "On"
        Me.Chk_IN1_OverWriteON.UseVisualStyleBackColor = True
        '
        'Chk_IN1_OverWriteOFF
        '
        Me.Chk_IN1_OverWriteOFF.AutoSize = True
        Me.Chk_IN1_OverWriteOFF.Location = New System.Drawing.Point(116, 3)
        Me.Chk_IN1_OverWriteOFF.Name = "Chk_IN1_OverWriteOFF"
        Me.Chk_IN1_OverWriteOFF.Size = New System.Drawing.Size(39, 16)
        Me.Chk_IN1_OverWriteOFF.TabIndex = 1
        Me.Chk_IN1_OverWriteOFF.Tag = "0"
        Me.Chk_IN1_OverWriteOFF.Text = "Off"
        Me.Chk_IN1_OverWriteOFF.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 12)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "INPUT1"
        Me.ToolTip9.SetToolTip(Me.Label7, "Default=ON")
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Lbl_VerGUI)
        Me.GroupBox32.Controls.Add(Me.Lbl_VerFIRM)
        Me.GroupBox32.Controls.Add(Me.Label14)
        Me.GroupBox32.Controls.Add(Me.Label13)
        Me.GroupBox32.Controls.Add(Me.Label12)
        Me.GroupBox32.Controls.Add(Me.Lbl_VerSOFT)
        Me.GroupBox32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox32.Location = New System.Drawing.Point(237, 22)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(211, 59)
        Me.GroupBox32.TabIndex = 6
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Tag = ""
        Me.GroupBox32.Text = "Version Information"
        '
        'Lbl_VerGUI
        '
        Me.Lbl_VerGUI.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_VerGUI.Location = New System.Drawing.Point(151, 36)
        Me.Lbl_VerGUI.Name = "Lbl_VerGUI"
        Me.Lbl_VerGUI.Size = New System.Drawing.Size(54, 13)
        Me.Lbl_VerGUI.TabIndex = 7
        Me.Lbl_VerGUI.Text = "Ver.1.00"
        Me.Lbl_VerGUI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_VerFIRM
        '
        Me.Lbl_VerFIRM.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_VerFIRM.Location = New System.Drawing.Point(84, 36)
        Me.Lbl_VerFIRM.Name = "Lbl_VerFIRM"
        Me.Lbl_VerFIRM.Size = New System.Drawing.Size(54, 13)
        Me.Lbl_VerFIRM.TabIndex = 7
        Me.Lbl_VerFIRM.Text = "Ver.1.00"
        Me.Lbl_VerFIRM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(152, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 12)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "GUI"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(85, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 12)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Firmware"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "CPU (Soft)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_VerSOFT
        '
        Me.Lbl_VerSOFT.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_VerSOFT.Location = New System.Drawing.Point(15, 36)
        Me.Lbl_VerSOFT.Name = "Lbl_VerSOFT"
        Me.Lbl_VerSOFT.Size = New System.Drawing.Size(54, 13)
        Me.Lbl_VerSOFT.TabIndex = 7
        Me.Lbl_VerSOFT.Text = "Ver.1.00"
        Me.Lbl_VerSOFT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(3, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(81, 16)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.Tag = "1"
        Me.RadioButton1.Text = "SEAMLESS"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'DlyResetTimer
        '
        Me.DlyResetTimer.Enabled = True
        '
        'ToolTip2
        '
        Me.ToolTip2.ToolTipTitle = "SEAMLESS"
        '
        'FrmFuncSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(484, 485)
        Me.Controls.Add(Me.GroupBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmFuncSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setting"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Btn_OUT2_OutIN1 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_OUT2_OutSelect As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_OUT2_OutIN2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Btn_OUT1_OutIN1 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_OUT1_OutSelect As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_OUT1_OutIN2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Btn_FuncSet_Cansel As System.Windows.Forms.Button
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Btn_AutoRtn_PrIN1 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_AutoRtn_PrIN2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ReturnTime As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Btn_AutoRtn_ON As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_AutoRtn_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Seamless As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_NonSeamless As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_FuncSet_OK As System.Windows.Forms.Button
    Friend WithEvents Btn_FuncSet_Apply As System.Windows.Forms.Button
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_DlyRset As System.Windows.Forms.Button
    Friend WithEvents Txt_DlyOffset As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Btn_OutPktSize_188 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_OutPktSize_IN As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_OutPktSize_204 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Btn_SwitchingOnDlyAdj_NG As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_SwitchingOnDlyAdj_OK As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_VerSOFT As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_ReturnTime As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn_Schedule As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Btn_TallyRed As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_TallyGreen As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_TallyUmber As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Chk_IN1_OverWriteON As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_IN1_OverWriteOFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Chk_OUT_OverWriteON As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_OUT_OverWriteOFF As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Chk_IN2_OverWriteON As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_IN2_OverWriteOFF As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lbl_VerGUI As System.Windows.Forms.Label
    Friend WithEvents Lbl_VerFIRM As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Btn_KeyLock_ON As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_KeyLock_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Ident_ON As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_Ident_OFF As System.Windows.Forms.RadioButton
    Friend WithEvents DlyResetTimer As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip9 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip4 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip3 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip6 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip7 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip8 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip5 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip10 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip11 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip12 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip13 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip14 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip15 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Auto_B As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_Auto As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_Auto_A As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Led_SNMP_LC_OK As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents Txt_SNMP_LC As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_SNMP_LC_OK As System.Windows.Forms.Label
End Class
