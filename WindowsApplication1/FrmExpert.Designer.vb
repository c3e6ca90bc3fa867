<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExpert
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExpert))
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.Txt_DJ_Fil = New System.Windows.Forms.TextBox
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Chk_IN1_DJON = New System.Windows.Forms.RadioButton
        Me.Chk_IN1_DJOFF = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Lbl_IN1_MARKER_NoDet = New System.Windows.Forms.Label
        Me.Grp_IN1_Del_Tresh = New System.Windows.Forms.GroupBox
        Me.Lbl_IN1_Del_CntStatus = New System.Windows.Forms.Label
        Me.Txt_IN1_Del_CntThrsh = New System.Windows.Forms.TextBox
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Led_IN1_Del_Count = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.Btn_IN1_CntReset = New System.Windows.Forms.Button
        Me.Grp_IN1_Mark_Tresh = New System.Windows.Forms.GroupBox
        Me.Lbl_IN1_Mark_CntStatus = New System.Windows.Forms.Label
        Me.Txt_IN1_Mark_CntThrsh = New System.Windows.Forms.TextBox
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Led_IN1_Mark_Count = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.Lbl_IN1_After_Rate = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Lbl_Detail_Name3 = New System.Windows.Forms.Label
        Me.Lbl_IN1_Before_Rate = New System.Windows.Forms.Label
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Lbl_IN1_DJ_Fil = New System.Windows.Forms.Label
        Me.Grp_IN1_Del_PID = New System.Windows.Forms.GroupBox
        Me.Lbl_IN1_DelPID = New System.Windows.Forms.Label
        Me.Grp_IN1_Mark_PID = New System.Windows.Forms.GroupBox
        Me.Lbl_IN1_MarkPID = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Chk_IN1_MarkON = New System.Windows.Forms.RadioButton
        Me.Chk_IN1_MarkOFF = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Chk_IN1_PCR_ChgON = New System.Windows.Forms.RadioButton
        Me.Chk_IN1_PCR_ChgOFF = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Chk_IN1_DelON = New System.Windows.Forms.RadioButton
        Me.Chk_IN1_DelOFF = New System.Windows.Forms.RadioButton
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Txt_DelPID = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Txt_MarkPID = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Lbl_IN2_MARKER_NoDet = New System.Windows.Forms.Label
        Me.Btn_IN2_CntReset = New System.Windows.Forms.Button
        Me.Grp_IN2_Del_Tresh = New System.Windows.Forms.GroupBox
        Me.Lbl_IN2_Del_CntStatus = New System.Windows.Forms.Label
        Me.Txt_IN2_Del_CntThrsh = New System.Windows.Forms.TextBox
        Me.ShapeContainer6 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Led_IN2_Del_Count = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.Grp_IN2_Mark_Tresh = New System.Windows.Forms.GroupBox
        Me.Lbl_IN2_Mark_CntStatus = New System.Windows.Forms.Label
        Me.Txt_IN2_Mark_CntThrsh = New System.Windows.Forms.TextBox
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Led_IN2_Mark_Count = New Microsoft.VisualBasic.PowerPacks.OvalShape
        Me.Lbl_IN2_After_Rate = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Lbl_IN2_Before_Rate = New System.Windows.Forms.Label
        Me.Lbl_Detail_Name4 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Lbl_IN2_DJ_Fil = New System.Windows.Forms.Label
        Me.Grp_IN2_Del_PID = New System.Windows.Forms.GroupBox
        Me.Lbl_IN2_DelPID = New System.Windows.Forms.Label
        Me.Grp_IN2_Mark_PID = New System.Windows.Forms.GroupBox
        Me.Lbl_IN2_MarkPID = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Chk_IN2_MarkON = New System.Windows.Forms.RadioButton
        Me.Chk_IN2_MarkOFF = New System.Windows.Forms.RadioButton
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Chk_IN2_DJON = New System.Windows.Forms.RadioButton
        Me.Chk_IN2_DJOFF = New System.Windows.Forms.RadioButton
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Chk_IN2_PCR_ChgON = New System.Windows.Forms.RadioButton
        Me.Chk_IN2_PCR_ChgOFF = New System.Windows.Forms.RadioButton
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Chk_IN2_DelON = New System.Windows.Forms.RadioButton
        Me.Chk_IN2_DelOFF = New System.Windows.Forms.RadioButton
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Exp_Grp0 = New System.Windows.Forms.GroupBox
        Me.Btn_Exp_Cansel = New System.Windows.Forms.Button
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Btn_Exp_OK = New System.Windows.Forms.Button
        Me.Btn_Exp_Apply = New System.Windows.Forms.Button
        Me.Poling_Timer = New System.Windows.Forms.Timer(Me.components)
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
        Me.ToolTip16 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip17 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip18 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip19 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip20 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip21 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip22 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip23 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip24 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip25 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip26 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip27 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip28 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Grp_IN1_Del_Tresh.SuspendLayout()
        Me.Grp_IN1_Mark_Tresh.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Grp_IN1_Del_PID.SuspendLayout()
        Me.Grp_IN1_Mark_PID.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Grp_IN2_Del_Tresh.SuspendLayout()
        Me.Grp_IN2_Mark_Tresh.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Grp_IN2_Del_PID.SuspendLayout()
        Me.Grp_IN2_Mark_PID.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Exp_Grp0.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Txt_DJ_Fil)
        Me.GroupBox35.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox35.Location = New System.Drawing.Point(252, 24)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(113, 50)
        Me.GroupBox35.TabIndex = 11
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Tag = ""
        Me.GroupBox35.Text = "DJ FilterFactor"
        Me.ToolTip26.SetToolTip(Me.GroupBox35, "2 to 600" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default=500")
        '
        'Txt_DJ_Fil
        '
        Me.Txt_DJ_Fil.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_DJ_Fil.Location = New System.Drawing.Point(62, 18)
        Me.Txt_DJ_Fil.MaxLength = 4
        Me.Txt_DJ_Fil.Name = "Txt_DJ_Fil"
        Me.Txt_DJ_Fil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_DJ_Fil.Size = New System.Drawing.Size(40, 20)
        Me.Txt_DJ_Fil.TabIndex = 10
        Me.Txt_DJ_Fil.TabStop = False
        Me.Txt_DJ_Fil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip3.SetToolTip(Me.Txt_DJ_Fil, "2 to 600" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default=500")
        Me.Txt_DJ_Fil.WordWrap = False
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Panel21)
        Me.GroupBox20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox20.ForeColor = System.Drawing.Color.White
        Me.GroupBox20.Location = New System.Drawing.Point(16, 295)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(113, 50)
        Me.GroupBox20.TabIndex = 10
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Tag = ""
        Me.GroupBox20.Text = "De-Jitter"
        Me.ToolTip18.SetToolTip(Me.GroupBox20, "Default=OFF")
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.Chk_IN1_DJON)
        Me.Panel21.Controls.Add(Me.Chk_IN1_DJOFF)
        Me.Panel21.Location = New System.Drawing.Point(9, 18)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(93, 23)
        Me.Panel21.TabIndex = 2
        '
        'Chk_IN1_DJON
        '
        Me.Chk_IN1_DJON.AutoSize = True
        Me.Chk_IN1_DJON.Checked = True
        Me.Chk_IN1_DJON.Location = New System.Drawing.Point(3, 3)
        Me.Chk_IN1_DJON.Name = "Chk_IN1_DJON"
        Me.Chk_IN1_DJON.Size = New System.Drawing.Size(37, 16)
        Me.Chk_IN1_DJON.TabIndex = 2
        Me.Chk_IN1_DJON.TabStop = True
        Me.Chk_IN1_DJON.Tag = "1"
        Me.Chk_IN1_DJON.Text = "On"
        Me.Chk_IN1_DJON.UseVisualStyleBackColor = True
        '
        'Chk_IN1_DJOFF
        '
        Me.Chk_IN1_DJOFF.AutoSize = True
        Me.Chk_IN1_DJOFF.Location = New System.Drawing.Point(45, 3)
        Me.Chk_IN1_DJOFF.Name = "Chk_IN1_DJOFF"
        Me.Chk_IN1_DJOFF.Size = New System.Drawing.Size(39, 16)
        Me.Chk_IN1_DJOFF.TabIndex = 1
        Me.Chk_IN1_DJOFF.Tag = "0"
        Me.Chk_IN1_DJOFF.Text = "Off"
        Me.Chk_IN1_DJOFF.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl_IN1_MARKER_NoDet)
        Me.GroupBox1.Controls.Add(Me.Grp_IN1_Del_Tresh)
        Me.GroupBox1.Controls.Add(Me.Btn_IN1_CntReset)
        Me.GroupBox1.Controls.Add(Me.Grp_IN1_Mark_Tresh)
        Me.GroupBox1.Controls.Add(Me.Lbl_IN1_After_Rate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Lbl_Detail_Name3)
        Me.GroupBox1.Controls.Add(Me.Lbl_IN1_Before_Rate)
        Me.GroupBox1.Controls.Add(Me.GroupBox19)
        Me.GroupBox1.Controls.Add(Me.Grp_IN1_Del_PID)
        Me.GroupBox1.Controls.Add(Me.Grp_IN1_Mark_PID)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox20)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.ShapeContainer2)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(15, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(291, 413)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Input1"
        '
        'Lbl_IN1_MARKER_NoDet
        '
        Me.Lbl_IN1_MARKER_NoDet.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_IN1_MARKER_NoDet.ForeColor = System.Drawing.Color.Red
        Me.Lbl_IN1_MARKER_NoDet.Location = New System.Drawing.Point(155, 270)
        Me.Lbl_IN1_MARKER_NoDet.Name = "Lbl_IN1_MARKER_NoDet"
        Me.Lbl_IN1_MARKER_NoDet.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_IN1_MARKER_NoDet.TabIndex = 19
        Me.Lbl_IN1_MARKER_NoDet.Text = "Marker No Det"
        Me.Lbl_IN1_MARKER_NoDet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Grp_IN1_Del_Tresh
        '
        Me.Grp_IN1_Del_Tresh.Controls.Add(Me.Lbl_IN1_Del_CntStatus)
        Me.Grp_IN1_Del_Tresh.Controls.Add(Me.Txt_IN1_Del_CntThrsh)
        Me.Grp_IN1_Del_Tresh.Controls.Add(Me.ShapeContainer3)
        Me.Grp_IN1_Del_Tresh.ForeColor = System.Drawing.Color.White
        Me.Grp_IN1_Del_Tresh.Location = New System.Drawing.Point(157, 126)
        Me.Grp_IN1_Del_Tresh.Name = "Grp_IN1_Del_Tresh"
        Me.Grp_IN1_Del_Tresh.Size = New System.Drawing.Size(112, 51)
        Me.Grp_IN1_Del_Tresh.TabIndex = 18
        Me.Grp_IN1_Del_Tresh.TabStop = False
        Me.Grp_IN1_Del_Tresh.Text = "CountThreshold"
        Me.ToolTip15.SetToolTip(Me.Grp_IN1_Del_Tresh, "1 to 50" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default=5")
        '
        'Lbl_IN1_Del_CntStatus
        '
        Me.Lbl_IN1_Del_CntStatus.Location = New System.Drawing.Point(28, 20)
        Me.Lbl_IN1_Del_CntStatus.Name = "Lbl_IN1_Del_CntStatus"
        Me.Lbl_IN1_Del_CntStatus.Size = New System.Drawing.Size(26, 19)
        Me.Lbl_IN1_Del_CntStatus.TabIndex = 17
        Me.Lbl_IN1_Del_CntStatus.Text = "250"
        Me.Lbl_IN1_Del_CntStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_IN1_Del_CntThrsh
        '
        Me.Txt_IN1_Del_CntThrsh.Location = New System.Drawing.Point(76, 20)
        Me.Txt_IN1_Del_CntThrsh.Name = "Txt_IN1_Del_CntThrsh"
        Me.Txt_IN1_Del_CntThrsh.Size = New System.Drawing.Size(27, 19)
        Me.Txt_IN1_Del_CntThrsh.TabIndex = 17
        Me.Txt_IN1_Del_CntThrsh.TabStop = False
        Me.Txt_IN1_Del_CntThrsh.Text = "50"
        Me.Txt_IN1_Del_CntThrsh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Led_IN1_Del_Count})
        Me.ShapeContainer3.Size = New System.Drawing.Size(106, 33)
        Me.ShapeContainer3.TabIndex = 18
        Me.ShapeContainer3.TabStop = False
        '
        'Led_IN1_Del_Count
        '
        Me.Led_IN1_Del_Count.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Led_IN1_Del_Count.Location = New System.Drawing.Point(11, 7)
        Me.Led_IN1_Del_Count.Name = "Led_IN1_Del_Count"
        Me.Led_IN1_Del_Count.Size = New System.Drawing.Size(12, 12)
        '
        'Btn_IN1_CntReset
        '
        Me.Btn_IN1_CntReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_IN1_CntReset.ForeColor = System.Drawing.Color.White
        Me.Btn_IN1_CntReset.Location = New System.Drawing.Point(188, 215)
        Me.Btn_IN1_CntReset.Name = "Btn_IN1_CntReset"
        Me.Btn_IN1_CntReset.Size = New System.Drawing.Size(54, 33)
        Me.Btn_IN1_CntReset.TabIndex = 17
        Me.Btn_IN1_CntReset.Text = "Count   Reset"
        Me.ToolTip27.SetToolTip(Me.Btn_IN1_CntReset, "CountThreshold Monitor ""0"" RESET")
        Me.Btn_IN1_CntReset.UseVisualStyleBackColor = False
        '
        'Grp_IN1_Mark_Tresh
        '
        Me.Grp_IN1_Mark_Tresh.Controls.Add(Me.Lbl_IN1_Mark_CntStatus)
        Me.Grp_IN1_Mark_Tresh.Controls.Add(Me.Txt_IN1_Mark_CntThrsh)
        Me.Grp_IN1_Mark_Tresh.Controls.Add(Me.ShapeContainer4)
        Me.Grp_IN1_Mark_Tresh.ForeColor = System.Drawing.Color.White
        Me.Grp_IN1_Mark_Tresh.Location = New System.Drawing.Point(17, 126)
        Me.Grp_IN1_Mark_Tresh.Name = "Grp_IN1_Mark_Tresh"
        Me.Grp_IN1_Mark_Tresh.Size = New System.Drawing.Size(112, 51)
        Me.Grp_IN1_Mark_Tresh.TabIndex = 17
        Me.Grp_IN1_Mark_Tresh.TabStop = False
        Me.Grp_IN1_Mark_Tresh.Text = "CountThreshold"
        Me.ToolTip14.SetToolTip(Me.Grp_IN1_Mark_Tresh, "1 to 50" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default=5")
        '
        'Lbl_IN1_Mark_CntStatus
        '
        Me.Lbl_IN1_Mark_CntStatus.Location = New System.Drawing.Point(28, 20)
        Me.Lbl_IN1_Mark_CntStatus.Name = "Lbl_IN1_Mark_CntStatus"
        Me.Lbl_IN1_Mark_CntStatus.Size = New System.Drawing.Size(26, 19)
        Me.Lbl_IN1_Mark_CntStatus.TabIndex = 17
        Me.Lbl_IN1_Mark_CntStatus.Text = "250"
        Me.Lbl_IN1_Mark_CntStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_IN1_Mark_CntThrsh
        '
        Me.Txt_IN1_Mark_CntThrsh.Location = New System.Drawing.Point(76, 20)
        Me.Txt_IN1_Mark_CntThrsh.Name = "Txt_IN1_Mark_CntThrsh"
        Me.Txt_IN1_Mark_CntThrsh.Size = New System.Drawing.Size(27, 19)
        Me.Txt_IN1_Mark_CntThrsh.TabIndex = 17
        Me.Txt_IN1_Mark_CntThrsh.TabStop = False
        Me.Txt_IN1_Mark_CntThrsh.Text = "250"
        Me.Txt_IN1_Mark_CntThrsh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Led_IN1_Mark_Count})
        Me.ShapeContainer4.Size = New System.Drawing.Size(106, 33)
        Me.ShapeContainer4.TabIndex = 18
        Me.ShapeContainer4.TabStop = False
        '
        'Led_IN1_Mark_Count
        '
        Me.Led_IN1_Mark_Count.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Led_IN1_Mark_Count.Location = New System.Drawing.Point(11, 7)
        Me.Led_IN1_Mark_Count.Name = "Led_IN1_Mark_Count"
        Me.Led_IN1_Mark_Count.Size = New System.Drawing.Size(12, 12)
        '
        'Lbl_IN1_After_Rate
        '
        Me.Lbl_IN1_After_Rate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_IN1_After_Rate.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_IN1_After_Rate.Location = New System.Drawing.Point(185, 373)
        Me.Lbl_IN1_After_Rate.Name = "Lbl_IN1_After_Rate"
        Me.Lbl_IN1_After_Rate.Size = New System.Drawing.Size(88, 16)
        Me.Lbl_IN1_After_Rate.TabIndex = 15
        Me.Lbl_IN1_After_Rate.Text = "129.574Mbps"
        Me.Lbl_IN1_After_Rate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(155, 350)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 12)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Bit Rate (DJ After)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Detail_Name3
        '
        Me.Lbl_Detail_Name3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Detail_Name3.ForeColor = System.Drawing.Color.White
        Me.Lbl_Detail_Name3.Location = New System.Drawing.Point(155, 295)
        Me.Lbl_Detail_Name3.Name = "Lbl_Detail_Name3"
        Me.Lbl_Detail_Name3.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Detail_Name3.TabIndex = 16
        Me.Lbl_Detail_Name3.Text = "Bit Rate (DJ Before)"
        Me.Lbl_Detail_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_IN1_Before_Rate
        '
        Me.Lbl_IN1_Before_Rate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_IN1_Before_Rate.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_IN1_Before_Rate.Location = New System.Drawing.Point(185, 318)
        Me.Lbl_IN1_Before_Rate.Name = "Lbl_IN1_Before_Rate"
        Me.Lbl_IN1_Before_Rate.Size = New System.Drawing.Size(88, 16)
        Me.Lbl_IN1_Before_Rate.TabIndex = 15
        Me.Lbl_IN1_Before_Rate.Text = "129.574Mbps"
        Me.Lbl_IN1_Before_Rate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Lbl_IN1_DJ_Fil)
        Me.GroupBox19.ForeColor = System.Drawing.Color.White
        Me.GroupBox19.Location = New System.Drawing.Point(16, 352)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(112, 46)
        Me.GroupBox19.TabIndex = 14
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "DJ FilterFactor"
        '
        'Lbl_IN1_DJ_Fil
        '
        Me.Lbl_IN1_DJ_Fil.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_IN1_DJ_Fil.Location = New System.Drawing.Point(46, 16)
        Me.Lbl_IN1_DJ_Fil.Name = "Lbl_IN1_DJ_Fil"
        Me.Lbl_IN1_DJ_Fil.Size = New System.Drawing.Size(54, 20)
        Me.Lbl_IN1_DJ_Fil.TabIndex = 14
        Me.Lbl_IN1_DJ_Fil.Text = "500"
        Me.Lbl_IN1_DJ_Fil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Grp_IN1_Del_PID
        '
        Me.Grp_IN1_Del_PID.Controls.Add(Me.Lbl_IN1_DelPID)
        Me.Grp_IN1_Del_PID.ForeColor = System.Drawing.Color.White
        Me.Grp_IN1_Del_PID.Location = New System.Drawing.Point(157, 83)
        Me.Grp_IN1_Del_PID.Name = "Grp_IN1_Del_PID"
        Me.Grp_IN1_Del_PID.Size = New System.Drawing.Size(112, 37)
        Me.Grp_IN1_Del_PID.TabIndex = 14
        Me.Grp_IN1_Del_PID.TabStop = False
        Me.Grp_IN1_Del_PID.Text = "Delete PID"
        '
        'Lbl_IN1_DelPID
        '
        Me.Lbl_IN1_DelPID.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_IN1_DelPID.Location = New System.Drawing.Point(46, 12)
        Me.Lbl_IN1_DelPID.Name = "Lbl_IN1_DelPID"
        Me.Lbl_IN1_DelPID.Size = New System.Drawing.Size(54, 20)
        Me.Lbl_IN1_DelPID.TabIndex = 14
        Me.Lbl_IN1_DelPID.Text = "1FFE"
        Me.Lbl_IN1_DelPID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Grp_IN1_Mark_PID
        '
        Me.Grp_IN1_Mark_PID.Controls.Add(Me.Lbl_IN1_MarkPID)
        Me.Grp_IN1_Mark_PID.ForeColor = System.Drawing.Color.White
        Me.Grp_IN1_Mark_PID.Location = New System.Drawing.Point(17, 83)
        Me.Grp_IN1_Mark_PID.Name = "Grp_IN1_Mark_PID"
        Me.Grp_IN1_Mark_PID.Size = New System.Drawing.Size(112, 37)
        Me.Grp_IN1_Mark_PID.TabIndex = 14
        Me.Grp_IN1_Mark_PID.TabStop = False
        Me.Grp_IN1_Mark_PID.Text = "Mark PID"
        '
        'Lbl_IN1_MarkPID
        '
        Me.Lbl_IN1_MarkPID.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_IN1_MarkPID.Location = New System.Drawing.Point(46, 12)
        Me.Lbl_IN1_MarkPID.Name = "Lbl_IN1_MarkPID"
        Me.Lbl_IN1_MarkPID.Size = New System.Drawing.Size(54, 20)
        Me.Lbl_IN1_MarkPID.TabIndex = 14
        Me.Lbl_IN1_MarkPID.Text = "1FFE"
        Me.Lbl_IN1_MarkPID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(17, 27)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(112, 50)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Tag = ""
        Me.GroupBox3.Text = "Mark Mode"
        Me.ToolTip11.SetToolTip(Me.GroupBox3, "Default=OFF")
        Me.ToolTip13.SetToolTip(Me.GroupBox3, "Default=OFF")
        Me.ToolTip9.SetToolTip(Me.GroupBox3, "Default=OFF")
        Me.ToolTip12.SetToolTip(Me.GroupBox3, "Default=OFF")
        Me.ToolTip10.SetToolTip(Me.GroupBox3, "Default=OFF")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Chk_IN1_MarkON)
        Me.Panel2.Controls.Add(Me.Chk_IN1_MarkOFF)
        Me.Panel2.Location = New System.Drawing.Point(9, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(93, 23)
        Me.Panel2.TabIndex = 2
        '
        'Chk_IN1_MarkON
        '
        Me.Chk_IN1_MarkON.AutoSize = True
        Me.Chk_IN1_MarkON.Checked = True
        Me.Chk_IN1_MarkON.Location = New System.Drawing.Point(3, 3)
        Me.Chk_IN1_MarkON.Name = "Chk_IN1_MarkON"
        Me.Chk_IN1_MarkON.Size = New System.Drawing.Size(37, 16)
        Me.Chk_IN1_MarkON.TabIndex = 2
        Me.Chk_IN1_MarkON.TabStop = True
        Me.Chk_IN1_MarkON.Tag = "1"
        Me.Chk_IN1_MarkON.Text = "On"
        Me.Chk_IN1_MarkON.UseVisualStyleBackColor = True
        '
        'Chk_IN1_MarkOFF
        '
        Me.Chk_IN1_MarkOFF.AutoSize = True
        Me.Chk_IN1_MarkOFF.Location = New System.Drawing.Point(45, 3)
        Me.Chk_IN1_MarkOFF.Name = "Chk_IN1_MarkOFF"
        Me.Chk_IN1_MarkOFF.Size = New System.Drawing.Size(39, 16)
        Me.Chk_IN1_MarkOFF.TabIndex = 1
        Me.Chk_IN1_MarkOFF.Tag = "0"
        Me.Chk_IN1_MarkOFF.Text = "Off"
        Me.Chk_IN1_MarkOFF.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(17, 215)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(112, 50)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = ""
        Me.GroupBox2.Text = "PCR Change"
        Me.ToolTip17.SetToolTip(Me.GroupBox2, "Default=OFF")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Chk_IN1_PCR_ChgON)
        Me.Panel1.Controls.Add(Me.Chk_IN1_PCR_ChgOFF)
        Me.Panel1.Location = New System.Drawing.Point(9, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(93, 23)
        Me.Panel1.TabIndex = 2
        '
        'Chk_IN1_PCR_ChgON
        '
        Me.Chk_IN1_PCR_ChgON.AutoSize = True
        Me.Chk_IN1_PCR_ChgON.Checked = True
        Me.Chk_IN1_PCR_ChgON.Location = New System.Drawing.Point(3, 3)
        Me.Chk_IN1_PCR_ChgON.Name = "Chk_IN1_PCR_ChgON"
        Me.Chk_IN1_PCR_ChgON.Size = New System.Drawing.Size(37, 16)
        Me.Chk_IN1_PCR_ChgON.TabIndex = 2
        Me.Chk_IN1_PCR_ChgON.TabStop = True
        Me.Chk_IN1_PCR_ChgON.Tag = "1"
        Me.Chk_IN1_PCR_ChgON.Text = "On"
        Me.Chk_IN1_PCR_ChgON.UseVisualStyleBackColor = True
        '
        'Chk_IN1_PCR_ChgOFF
        '
        Me.Chk_IN1_PCR_ChgOFF.AutoSize = True
        Me.Chk_IN1_PCR_ChgOFF.Location = New System.Drawing.Point(45, 3)
        Me.Chk_IN1_PCR_ChgOFF.Name = "Chk_IN1_PCR_ChgOFF"
        Me.Chk_IN1_PCR_ChgOFF.Size = New System.Drawing.Size(39, 16)
        Me.Chk_IN1_PCR_ChgOFF.TabIndex = 1
        Me.Chk_IN1_PCR_ChgOFF.Tag = "0"
        Me.Chk_IN1_PCR_ChgOFF.Text = "Off"
        Me.Chk_IN1_PCR_ChgOFF.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel3)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(158, 27)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(113, 50)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Tag = ""
        Me.GroupBox4.Text = "Delete Mode"
        Me.ToolTip6.SetToolTip(Me.GroupBox4, "Default=OFF")
        Me.ToolTip9.SetToolTip(Me.GroupBox4, "Default=OFF")
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Chk_IN1_DelON)
        Me.Panel3.Controls.Add(Me.Chk_IN1_DelOFF)
        Me.Panel3.Location = New System.Drawing.Point(9, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(93, 23)
        Me.Panel3.TabIndex = 2
        '
        'Chk_IN1_DelON
        '
        Me.Chk_IN1_DelON.AutoSize = True
        Me.Chk_IN1_DelON.Checked = True
        Me.Chk_IN1_DelON.Location = New System.Drawing.Point(3, 3)
        Me.Chk_IN1_DelON.Name = "Chk_IN1_DelON"
        Me.Chk_IN1_DelON.Size = New System.Drawing.Size(37, 16)
        Me.Chk_IN1_DelON.TabIndex = 2
        Me.Chk_IN1_DelON.TabStop = True
        Me.Chk_IN1_DelON.Tag = "1"
        Me.Chk_IN1_DelON.Text = "On"
        Me.Chk_IN1_DelON.UseVisualStyleBackColor = True
        '
        'Chk_IN1_DelOFF
        '
        Me.Chk_IN1_DelOFF.AutoSize = True
        Me.Chk_IN1_DelOFF.Location = New System.Drawing.Point(45, 3)
        Me.Chk_IN1_DelOFF.Name = "Chk_IN1_DelOFF"
        Me.Chk_IN1_DelOFF.Size = New System.Drawing.Size(39, 16)
        Me.Chk_IN1_DelOFF.TabIndex = 1
        Me.Chk_IN1_DelOFF.Tag = "0"
        Me.Chk_IN1_DelOFF.Text = "Off"
        Me.Chk_IN1_DelOFF.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape8, Me.LineShape7, Me.LineShape6, Me.LineShape5})
        Me.ShapeContainer2.Size = New System.Drawing.Size(285, 395)
        Me.ShapeContainer2.TabIndex = 12
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape8
        '
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 70
        Me.LineShape8.X2 = 70
        Me.LineShape8.Y1 = 255
        Me.LineShape8.Y2 = 277
        '
        'LineShape7
        '
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 70
        Me.LineShape7.X2 = 211
        Me.LineShape7.Y1 = 183
        Me.LineShape7.Y2 = 183
        '
        'LineShape6
        '
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 211
        Me.LineShape6.X2 = 211
        Me.LineShape6.Y1 = 167
        Me.LineShape6.Y2 = 183
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 70
        Me.LineShape5.X2 = 70
        Me.LineShape5.Y1 = 167
        Me.LineShape5.Y2 = 197
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.Txt_DelPID)
        Me.GroupBox7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(126, 24)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(112, 50)
        Me.GroupBox7.TabIndex = 11
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Tag = ""
        Me.GroupBox7.Text = "DELETE PID"
        Me.ToolTip25.SetToolTip(Me.GroupBox7, "Default=1FFE")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(43, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "0x"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_DelPID
        '
        Me.Txt_DelPID.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_DelPID.Location = New System.Drawing.Point(62, 18)
        Me.Txt_DelPID.MaxLength = 4
        Me.Txt_DelPID.Name = "Txt_DelPID"
        Me.Txt_DelPID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_DelPID.Size = New System.Drawing.Size(40, 20)
        Me.Txt_DelPID.TabIndex = 10
        Me.Txt_DelPID.TabStop = False
        Me.Txt_DelPID.Text = "1FFE"
        Me.Txt_DelPID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_DelPID, "Default=1FFE")
        Me.Txt_DelPID.WordWrap = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Txt_MarkPID)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(8, 24)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(112, 50)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Tag = ""
        Me.GroupBox5.Text = "MARK PID"
        Me.ToolTip24.SetToolTip(Me.GroupBox5, "Default=1FFD")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(43, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "0x"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_MarkPID
        '
        Me.Txt_MarkPID.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_MarkPID.Location = New System.Drawing.Point(62, 18)
        Me.Txt_MarkPID.MaxLength = 4
        Me.Txt_MarkPID.Name = "Txt_MarkPID"
        Me.Txt_MarkPID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_MarkPID.Size = New System.Drawing.Size(40, 20)
        Me.Txt_MarkPID.TabIndex = 10
        Me.Txt_MarkPID.TabStop = False
        Me.Txt_MarkPID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.Txt_MarkPID, "Default=1FFD")
        Me.Txt_MarkPID.WordWrap = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Lbl_IN2_MARKER_NoDet)
        Me.GroupBox6.Controls.Add(Me.Btn_IN2_CntReset)
        Me.GroupBox6.Controls.Add(Me.Grp_IN2_Del_Tresh)
        Me.GroupBox6.Controls.Add(Me.Grp_IN2_Mark_Tresh)
        Me.GroupBox6.Controls.Add(Me.Lbl_IN2_After_Rate)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.Lbl_IN2_Before_Rate)
        Me.GroupBox6.Controls.Add(Me.Lbl_Detail_Name4)
        Me.GroupBox6.Controls.Add(Me.GroupBox14)
        Me.GroupBox6.Controls.Add(Me.Grp_IN2_Del_PID)
        Me.GroupBox6.Controls.Add(Me.Grp_IN2_Mark_PID)
        Me.GroupBox6.Controls.Add(Me.GroupBox8)
        Me.GroupBox6.Controls.Add(Me.GroupBox10)
        Me.GroupBox6.Controls.Add(Me.GroupBox12)
        Me.GroupBox6.Controls.Add(Me.GroupBox13)
        Me.GroupBox6.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Location = New System.Drawing.Point(312, 128)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(291, 413)
        Me.GroupBox6.TabIndex = 12
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Input2"
        '
        'Lbl_IN2_MARKER_NoDet
        '
        Me.Lbl_IN2_MARKER_NoDet.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_IN2_MARKER_NoDet.ForeColor = System.Drawing.Color.Red
        Me.Lbl_IN2_MARKER_NoDet.Location = New System.Drawing.Point(155, 270)
        Me.Lbl_IN2_MARKER_NoDet.Name = "Lbl_IN2_MARKER_NoDet"
        Me.Lbl_IN2_MARKER_NoDet.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_IN2_MARKER_NoDet.TabIndex = 21
        Me.Lbl_IN2_MARKER_NoDet.Text = "Marker No Det"
        Me.Lbl_IN2_MARKER_NoDet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btn_IN2_CntReset
        '
        Me.Btn_IN2_CntReset.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_IN2_CntReset.ForeColor = System.Drawing.Color.White
        Me.Btn_IN2_CntReset.Location = New System.Drawing.Point(188, 215)
        Me.Btn_IN2_CntReset.Name = "Btn_IN2_CntReset"
        Me.Btn_IN2_CntReset.Size = New System.Drawing.Size(54, 33)
        Me.Btn_IN2_CntReset.TabIndex = 20
        Me.Btn_IN2_CntReset.Text = "Count   Reset"
        Me.ToolTip28.SetToolTip(Me.Btn_IN2_CntReset, "CountThreshold Monitor ""0"" RESET")
        Me.Btn_IN2_CntReset.UseVisualStyleBackColor = False
        '
        'Grp_IN2_Del_Tresh
        '
        Me.Grp_IN2_Del_Tresh.Controls.Add(Me.Lbl_IN2_Del_CntStatus)
        Me.Grp_IN2_Del_Tresh.Controls.Add(Me.Txt_IN2_Del_CntThrsh)
        Me.Grp_IN2_Del_Tresh.Controls.Add(Me.ShapeContainer6)
        Me.Grp_IN2_Del_Tresh.ForeColor = System.Drawing.Color.White
        Me.Grp_IN2_Del_Tresh.Location = New System.Drawing.Point(157, 126)
        Me.Grp_IN2_Del_Tresh.Name = "Grp_IN2_Del_Tresh"
        Me.Grp_IN2_Del_Tresh.Size = New System.Drawing.Size(112, 51)
        Me.Grp_IN2_Del_Tresh.TabIndex = 19
        Me.Grp_IN2_Del_Tresh.TabStop = False
        Me.Grp_IN2_Del_Tresh.Text = "CountThreshold"
        Me.ToolTip17.SetToolTip(Me.Grp_IN2_Del_Tresh, "1 to 50" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default=5")
        '
        'Lbl_IN2_Del_CntStatus
        '
        Me.Lbl_IN2_Del_CntStatus.Location = New System.Drawing.Point(28, 20)
        Me.Lbl_IN2_Del_CntStatus.Name = "Lbl_IN2_Del_CntStatus"
        Me.Lbl_IN2_Del_CntStatus.Size = New System.Drawing.Size(26, 19)
        Me.Lbl_IN2_Del_CntStatus.TabIndex = 17
        Me.Lbl_IN2_Del_CntStatus.Text = "250"
        Me.Lbl_IN2_Del_CntStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_IN2_Del_CntThrsh
        '
        Me.Txt_IN2_Del_CntThrsh.Location = New System.Drawing.Point(76, 20)
        Me.Txt_IN2_Del_CntThrsh.Name = "Txt_IN2_Del_CntThrsh"
        Me.Txt_IN2_Del_CntThrsh.Size = New System.Drawing.Size(27, 19)
        Me.Txt_IN2_Del_CntThrsh.TabIndex = 17
        Me.Txt_IN2_Del_CntThrsh.TabStop = False
        Me.Txt_IN2_Del_CntThrsh.Text = "50"
        Me.Txt_IN2_Del_CntThrsh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShapeContainer6
        '
        Me.ShapeContainer6.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer6.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Led_IN2_Del_Count})
        Me.ShapeContainer6.Size = New System.Drawing.Size(106, 33)
        Me.ShapeContainer6.TabIndex = 18
        Me.ShapeContainer6.TabStop = False
        '
        'Led_IN2_Del_Count
        '
        Me.Led_IN2_Del_Count.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Led_IN2_Del_Count.Location = New System.Drawing.Point(11, 7)
        Me.Led_IN2_Del_Count.Name = "Led_IN2_Del_Count"
        Me.Led_IN2_Del_Count.Size = New System.Drawing.Size(12, 12)
        '
        'Grp_IN2_Mark_Tresh
        '
        Me.Grp_IN2_Mark_Tresh.Controls.Add(Me.Lbl_IN2_Mark_CntStatus)
        Me.Grp_IN2_Mark_Tresh.Controls.Add(Me.Txt_IN2_Mark_CntThrsh)
        Me.Grp_IN2_Mark_Tresh.Controls.Add(Me.ShapeContainer5)
        Me.Grp_IN2_Mark_Tresh.ForeColor = System.Drawing.Color.White
        Me.Grp_IN2_Mark_Tresh.Location = New System.Drawing.Point(17, 126)
        Me.Grp_IN2_Mark_Tresh.Name = "Grp_IN2_Mark_Tresh"
        Me.Grp_IN2_Mark_Tresh.Size = New System.Drawing.Size(112, 51)
        Me.Grp_IN2_Mark_Tresh.TabIndex = 18
        Me.Grp_IN2_Mark_Tresh.TabStop = False
        Me.Grp_IN2_Mark_Tresh.Text = "CountThreshold"
        Me.ToolTip16.SetToolTip(Me.Grp_IN2_Mark_Tresh, "1 to 50" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default=5")
        '
        'Lbl_IN2_Mark_CntStatus
        '
        Me.Lbl_IN2_Mark_CntStatus.Location = New System.Drawing.Point(28, 20)
        Me.Lbl_IN2_Mark_CntStatus.Name = "Lbl_IN2_Mark_CntStatus"
        Me.Lbl_IN2_Mark_CntStatus.Size = New System.Drawing.Size(26, 19)
        Me.Lbl_IN2_Mark_CntStatus.TabIndex = 17
        Me.Lbl_IN2_Mark_CntStatus.Text = "250"
        Me.Lbl_IN2_Mark_CntStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_IN2_Mark_CntThrsh
        '
        Me.Txt_IN2_Mark_CntThrsh.Location = New System.Drawing.Point(76, 20)
        Me.Txt_IN2_Mark_CntThrsh.Name = "Txt_IN2_Mark_CntThrsh"
        Me.Txt_IN2_Mark_CntThrsh.Size = New System.Drawing.Size(27, 19)
        Me.Txt_IN2_Mark_CntThrsh.TabIndex = 17
        Me.Txt_IN2_Mark_CntThrsh.TabStop = False
        Me.Txt_IN2_Mark_CntThrsh.Text = "250"
        Me.Txt_IN2_Mark_CntThrsh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Led_IN2_Mark_Count})
        Me.ShapeContainer5.Size = New System.Drawing.Size(106, 33)
        Me.ShapeContainer5.TabIndex = 18
        Me.ShapeContainer5.TabStop = False
        '
        'Led_IN2_Mark_Count
        '
        Me.Led_IN2_Mark_Count.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Led_IN2_Mark_Count.Location = New System.Drawing.Point(11, 7)
        Me.Led_IN2_Mark_Count.Name = "Led_IN2_Mark_Count"
        Me.Led_IN2_Mark_Count.Size = New System.Drawing.Size(12, 12)
        '
        'Lbl_IN2_After_Rate
        '
        Me.Lbl_IN2_After_Rate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_IN2_After_Rate.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_IN2_After_Rate.Location = New System.Drawing.Point(185, 373)
        Me.Lbl_IN2_After_Rate.Name = "Lbl_IN2_After_Rate"
        Me.Lbl_IN2_After_Rate.Size = New System.Drawing.Size(88, 16)
        Me.Lbl_IN2_After_Rate.TabIndex = 15
        Me.Lbl_IN2_After_Rate.Text = "129.574Mbps"
        Me.Lbl_IN2_After_Rate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(155, 350)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 12)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Bit Rate (DJ After)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_IN2_Before_Rate
        '
        Me.Lbl_IN2_Before_Rate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lbl_IN2_Before_Rate.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_IN2_Before_Rate.Location = New System.Drawing.Point(185, 318)
        Me.Lbl_IN2_Before_Rate.Name = "Lbl_IN2_Before_Rate"
        Me.Lbl_IN2_Before_Rate.Size = New System.Drawing.Size(88, 16)
        Me.Lbl_IN2_Before_Rate.TabIndex = 15
        Me.Lbl_IN2_Before_Rate.Text = "129.574Mbps"
        Me.Lbl_IN2_Before_Rate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbl_Detail_Name4
        '
        Me.Lbl_Detail_Name4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Detail_Name4.ForeColor = System.Drawing.Color.White
        Me.Lbl_Detail_Name4.Location = New System.Drawing.Point(155, 295)
        Me.Lbl_Detail_Name4.Name = "Lbl_Detail_Name4"
        Me.Lbl_Detail_Name4.Size = New System.Drawing.Size(129, 12)
        Me.Lbl_Detail_Name4.TabIndex = 16
        Me.Lbl_Detail_Name4.Text = "Bit Rate (DJ Before)"
        Me.Lbl_Detail_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Lbl_IN2_DJ_Fil)
        Me.GroupBox14.ForeColor = System.Drawing.Color.White
        Me.GroupBox14.Location = New System.Drawing.Point(16, 352)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(112, 46)
        Me.GroupBox14.TabIndex = 14
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "DJ FilterFactor"
        '
        'Lbl_IN2_DJ_Fil
        '
        Me.Lbl_IN2_DJ_Fil.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_IN2_DJ_Fil.Location = New System.Drawing.Point(46, 16)
        Me.Lbl_IN2_DJ_Fil.Name = "Lbl_IN2_DJ_Fil"
        Me.Lbl_IN2_DJ_Fil.Size = New System.Drawing.Size(54, 20)
        Me.Lbl_IN2_DJ_Fil.TabIndex = 14
        Me.Lbl_IN2_DJ_Fil.Text = "500"
        Me.Lbl_IN2_DJ_Fil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Grp_IN2_Del_PID
        '
        Me.Grp_IN2_Del_PID.Controls.Add(Me.Lbl_IN2_DelPID)
        Me.Grp_IN2_Del_PID.ForeColor = System.Drawing.Color.White
        Me.Grp_IN2_Del_PID.Location = New System.Drawing.Point(158, 83)
        Me.Grp_IN2_Del_PID.Name = "Grp_IN2_Del_PID"
        Me.Grp_IN2_Del_PID.Size = New System.Drawing.Size(112, 37)
        Me.Grp_IN2_Del_PID.TabIndex = 14
        Me.Grp_IN2_Del_PID.TabStop = False
        Me.Grp_IN2_Del_PID.Text = "Delete PID"
        '
        'Lbl_IN2_DelPID
        '
        Me.Lbl_IN2_DelPID.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_IN2_DelPID.Location = New System.Drawing.Point(46, 12)
        Me.Lbl_IN2_DelPID.Name = "Lbl_IN2_DelPID"
        Me.Lbl_IN2_DelPID.Size = New System.Drawing.Size(54, 20)
        Me.Lbl_IN2_DelPID.TabIndex = 14
        Me.Lbl_IN2_DelPID.Text = "1FFE"
        Me.Lbl_IN2_DelPID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Grp_IN2_Mark_PID
        '
        Me.Grp_IN2_Mark_PID.Controls.Add(Me.Lbl_IN2_MarkPID)
        Me.Grp_IN2_Mark_PID.ForeColor = System.Drawing.Color.White
        Me.Grp_IN2_Mark_PID.Location = New System.Drawing.Point(18, 83)
        Me.Grp_IN2_Mark_PID.Name = "Grp_IN2_Mark_PID"
        Me.Grp_IN2_Mark_PID.Size = New System.Drawing.Size(112, 37)
        Me.Grp_IN2_Mark_PID.TabIndex = 14
        Me.Grp_IN2_Mark_PID.TabStop = False
        Me.Grp_IN2_Mark_PID.Text = "Mark PID"
        '
        'Lbl_IN2_MarkPID
        '
        Me.Lbl_IN2_MarkPID.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_IN2_MarkPID.Location = New System.Drawing.Point(46, 12)
        Me.Lbl_IN2_MarkPID.Name = "Lbl_IN2_MarkPID"
        Me.Lbl_IN2_MarkPID.Size = New System.Drawing.Size(54, 20)
        Me.Lbl_IN2_MarkPID.TabIndex = 14
        Me.Lbl_IN2_MarkPID.Text = "1FFE"
        Me.Lbl_IN2_MarkPID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel4)
        Me.GroupBox8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(17, 27)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(112, 50)
        Me.GroupBox8.TabIndex = 10
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Tag = ""
        Me.GroupBox8.Text = "Mark Mode"
        Me.ToolTip12.SetToolTip(Me.GroupBox8, "Default=OFF")
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Chk_IN2_MarkON)
        Me.Panel4.Controls.Add(Me.Chk_IN2_MarkOFF)
        Me.Panel4.Location = New System.Drawing.Point(9, 18)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(93, 23)
        Me.Panel4.TabIndex = 2
        '
        'Chk_IN2_MarkON
        '
        Me.Chk_IN2_MarkON.AutoSize = True
        Me.Chk_IN2_MarkON.Checked = True
        Me.Chk_IN2_MarkON.Location = New System.Drawing.Point(3, 3)
        Me.Chk_IN2_MarkON.Name = "Chk_IN2_MarkON"
        Me.Chk_IN2_MarkON.Size = New System.Drawing.Size(37, 16)
        Me.Chk_IN2_MarkON.TabIndex = 2
        Me.Chk_IN2_MarkON.TabStop = True
        Me.Chk_IN2_MarkON.Tag = "1"
        Me.Chk_IN2_MarkON.Text = "On"
        Me.Chk_IN2_MarkON.UseVisualStyleBackColor = True
        '
        'Chk_IN2_MarkOFF
        '
        Me.Chk_IN2_MarkOFF.AutoSize = True
        Me.Chk_IN2_MarkOFF.Location = New System.Drawing.Point(45, 3)
        Me.Chk_IN2_MarkOFF.Name = "Chk_IN2_MarkOFF"
        Me.Chk_IN2_MarkOFF.Size = New System.Drawing.Size(39, 16)
        Me.Chk_IN2_MarkOFF.TabIndex = 1
        Me.Chk_IN2_MarkOFF.Tag = "0"
        Me.Chk_IN2_MarkOFF.Text = "Off"
        Me.Chk_IN2_MarkOFF.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Panel5)
        Me.GroupBox10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.White
        Me.GroupBox10.Location = New System.Drawing.Point(16, 295)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(113, 50)
        Me.GroupBox10.TabIndex = 10
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Tag = ""
        Me.GroupBox10.Text = "De-Jitter"
        Me.ToolTip20.SetToolTip(Me.GroupBox10, "Default=OFF")
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Chk_IN2_DJON)
        Me.Panel5.Controls.Add(Me.Chk_IN2_DJOFF)
        Me.Panel5.Location = New System.Drawing.Point(9, 18)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(93, 23)
        Me.Panel5.TabIndex = 2
        '
        'Chk_IN2_DJON
        '
        Me.Chk_IN2_DJON.AutoSize = True
        Me.Chk_IN2_DJON.Checked = True
        Me.Chk_IN2_DJON.Location = New System.Drawing.Point(3, 3)
        Me.Chk_IN2_DJON.Name = "Chk_IN2_DJON"
        Me.Chk_IN2_DJON.Size = New System.Drawing.Size(37, 16)
        Me.Chk_IN2_DJON.TabIndex = 2
        Me.Chk_IN2_DJON.TabStop = True
        Me.Chk_IN2_DJON.Tag = "1"
        Me.Chk_IN2_DJON.Text = "On"
        Me.Chk_IN2_DJON.UseVisualStyleBackColor = True
        '
        'Chk_IN2_DJOFF
        '
        Me.Chk_IN2_DJOFF.AutoSize = True
        Me.Chk_IN2_DJOFF.Location = New System.Drawing.Point(45, 3)
        Me.Chk_IN2_DJOFF.Name = "Chk_IN2_DJOFF"
        Me.Chk_IN2_DJOFF.Size = New System.Drawing.Size(39, 16)
        Me.Chk_IN2_DJOFF.TabIndex = 1
        Me.Chk_IN2_DJOFF.Tag = "0"
        Me.Chk_IN2_DJOFF.Text = "Off"
        Me.Chk_IN2_DJOFF.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Panel6)
        Me.GroupBox12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.Color.White
        Me.GroupBox12.Location = New System.Drawing.Point(17, 215)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(112, 50)
        Me.GroupBox12.TabIndex = 10
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Tag = ""
        Me.GroupBox12.Text = "PCR Change"
        Me.ToolTip19.SetToolTip(Me.GroupBox12, "Default=OFF")
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Chk_IN2_PCR_ChgON)
        Me.Panel6.Controls.Add(Me.Chk_IN2_PCR_ChgOFF)
        Me.Panel6.Location = New System.Drawing.Point(9, 18)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(93, 23)
        Me.Panel6.TabIndex = 2
        '
        'Chk_IN2_PCR_ChgON
        '
        Me.Chk_IN2_PCR_ChgON.AutoSize = True
        Me.Chk_IN2_PCR_ChgON.Checked = True
        Me.Chk_IN2_PCR_ChgON.Location = New System.Drawing.Point(3, 3)
        Me.Chk_IN2_PCR_ChgON.Name = "Chk_IN2_PCR_ChgON"
        Me.Chk_IN2_PCR_ChgON.Size = New System.Drawing.Size(37, 16)
        Me.Chk_IN2_PCR_ChgON.TabIndex = 2
        Me.Chk_IN2_PCR_ChgON.TabStop = True
        Me.Chk_IN2_PCR_ChgON.Tag = "1"
        Me.Chk_IN2_PCR_ChgON.Text = "On"
        Me.Chk_IN2_PCR_ChgON.UseVisualStyleBackColor = True
        '
        'Chk_IN2_PCR_ChgOFF
        '
        Me.Chk_IN2_PCR_ChgOFF.AutoSize = True
        Me.Chk_IN2_PCR_ChgOFF.Location = New System.Drawing.Point(45, 3)
        Me.Chk_IN2_PCR_ChgOFF.Name = "Chk_IN2_PCR_ChgOFF"
        Me.Chk_IN2_PCR_ChgOFF.Size = New System.Drawing.Size(39, 16)
        Me.Chk_IN2_PCR_ChgOFF.TabIndex = 1
        Me.Chk_IN2_PCR_ChgOFF.Tag = "0"
        Me.Chk_IN2_PCR_ChgOFF.Text = "Off"
        Me.Chk_IN2_PCR_ChgOFF.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Panel7)
        Me.GroupBox13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox13.ForeColor = System.Drawing.Color.White
        Me.GroupBox13.Location = New System.Drawing.Point(158, 27)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(113, 50)
        Me.GroupBox13.TabIndex = 11
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Tag = ""
        Me.GroupBox13.Text = "Delete Mode"
        Me.ToolTip13.SetToolTip(Me.GroupBox13, "Default=OFF")
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Chk_IN2_DelON)
        Me.Panel7.Controls.Add(Me.Chk_IN2_DelOFF)
        Me.Panel7.Location = New System.Drawing.Point(9, 18)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(93, 23)
        Me.Panel7.TabIndex = 2
        '
        'Chk_IN2_DelON
        '
        Me.Chk_IN2_DelON.AutoSize = True
        Me.Chk_IN2_DelON.Checked = True
        Me.Chk_IN2_DelON.Location = New System.Drawing.Point(3, 3)
        Me.Chk_IN2_DelON.Name = "Chk_IN2_DelON"
        Me.Chk_IN2_DelON.Size = New System.Drawing.Size(37, 16)
        Me.Chk_IN2_DelON.TabIndex = 2
        Me.Chk_IN2_DelON.TabStop = True
        Me.Chk_IN2_DelON.Tag = "1"
        Me.Chk_IN2_DelON.Text = "On"
        Me.Chk_IN2_DelON.UseVisualStyleBackColor = True
        '
        'Chk_IN2_DelOFF
        '
        Me.Chk_IN2_DelOFF.AutoSize = True
        Me.Chk_IN2_DelOFF.Location = New System.Drawing.Point(45, 3)
        Me.Chk_IN2_DelOFF.Name = "Chk_IN2_DelOFF"
        Me.Chk_IN2_DelOFF.Size = New System.Drawing.Size(39, 16)
        Me.Chk_IN2_DelOFF.TabIndex = 1
        Me.Chk_IN2_DelOFF.Tag = "0"
        Me.Chk_IN2_DelOFF.Text = "Off"
        Me.Chk_IN2_DelOFF.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(285, 395)
        Me.ShapeContainer1.TabIndex = 12
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 70
        Me.LineShape4.X2 = 70
        Me.LineShape4.Y1 = 255
        Me.LineShape4.Y2 = 277
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 70
        Me.LineShape3.X2 = 210
        Me.LineShape3.Y1 = 183
        Me.LineShape3.Y2 = 183
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 211
        Me.LineShape2.X2 = 211
        Me.LineShape2.Y1 = 167
        Me.LineShape2.Y2 = 183
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 70
        Me.LineShape1.X2 = 70
        Me.LineShape1.Y1 = 167
        Me.LineShape1.Y2 = 197
        '
        'Exp_Grp0
        '
        Me.Exp_Grp0.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Exp_Grp0.Controls.Add(Me.Btn_Exp_Cansel)
        Me.Exp_Grp0.Controls.Add(Me.GroupBox16)
        Me.Exp_Grp0.Controls.Add(Me.Btn_Exp_OK)
        Me.Exp_Grp0.Controls.Add(Me.Btn_Exp_Apply)
        Me.Exp_Grp0.Controls.Add(Me.GroupBox1)
        Me.Exp_Grp0.Controls.Add(Me.GroupBox6)
        Me.Exp_Grp0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Exp_Grp0.ForeColor = System.Drawing.Color.White
        Me.Exp_Grp0.Location = New System.Drawing.Point(12, 12)
        Me.Exp_Grp0.Name = "Exp_Grp0"
        Me.Exp_Grp0.Size = New System.Drawing.Size(620, 604)
        Me.Exp_Grp0.TabIndex = 13
        Me.Exp_Grp0.TabStop = False
        Me.Exp_Grp0.Text = "De-Jitter Setup"
        '
        'Btn_Exp_Cansel
        '
        Me.Btn_Exp_Cansel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Exp_Cansel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Exp_Cansel.Location = New System.Drawing.Point(537, 559)
        Me.Btn_Exp_Cansel.Name = "Btn_Exp_Cansel"
        Me.Btn_Exp_Cansel.Size = New System.Drawing.Size(66, 27)
        Me.Btn_Exp_Cansel.TabIndex = 14
        Me.Btn_Exp_Cansel.Text = "Cancel"
        Me.Btn_Exp_Cansel.UseVisualStyleBackColor = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.GroupBox5)
        Me.GroupBox16.Controls.Add(Me.GroupBox7)
        Me.GroupBox16.Controls.Add(Me.GroupBox35)
        Me.GroupBox16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox16.ForeColor = System.Drawing.Color.White
        Me.GroupBox16.Location = New System.Drawing.Point(15, 30)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(373, 83)
        Me.GroupBox16.TabIndex = 13
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Setting"
        '
        'Btn_Exp_OK
        '
        Me.Btn_Exp_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Exp_OK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Exp_OK.Location = New System.Drawing.Point(392, 559)
        Me.Btn_Exp_OK.Name = "Btn_Exp_OK"
        Me.Btn_Exp_OK.Size = New System.Drawing.Size(66, 27)
        Me.Btn_Exp_OK.TabIndex = 16
        Me.Btn_Exp_OK.Text = "OK"
        Me.Btn_Exp_OK.UseVisualStyleBackColor = False
        '
        'Btn_Exp_Apply
        '
        Me.Btn_Exp_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Exp_Apply.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Exp_Apply.Location = New System.Drawing.Point(464, 559)
        Me.Btn_Exp_Apply.Name = "Btn_Exp_Apply"
        Me.Btn_Exp_Apply.Size = New System.Drawing.Size(66, 27)
        Me.Btn_Exp_Apply.TabIndex = 15
        Me.Btn_Exp_Apply.Text = "Apply"
        Me.Btn_Exp_Apply.UseVisualStyleBackColor = False
        '
        'Poling_Timer
        '
        Me.Poling_Timer.Enabled = True
        Me.Poling_Timer.Interval = 20
        '
        'FrmExpert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(645, 631)
        Me.Controls.Add(Me.Exp_Grp0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmExpert"
        Me.Text = "Expert Setup"
        Me.TopMost = True
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Grp_IN1_Del_Tresh.ResumeLayout(False)
        Me.Grp_IN1_Del_Tresh.PerformLayout()
        Me.Grp_IN1_Mark_Tresh.ResumeLayout(False)
        Me.Grp_IN1_Mark_Tresh.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.Grp_IN1_Del_PID.ResumeLayout(False)
        Me.Grp_IN1_Mark_PID.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.Grp_IN2_Del_Tresh.ResumeLayout(False)
        Me.Grp_IN2_Del_Tresh.PerformLayout()
        Me.Grp_IN2_Mark_Tresh.ResumeLayout(False)
        Me.Grp_IN2_Mark_Tresh.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.Grp_IN2_Del_PID.ResumeLayout(False)
        Me.Grp_IN2_Mark_PID.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Exp_Grp0.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_DJ_Fil As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Chk_IN1_DJON As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_IN1_DJOFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Chk_IN1_PCR_ChgON As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_IN1_PCR_ChgOFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Chk_IN1_MarkON As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_IN1_MarkOFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Chk_IN1_DelON As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_IN1_DelOFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_MarkPID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_DelPID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Chk_IN2_MarkON As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_IN2_MarkOFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Chk_IN2_DJON As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_IN2_DJOFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Chk_IN2_PCR_ChgON As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_IN2_PCR_ChgOFF As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Chk_IN2_DelON As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_IN2_DelOFF As System.Windows.Forms.RadioButton
    Friend WithEvents Exp_Grp0 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_Exp_Cansel As System.Windows.Forms.Button
    Friend WithEvents Btn_Exp_OK As System.Windows.Forms.Button
    Friend WithEvents Btn_Exp_Apply As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Grp_IN1_Mark_PID As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_IN1_DJ_Fil As System.Windows.Forms.Label
    Friend WithEvents Grp_IN1_Del_PID As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_IN1_DelPID As System.Windows.Forms.Label
    Friend WithEvents Lbl_IN1_MarkPID As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_IN2_DJ_Fil As System.Windows.Forms.Label
    Friend WithEvents Grp_IN2_Del_PID As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_IN2_DelPID As System.Windows.Forms.Label
    Friend WithEvents Grp_IN2_Mark_PID As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_IN2_MarkPID As System.Windows.Forms.Label
    Friend WithEvents Poling_Timer As System.Windows.Forms.Timer
    Friend WithEvents Lbl_IN1_Before_Rate As System.Windows.Forms.Label
    Friend WithEvents Lbl_IN1_After_Rate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Detail_Name3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_IN2_After_Rate As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_IN2_Before_Rate As System.Windows.Forms.Label
    Friend WithEvents Lbl_Detail_Name4 As System.Windows.Forms.Label
    Friend WithEvents Grp_IN1_Mark_Tresh As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_IN1_Mark_CntStatus As System.Windows.Forms.Label
    Friend WithEvents Txt_IN1_Mark_CntThrsh As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Led_IN1_Mark_Count As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents Btn_IN1_CntReset As System.Windows.Forms.Button
    Friend WithEvents Grp_IN1_Del_Tresh As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_IN1_Del_CntStatus As System.Windows.Forms.Label
    Friend WithEvents Txt_IN1_Del_CntThrsh As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Led_IN1_Del_Count As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents Btn_IN2_CntReset As System.Windows.Forms.Button
    Friend WithEvents Grp_IN2_Del_Tresh As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_IN2_Del_CntStatus As System.Windows.Forms.Label
    Friend WithEvents Txt_IN2_Del_CntThrsh As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer6 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Led_IN2_Del_Count As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents Grp_IN2_Mark_Tresh As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_IN2_Mark_CntStatus As System.Windows.Forms.Label
    Friend WithEvents Txt_IN2_Mark_CntThrsh As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer5 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Led_IN2_Mark_Count As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_IN1_MARKER_NoDet As System.Windows.Forms.Label
    Friend WithEvents Lbl_IN2_MARKER_NoDet As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip3 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip5 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip6 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip4 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip7 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip9 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip8 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip10 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip12 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip11 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip13 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip14 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip15 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip16 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip17 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip18 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip19 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip20 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip21 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip22 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip23 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip26 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip25 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip24 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip27 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTip28 As System.Windows.Forms.ToolTip
End Class
