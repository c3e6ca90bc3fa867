<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGPI
    Inherits System.Windows.Forms.Form

    'Form 은 Dispose 를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGPI))
        Me.GPI_Grp0 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Chk_GPI_IN7 = New System.Windows.Forms.RadioButton
        Me.Chk_GPI_OUT7 = New System.Windows.Forms.RadioButton
        Me.Cmb_GPI_Func7 = New System.Windows.Forms.ComboBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Chk_GPI_IN6 = New System.Windows.Forms.RadioButton
        Me.Chk_GPI_OUT6 = New System.Windows.Forms.RadioButton
        Me.Cmb_GPI_Func6 = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Chk_GPI_IN5 = New System.Windows.Forms.RadioButton
        Me.Chk_GPI_OUT5 = New System.Windows.Forms.RadioButton
        Me.Cmb_GPI_Func5 = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Chk_GPI_IN4 = New System.Windows.Forms.RadioButton
        Me.Chk_GPI_OUT4 = New System.Windows.Forms.RadioButton
        Me.Cmb_GPI_Func4 = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Chk_GPI_IN3 = New System.Windows.Forms.RadioButton
        Me.Chk_GPI_OUT3 = New System.Windows.Forms.RadioButton
        Me.Cmb_GPI_Func3 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Chk_GPI_IN2 = New System.Windows.Forms.RadioButton
        Me.Chk_GPI_OUT2 = New System.Windows.Forms.RadioButton
        Me.Cmb_GPI_Func2 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Chk_GPI_IN1 = New System.Windows.Forms.RadioButton
        Me.Chk_GPI_OUT1 = New System.Windows.Forms.RadioButton
        Me.Cmb_GPI_Func1 = New System.Windows.Forms.ComboBox
        Me.Btn_GPI_Cancel = New System.Windows.Forms.Button
        Me.Btn_GPI_OK = New System.Windows.Forms.Button
        Me.Btn_GPI_Apply = New System.Windows.Forms.Button
        Me.GPI_Grp1 = New System.Windows.Forms.Panel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Initialize = New System.Windows.Forms.Button
        Me.GPI_Grp0.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GPI_Grp1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GPI_Grp0
        '
        Me.GPI_Grp0.Controls.Add(Me.GroupBox7)
        Me.GPI_Grp0.Controls.Add(Me.GroupBox6)
        Me.GPI_Grp0.Controls.Add(Me.GroupBox5)
        Me.GPI_Grp0.Controls.Add(Me.GroupBox4)
        Me.GPI_Grp0.Controls.Add(Me.GroupBox3)
        Me.GPI_Grp0.Controls.Add(Me.GroupBox2)
        Me.GPI_Grp0.Controls.Add(Me.GroupBox1)
        Me.GPI_Grp0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GPI_Grp0.ForeColor = System.Drawing.Color.White
        Me.GPI_Grp0.Location = New System.Drawing.Point(12, 11)
        Me.GPI_Grp0.Name = "GPI_Grp0"
        Me.GPI_Grp0.Size = New System.Drawing.Size(327, 377)
        Me.GPI_Grp0.TabIndex = 0
        Me.GPI_Grp0.TabStop = False
        Me.GPI_Grp0.Text = "GPI Setting"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel6)
        Me.GroupBox7.Controls.Add(Me.Cmb_GPI_Func7)
        Me.GroupBox7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.White
        Me.GroupBox7.Location = New System.Drawing.Point(15, 319)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(295, 44)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "GPI 07"
        Me.ToolTip1.SetToolTip(Me.GroupBox7, "Default=OUT")
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Chk_GPI_IN7)
        Me.Panel6.Controls.Add(Me.Chk_GPI_OUT7)
        Me.Panel6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel6.ForeColor = System.Drawing.Color.White
        Me.Panel6.Location = New System.Drawing.Point(16, 15)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(93, 23)
        Me.Panel6.TabIndex = 3
        '
        'Chk_GPI_IN7
        '
        Me.Chk_GPI_IN7.AutoSize = True
        Me.Chk_GPI_IN7.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_IN7.Location = New System.Drawing.Point(3, 3)
        Me.Chk_GPI_IN7.Name = "Chk_GPI_IN7"
        Me.Chk_GPI_IN7.Size = New System.Drawing.Size(32, 16)
        Me.Chk_GPI_IN7.TabIndex = 2
        Me.Chk_GPI_IN7.Tag = "1"
        Me.Chk_GPI_IN7.Text = "In"
        Me.Chk_GPI_IN7.UseVisualStyleBackColor = True
        '
        'Chk_GPI_OUT7
        '
        Me.Chk_GPI_OUT7.AutoSize = True
        Me.Chk_GPI_OUT7.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_OUT7.Location = New System.Drawing.Point(45, 3)
        Me.Chk_GPI_OUT7.Name = "Chk_GPI_OUT7"
        Me.Chk_GPI_OUT7.Size = New System.Drawing.Size(41, 16)
        Me.Chk_GPI_OUT7.TabIndex = 1
        Me.Chk_GPI_OUT7.Tag = "0"
        Me.Chk_GPI_OUT7.Text = "Out"
        Me.Chk_GPI_OUT7.UseVisualStyleBackColor = True
        '
        'Cmb_GPI_Func7
        '
        Me.Cmb_GPI_Func7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_GPI_Func7.ForeColor = System.Drawing.Color.Black
        Me.Cmb_GPI_Func7.FormattingEnabled = True
        Me.Cmb_GPI_Func7.Items.AddRange(New Object() {"CTL-NONE", "CTL-OUTPUT-IN1", "CTL-OUTPUT-IN2", "CTL-MONITOR-IN1", "CTL-MONITOR-IN2", "CTL-MONITOR-OUT", "CTL-AUTO", "CTL-AUTO-A", "CTL-AUTO-B", "CTL-MANUAL", "CTL-LOCK ON", "CTL-LOCK OFF", "CTL-TG OUTPUT", "CTL-TG MONITOR", "CTL-TG MODE", "CTL-TG KEY LOCK"})
        Me.Cmb_GPI_Func7.Location = New System.Drawing.Point(115, 16)
        Me.Cmb_GPI_Func7.Name = "Cmb_GPI_Func7"
        Me.Cmb_GPI_Func7.Size = New System.Drawing.Size(158, 20)
        Me.Cmb_GPI_Func7.TabIndex = 1
        Me.Cmb_GPI_Func7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Cmb_GPI_Func7, "Default=""STA-PWR AND OK""")
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel5)
        Me.GroupBox6.Controls.Add(Me.Cmb_GPI_Func6)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Location = New System.Drawing.Point(15, 269)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(295, 44)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "GPI 06"
        Me.ToolTip1.SetToolTip(Me.GroupBox6, "Default=OUT")
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Chk_GPI_IN6)
        Me.Panel5.Controls.Add(Me.Chk_GPI_OUT6)
        Me.Panel5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel5.ForeColor = System.Drawing.Color.White
        Me.Panel5.Location = New System.Drawing.Point(16, 15)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(93, 23)
        Me.Panel5.TabIndex = 3
        '
        'Chk_GPI_IN6
        '
        Me.Chk_GPI_IN6.AutoSize = True
        Me.Chk_GPI_IN6.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_IN6.Location = New System.Drawing.Point(3, 3)
        Me.Chk_GPI_IN6.Name = "Chk_GPI_IN6"
        Me.Chk_GPI_IN6.Size = New System.Drawing.Size(32, 16)
        Me.Chk_GPI_IN6.TabIndex = 2
        Me.Chk_GPI_IN6.Tag = "1"
        Me.Chk_GPI_IN6.Text = "In"
        Me.Chk_GPI_IN6.UseVisualStyleBackColor = True
        '
        'Chk_GPI_OUT6
        '
        Me.Chk_GPI_OUT6.AutoSize = True
        Me.Chk_GPI_OUT6.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_OUT6.Location = New System.Drawing.Point(45, 3)
        Me.Chk_GPI_OUT6.Name = "Chk_GPI_OUT6"
        Me.Chk_GPI_OUT6.Size = New System.Drawing.Size(41, 16)
        Me.Chk_GPI_OUT6.TabIndex = 1
        Me.Chk_GPI_OUT6.Tag = "0"
        Me.Chk_GPI_OUT6.Text = "Out"
        Me.Chk_GPI_OUT6.UseVisualStyleBackColor = True
        '
        'Cmb_GPI_Func6
        '
        Me.Cmb_GPI_Func6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_GPI_Func6.ForeColor = System.Drawing.Color.Black
        Me.Cmb_GPI_Func6.FormattingEnabled = True
        Me.Cmb_GPI_Func6.Items.AddRange(New Object() {"CTL-NONE", "CTL-OUTPUT-IN1", "CTL-OUTPUT-IN2", "CTL-MONITOR-IN1", "CTL-MONITOR-IN2", "CTL-MONITOR-OUT", "CTL-AUTO", "CTL-AUTO-A", "CTL-AUTO-B", "CTL-MANUAL", "CTL-LOCK ON", "CTL-LOCK OFF", "CTL-TG OUTPUT", "CTL-TG MONITOR", "CTL-TG MODE", "CTL-TG KEY LOCK"})
        Me.Cmb_GPI_Func6.Location = New System.Drawing.Point(115, 16)
        Me.Cmb_GPI_Func6.Name = "Cmb_GPI_Func6"
        Me.Cmb_GPI_Func6.Size = New System.Drawing.Size(158, 20)
        Me.Cmb_GPI_Func6.TabIndex = 1
        Me.Cmb_GPI_Func6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Cmb_GPI_Func6, "Default=""STA-IN2 NG""")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel4)
        Me.GroupBox5.Controls.Add(Me.Cmb_GPI_Func5)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Location = New System.Drawing.Point(15, 219)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(295, 44)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "GPI 05"
        Me.ToolTip1.SetToolTip(Me.GroupBox5, "Default=OUT")
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Chk_GPI_IN5)
        Me.Panel4.Controls.Add(Me.Chk_GPI_OUT5)
        Me.Panel4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel4.ForeColor = System.Drawing.Color.White
        Me.Panel4.Location = New System.Drawing.Point(16, 15)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(93, 23)
        Me.Panel4.TabIndex = 3
        '
        'Chk_GPI_IN5
        '
        Me.Chk_GPI_IN5.AutoSize = True
        Me.Chk_GPI_IN5.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_IN5.Location = New System.Drawing.Point(3, 3)
        Me.Chk_GPI_IN5.Name = "Chk_GPI_IN5"
        Me.Chk_GPI_IN5.Size = New System.Drawing.Size(32, 16)
        Me.Chk_GPI_IN5.TabIndex = 2
        Me.Chk_GPI_IN5.Tag = "1"
        Me.Chk_GPI_IN5.Text = "In"
        Me.Chk_GPI_IN5.UseVisualStyleBackColor = True
        '
        'Chk_GPI_OUT5
        '
        Me.Chk_GPI_OUT5.AutoSize = True
        Me.Chk_GPI_OUT5.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_OUT5.Location = New System.Drawing.Point(45, 3)
        Me.Chk_GPI_OUT5.Name = "Chk_GPI_OUT5"
        Me.Chk_GPI_OUT5.Size = New System.Drawing.Size(41, 16)
        Me.Chk_GPI_OUT5.TabIndex = 1
        Me.Chk_GPI_OUT5.Tag = "0"
        Me.Chk_GPI_OUT5.Text = "Out"
        Me.Chk_GPI_OUT5.UseVisualStyleBackColor = True
        '
        'Cmb_GPI_Func5
        '
        Me.Cmb_GPI_Func5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_GPI_Func5.ForeColor = System.Drawing.Color.Black
        Me.Cmb_GPI_Func5.FormattingEnabled = True
        Me.Cmb_GPI_Func5.Items.AddRange(New Object() {"CTL-NONE", "CTL-OUTPUT-IN1", "CTL-OUTPUT-IN2", "CTL-MONITOR-IN1", "CTL-MONITOR-IN2", "CTL-MONITOR-OUT", "CTL-AUTO", "CTL-AUTO-A", "CTL-AUTO-B", "CTL-MANUAL", "CTL-LOCK ON", "CTL-LOCK OFF", "CTL-TG OUTPUT", "CTL-TG MONITOR", "CTL-TG MODE", "CTL-TG KEY LOCK"})
        Me.Cmb_GPI_Func5.Location = New System.Drawing.Point(115, 16)
        Me.Cmb_GPI_Func5.Name = "Cmb_GPI_Func5"
        Me.Cmb_GPI_Func5.Size = New System.Drawing.Size(158, 20)
        Me.Cmb_GPI_Func5.TabIndex = 1
        Me.Cmb_GPI_Func5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Cmb_GPI_Func5, "Default=""STA-IN2 OK""")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel3)
        Me.GroupBox4.Controls.Add(Me.Cmb_GPI_Func4)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(15, 169)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(295, 44)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "GPI 04"
        Me.ToolTip1.SetToolTip(Me.GroupBox4, "Default=OUT")
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Chk_GPI_IN4)
        Me.Panel3.Controls.Add(Me.Chk_GPI_OUT4)
        Me.Panel3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel3.ForeColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(16, 15)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(93, 23)
        Me.Panel3.TabIndex = 3
        '
        'Chk_GPI_IN4
        '
        Me.Chk_GPI_IN4.AutoSize = True
        Me.Chk_GPI_IN4.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_IN4.Location = New System.Drawing.Point(3, 3)
        Me.Chk_GPI_IN4.Name = "Chk_GPI_IN4"
        Me.Chk_GPI_IN4.Size = New System.Drawing.Size(32, 16)
        Me.Chk_GPI_IN4.TabIndex = 2
        Me.Chk_GPI_IN4.Tag = "1"
        Me.Chk_GPI_IN4.Text = "In"
        Me.Chk_GPI_IN4.UseVisualStyleBackColor = True
        '
        'Chk_GPI_OUT4
        '
        Me.Chk_GPI_OUT4.AutoSize = True
        Me.Chk_GPI_OUT4.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_OUT4.Location = New System.Drawing.Point(45, 3)
        Me.Chk_GPI_OUT4.Name = "Chk_GPI_OUT4"
        Me.Chk_GPI_OUT4.Size = New System.Drawing.Size(41, 16)
        Me.Chk_GPI_OUT4.TabIndex = 1
        Me.Chk_GPI_OUT4.Tag = "0"
        Me.Chk_GPI_OUT4.Text = "Out"
        Me.Chk_GPI_OUT4.UseVisualStyleBackColor = True
        '
        'Cmb_GPI_Func4
        '
        Me.Cmb_GPI_Func4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_GPI_Func4.ForeColor = System.Drawing.Color.Black
        Me.Cmb_GPI_Func4.FormattingEnabled = True
        Me.Cmb_GPI_Func4.Items.AddRange(New Object() {"CTL-NONE", "CTL-OUTPUT-IN1", "CTL-OUTPUT-IN2", "CTL-MONITOR-IN1", "CTL-MONITOR-IN2", "CTL-MONITOR-OUT", "CTL-AUTO", "CTL-AUTO-A", "CTL-AUTO-B", "CTL-MANUAL", "CTL-LOCK ON", "CTL-LOCK OFF", "CTL-TG OUTPUT", "CTL-TG MONITOR", "CTL-TG MODE", "CTL-TG KEY LOCK"})
        Me.Cmb_GPI_Func4.Location = New System.Drawing.Point(115, 16)
        Me.Cmb_GPI_Func4.Name = "Cmb_GPI_Func4"
        Me.Cmb_GPI_Func4.Size = New System.Drawing.Size(158, 20)
        Me.Cmb_GPI_Func4.TabIndex = 1
        Me.Cmb_GPI_Func4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Cmb_GPI_Func4, "Default=""STA-IN1 NG""")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Controls.Add(Me.Cmb_GPI_Func3)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(15, 119)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(295, 44)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GPI 03"
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "Default=OUT")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Chk_GPI_IN3)
        Me.Panel2.Controls.Add(Me.Chk_GPI_OUT3)
        Me.Panel2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(16, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(93, 23)
        Me.Panel2.TabIndex = 3
        '
        'Chk_GPI_IN3
        '
        Me.Chk_GPI_IN3.AutoSize = True
        Me.Chk_GPI_IN3.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_IN3.Location = New System.Drawing.Point(3, 3)
        Me.Chk_GPI_IN3.Name = "Chk_GPI_IN3"
        Me.Chk_GPI_IN3.Size = New System.Drawing.Size(32, 16)
        Me.Chk_GPI_IN3.TabIndex = 2
        Me.Chk_GPI_IN3.Tag = "1"
        Me.Chk_GPI_IN3.Text = "In"
        Me.Chk_GPI_IN3.UseVisualStyleBackColor = True
        '
        'Chk_GPI_OUT3
        '
        Me.Chk_GPI_OUT3.AutoSize = True
        Me.Chk_GPI_OUT3.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_OUT3.Location = New System.Drawing.Point(45, 3)
        Me.Chk_GPI_OUT3.Name = "Chk_GPI_OUT3"
        Me.Chk_GPI_OUT3.Size = New System.Drawing.Size(41, 16)
        Me.Chk_GPI_OUT3.TabIndex = 1
        Me.Chk_GPI_OUT3.Tag = "0"
        Me.Chk_GPI_OUT3.Text = "Out"
        Me.Chk_GPI_OUT3.UseVisualStyleBackColor = True
        '
        'Cmb_GPI_Func3
        '
        Me.Cmb_GPI_Func3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_GPI_Func3.ForeColor = System.Drawing.Color.Black
        Me.Cmb_GPI_Func3.FormattingEnabled = True
        Me.Cmb_GPI_Func3.Items.AddRange(New Object() {"CTL-NONE", "CTL-OUTPUT-IN1", "CTL-OUTPUT-IN2", "CTL-MONITOR-IN1", "CTL-MONITOR-IN2", "CTL-MONITOR-OUT", "CTL-AUTO", "CTL-AUTO-A", "CTL-AUTO-B", "CTL-MANUAL", "CTL-LOCK ON", "CTL-LOCK OFF", "CTL-TG OUTPUT", "CTL-TG MONITOR", "CTL-TG MODE", "CTL-TG KEY LOCK"})
        Me.Cmb_GPI_Func3.Location = New System.Drawing.Point(115, 16)
        Me.Cmb_GPI_Func3.Name = "Cmb_GPI_Func3"
        Me.Cmb_GPI_Func3.Size = New System.Drawing.Size(158, 20)
        Me.Cmb_GPI_Func3.TabIndex = 1
        Me.Cmb_GPI_Func3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Cmb_GPI_Func3, "Default=""STA-IN1 OK""")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.Cmb_GPI_Func2)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(15, 69)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(295, 44)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GPI 02"
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "Default=OUT")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Chk_GPI_IN2)
        Me.Panel1.Controls.Add(Me.Chk_GPI_OUT2)
        Me.Panel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(16, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(93, 23)
        Me.Panel1.TabIndex = 3
        '
        'Chk_GPI_IN2
        '
        Me.Chk_GPI_IN2.AutoSize = True
        Me.Chk_GPI_IN2.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_IN2.Location = New System.Drawing.Point(3, 3)
        Me.Chk_GPI_IN2.Name = "Chk_GPI_IN2"
        Me.Chk_GPI_IN2.Size = New System.Drawing.Size(32, 16)
        Me.Chk_GPI_IN2.TabIndex = 2
        Me.Chk_GPI_IN2.Tag = "1"
        Me.Chk_GPI_IN2.Text = "In"
        Me.Chk_GPI_IN2.UseVisualStyleBackColor = True
        '
        'Chk_GPI_OUT2
        '
        Me.Chk_GPI_OUT2.AutoSize = True
        Me.Chk_GPI_OUT2.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_OUT2.Location = New System.Drawing.Point(45, 3)
        Me.Chk_GPI_OUT2.Name = "Chk_GPI_OUT2"
        Me.Chk_GPI_OUT2.Size = New System.Drawing.Size(41, 16)
        Me.Chk_GPI_OUT2.TabIndex = 1
        Me.Chk_GPI_OUT2.Tag = "0"
        Me.Chk_GPI_OUT2.Text = "Out"
        Me.Chk_GPI_OUT2.UseVisualStyleBackColor = True
        '
        'Cmb_GPI_Func2
        '
        Me.Cmb_GPI_Func2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_GPI_Func2.ForeColor = System.Drawing.Color.Black
        Me.Cmb_GPI_Func2.FormattingEnabled = True
        Me.Cmb_GPI_Func2.Items.AddRange(New Object() {"CTL-NONE", "CTL-OUTPUT-IN1", "CTL-OUTPUT-IN2", "CTL-MONITOR-IN1", "CTL-MONITOR-IN2", "CTL-MONITOR-OUT", "CTL-AUTO", "CTL-AUTO-A", "CTL-AUTO-B", "CTL-MANUAL", "CTL-LOCK ON", "CTL-LOCK OFF", "CTL-TG OUTPUT", "CTL-TG MONITOR", "CTL-TG MODE", "CTL-TG KEY LOCK"})
        Me.Cmb_GPI_Func2.Location = New System.Drawing.Point(115, 16)
        Me.Cmb_GPI_Func2.Name = "Cmb_GPI_Func2"
        Me.Cmb_GPI_Func2.Size = New System.Drawing.Size(158, 20)
        Me.Cmb_GPI_Func2.TabIndex = 1
        Me.Cmb_GPI_Func2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Cmb_GPI_Func2, "Default=""STA-IN2""")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel12)
        Me.GroupBox1.Controls.Add(Me.Cmb_GPI_Func1)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(15, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(295, 44)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GPI 01"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Default=OUT")
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Chk_GPI_IN1)
        Me.Panel12.Controls.Add(Me.Chk_GPI_OUT1)
        Me.Panel12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel12.ForeColor = System.Drawing.Color.White
        Me.Panel12.Location = New System.Drawing.Point(16, 15)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(93, 23)
        Me.Panel12.TabIndex = 3
        '
        'Chk_GPI_IN1
        '
        Me.Chk_GPI_IN1.AutoSize = True
        Me.Chk_GPI_IN1.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_IN1.Location = New System.Drawing.Point(3, 3)
        Me.Chk_GPI_IN1.Name = "Chk_GPI_IN1"
        Me.Chk_GPI_IN1.Size = New System.Drawing.Size(32, 16)
        Me.Chk_GPI_IN1.TabIndex = 2
        Me.Chk_GPI_IN1.Tag = "1"
        Me.Chk_GPI_IN1.Text = "In"
        Me.Chk_GPI_IN1.UseVisualStyleBackColor = True
        '
        'Chk_GPI_OUT1
        '
        Me.Chk_GPI_OUT1.AutoSize = True
        Me.Chk_GPI_OUT1.ForeColor = System.Drawing.Color.White
        Me.Chk_GPI_OUT1.Location = New System.Drawing.Point(45, 3)
        Me.Chk_GPI_OUT1.Name = "Chk_GPI_OUT1"
        Me.Chk_GPI_OUT1.Size = New System.Drawing.Size(41, 16)
        Me.Chk_GPI_OUT1.TabIndex = 1
        Me.Chk_GPI_OUT1.Tag = "0"
        Me.Chk_GPI_OUT1.Text = "Out"
        Me.Chk_GPI_OUT1.UseVisualStyleBackColor = True
        '
        'Cmb_GPI_Func1
        '
        Me.Cmb_GPI_Func1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_GPI_Func1.ForeColor = System.Drawing.Color.Black
        Me.Cmb_GPI_Func1.FormattingEnabled = True
        Me.Cmb_GPI_Func1.Items.AddRange(New Object() {"CTL-NONE", "CTL-OUTPUT-IN1", "CTL-OUTPUT-IN2", "CTL-MONITOR-IN1", "CTL-MONITOR-IN2", "CTL-MONITOR-OUT", "CTL-AUTO", "CTL-AUTO-A", "CTL-AUTO-B", "CTL-MANUAL", "CTL-LOCK ON", "CTL-LOCK OFF", "CTL-TG OUTPUT", "CTL-TG MONITOR", "CTL-TG MODE", "CTL-TG KEY LOCK"})
        Me.Cmb_GPI_Func1.Location = New System.Drawing.Point(115, 16)
        Me.Cmb_GPI_Func1.Name = "Cmb_GPI_Func1"
        Me.Cmb_GPI_Func1.Size = New System.Drawing.Size(158, 20)
        Me.Cmb_GPI_Func1.TabIndex = 1
        Me.Cmb_GPI_Func1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Cmb_GPI_Func1, "Default=""STA-IN1""")
        '
        'Btn_GPI_Cancel
        '
        Me.Btn_GPI_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_GPI_Cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_GPI_Cancel.ForeColor = System.Drawing.Color.White
        Me.Btn_GPI_Cancel.Location = New System.Drawing.Point(116, 1)
        Me.Btn_GPI_Cancel.Name = "Btn_GPI_Cancel"
        Me.Btn_GPI_Cancel.Size = New System.Drawing.Size(52, 27)
        Me.Btn_GPI_Cancel.TabIndex = 11
        Me.Btn_GPI_Cancel.Text = "Cancel"
        Me.Btn_GPI_Cancel.UseVisualStyleBackColor = False
        '
        'Btn_GPI_OK
        '
        Me.Btn_GPI_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_GPI_OK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_GPI_OK.ForeColor = System.Drawing.Color.White
        Me.Btn_GPI_OK.Location = New System.Drawing.Point(0, 1)
        Me.Btn_GPI_OK.Name = "Btn_GPI_OK"
        Me.Btn_GPI_OK.Size = New System.Drawing.Size(52, 27)
        Me.Btn_GPI_OK.TabIndex = 9
        Me.Btn_GPI_OK.Text = "OK"
        Me.Btn_GPI_OK.UseVisualStyleBackColor = False
        '
        'Btn_GPI_Apply
        '
        Me.Btn_GPI_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_GPI_Apply.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_GPI_Apply.ForeColor = System.Drawing.Color.White
        Me.Btn_GPI_Apply.Location = New System.Drawing.Point(58, 1)
        Me.Btn_GPI_Apply.Name = "Btn_GPI_Apply"
        Me.Btn_GPI_Apply.Size = New System.Drawing.Size(52, 27)
        Me.Btn_GPI_Apply.TabIndex = 10
        Me.Btn_GPI_Apply.Text = "Apply"
        Me.Btn_GPI_Apply.UseVisualStyleBackColor = False
        '
        'GPI_Grp1
        '
        Me.GPI_Grp1.Controls.Add(Me.Btn_GPI_OK)
        Me.GPI_Grp1.Controls.Add(Me.Btn_GPI_Cancel)
        Me.GPI_Grp1.Controls.Add(Me.Btn_GPI_Apply)
        Me.GPI_Grp1.ForeColor = System.Drawing.Color.White
        Me.GPI_Grp1.Location = New System.Drawing.Point(171, 404)
        Me.GPI_Grp1.Name = "GPI_Grp1"
        Me.GPI_Grp1.Size = New System.Drawing.Size(168, 28)
        Me.GPI_Grp1.TabIndex = 17
        '
        'Btn_Initialize
        '
        Me.Btn_Initialize.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Initialize.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Initialize.ForeColor = System.Drawing.Color.White
        Me.Btn_Initialize.Location = New System.Drawing.Point(12, 404)
        Me.Btn_Initialize.Name = "Btn_Initialize"
        Me.Btn_Initialize.Size = New System.Drawing.Size(68, 27)
        Me.Btn_Initialize.TabIndex = 18
        Me.Btn_Initialize.Text = "Initialize"
        Me.Btn_Initialize.UseVisualStyleBackColor = False
        '
        'FrmGPI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(354, 444)
        Me.Controls.Add(Me.Btn_Initialize)
        Me.Controls.Add(Me.GPI_Grp1)
        Me.Controls.Add(Me.GPI_Grp0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmGPI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "GPI Setting"
        Me.GPI_Grp0.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.GPI_Grp1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GPI_Grp0 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_GPI_Func1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Chk_GPI_IN1 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_GPI_OUT1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Chk_GPI_IN5 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_GPI_OUT5 As System.Windows.Forms.RadioButton
    Friend WithEvents Cmb_GPI_Func5 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Chk_GPI_IN4 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_GPI_OUT4 As System.Windows.Forms.RadioButton
    Friend WithEvents Cmb_GPI_Func4 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Chk_GPI_IN3 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_GPI_OUT3 As System.Windows.Forms.RadioButton
    Friend WithEvents Cmb_GPI_Func3 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Chk_GPI_IN2 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_GPI_OUT2 As System.Windows.Forms.RadioButton
    Friend WithEvents Cmb_GPI_Func2 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_GPI_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_GPI_OK As System.Windows.Forms.Button
    Friend WithEvents Btn_GPI_Apply As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Chk_GPI_IN7 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_GPI_OUT7 As System.Windows.Forms.RadioButton
    Friend WithEvents Cmb_GPI_Func7 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Chk_GPI_IN6 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_GPI_OUT6 As System.Windows.Forms.RadioButton
    Friend WithEvents Cmb_GPI_Func6 As System.Windows.Forms.ComboBox
    Friend WithEvents GPI_Grp1 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_Initialize As System.Windows.Forms.Button
End Class
