<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSNMP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSNMP))
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Txt_Trap1 = New System.Windows.Forms.TextBox
        Me.Chk_Trap1 = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Txt_Trap2 = New System.Windows.Forms.TextBox
        Me.Chk_Trap2 = New System.Windows.Forms.CheckBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Txt_Trap3 = New System.Windows.Forms.TextBox
        Me.Chk_Trap3 = New System.Windows.Forms.CheckBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Txt_Trap4 = New System.Windows.Forms.TextBox
        Me.Chk_Trap4 = New System.Windows.Forms.CheckBox
        Me.SNMP_Grp1 = New System.Windows.Forms.GroupBox
        Me.SNMP_Grp2 = New System.Windows.Forms.GroupBox
        Me.Txt_SNMP_CommName = New System.Windows.Forms.TextBox
        Me.Btn_SNMP_Cancel = New System.Windows.Forms.Button
        Me.Btn_SNMP_Apply = New System.Windows.Forms.Button
        Me.Btn_SNMP_OK = New System.Windows.Forms.Button
        Me.SNMP_Grp0 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ALL_Check = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP1_Bit4 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP1_Bit2 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP1_Bit5 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP4_Bit0 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP3_Bit6 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP4_Bit1 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP5_Bit7 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP5_Bit6 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP5_Bit5 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP5_Bit4 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP6_Bit2 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP6_Bit1 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP6_Bit0 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP5_Bit3 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP5_Bit2 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP3_Bit1 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP5_Bit1 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP4_Bit5 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP3_Bit5 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP2_Bit5 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP2_Bit1 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP2_Bit7 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP4_Bit7 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP4_Bit3 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP3_Bit3 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP2_Bit3 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP1_Bit7 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP3_Bit0 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP5_Bit0 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP4_Bit4 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP3_Bit4 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP2_Bit6 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP4_Bit6 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP4_Bit2 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP2_Bit4 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP3_Bit2 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP2_Bit2 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP2_Bit0 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP1_Bit6 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP3_Bit7 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP1_Bit3 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP1_Bit1 = New System.Windows.Forms.CheckBox
        Me.Chk_SNMP1_Bit0 = New System.Windows.Forms.CheckBox
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.SNMP_Grp3 = New System.Windows.Forms.Panel
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.SNMP_Grp1.SuspendLayout()
        Me.SNMP_Grp2.SuspendLayout()
        Me.SNMP_Grp0.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SNMP_Grp3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Txt_Trap1)
        Me.GroupBox8.Controls.Add(Me.Chk_Trap1)
        Me.GroupBox8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(15, 18)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(256, 50)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Trap IP (1)"
        '
        'Txt_Trap1
        '
        Me.Txt_Trap1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Trap1.ForeColor = System.Drawing.Color.White
        Me.Txt_Trap1.Location = New System.Drawing.Point(115, 17)
        Me.Txt_Trap1.MaxLength = 15
        Me.Txt_Trap1.Name = "Txt_Trap1"
        Me.Txt_Trap1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Trap1.Size = New System.Drawing.Size(119, 20)
        Me.Txt_Trap1.TabIndex = 3
        Me.Txt_Trap1.TabStop = False
        Me.Txt_Trap1.Text = "192.168.130.026"
        Me.Txt_Trap1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Trap1.WordWrap = False
        '
        'Chk_Trap1
        '
        Me.Chk_Trap1.AutoSize = True
        Me.Chk_Trap1.ForeColor = System.Drawing.Color.White
        Me.Chk_Trap1.Location = New System.Drawing.Point(17, 20)
        Me.Chk_Trap1.Name = "Chk_Trap1"
        Me.Chk_Trap1.Size = New System.Drawing.Size(92, 16)
        Me.Chk_Trap1.TabIndex = 4
        Me.Chk_Trap1.Text = "   IP Address"
        Me.Chk_Trap1.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Txt_Trap2)
        Me.GroupBox9.Controls.Add(Me.Chk_Trap2)
        Me.GroupBox9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.Color.White
        Me.GroupBox9.Location = New System.Drawing.Point(15, 75)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(256, 50)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Trap IP (2)"
        '
        'Txt_Trap2
        '
        Me.Txt_Trap2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Trap2.ForeColor = System.Drawing.Color.White
        Me.Txt_Trap2.Location = New System.Drawing.Point(115, 20)
        Me.Txt_Trap2.MaxLength = 15
        Me.Txt_Trap2.Name = "Txt_Trap2"
        Me.Txt_Trap2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Trap2.Size = New System.Drawing.Size(119, 20)
        Me.Txt_Trap2.TabIndex = 3
        Me.Txt_Trap2.TabStop = False
        Me.Txt_Trap2.Text = "192.168.130.026"
        Me.Txt_Trap2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Trap2.WordWrap = False
        '
        'Chk_Trap2
        '
        Me.Chk_Trap2.AutoSize = True
        Me.Chk_Trap2.ForeColor = System.Drawing.Color.White
        Me.Chk_Trap2.Location = New System.Drawing.Point(17, 23)
        Me.Chk_Trap2.Name = "Chk_Trap2"
        Me.Chk_Trap2.Size = New System.Drawing.Size(92, 16)
        Me.Chk_Trap2.TabIndex = 4
        Me.Chk_Trap2.Text = "   IP Address"
        Me.Chk_Trap2.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Txt_Trap3)
        Me.GroupBox10.Controls.Add(Me.Chk_Trap3)
        Me.GroupBox10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox10.ForeColor = System.Drawing.Color.White
        Me.GroupBox10.Location = New System.Drawing.Point(15, 131)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(256, 50)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Trap IP (3)"
        '
        'Txt_Trap3
        '
        Me.Txt_Trap3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Trap3.ForeColor = System.Drawing.Color.White
        Me.Txt_Trap3.Location = New System.Drawing.Point(115, 20)
        Me.Txt_Trap3.MaxLength = 15
        Me.Txt_Trap3.Name = "Txt_Trap3"
        Me.Txt_Trap3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Trap3.Size = New System.Drawing.Size(119, 20)
        Me.Txt_Trap3.TabIndex = 3
        Me.Txt_Trap3.TabStop = False
        Me.Txt_Trap3.Text = "192.168.130.026"
        Me.Txt_Trap3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Trap3.WordWrap = False
        '
        'Chk_Trap3
        '
        Me.Chk_Trap3.AutoSize = True
        Me.Chk_Trap3.ForeColor = System.Drawing.Color.White
        Me.Chk_Trap3.Location = New System.Drawing.Point(17, 23)
        Me.Chk_Trap3.Name = "Chk_Trap3"
        Me.Chk_Trap3.Size = New System.Drawing.Size(92, 16)
        Me.Chk_Trap3.TabIndex = 4
        Me.Chk_Trap3.Text = "   IP Address"
        Me.Chk_Trap3.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Txt_Trap4)
        Me.GroupBox11.Controls.Add(Me.Chk_Trap4)
        Me.GroupBox11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox11.ForeColor = System.Drawing.Color.White
        Me.GroupBox11.Location = New System.Drawing.Point(15, 187)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(256, 50)
        Me.GroupBox11.TabIndex = 5
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Trap IP (4)"
        '
        'Txt_Trap4
        '
        Me.Txt_Trap4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_Trap4.ForeColor = System.Drawing.Color.White
        Me.Txt_Trap4.Location = New System.Drawing.Point(115, 20)
        Me.Txt_Trap4.MaxLength = 15
        Me.Txt_Trap4.Name = "Txt_Trap4"
        Me.Txt_Trap4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Trap4.Size = New System.Drawing.Size(119, 20)
        Me.Txt_Trap4.TabIndex = 3
        Me.Txt_Trap4.TabStop = False
        Me.Txt_Trap4.Text = "192.168.130.026"
        Me.Txt_Trap4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Trap4.WordWrap = False
        '
        'Chk_Trap4
        '
        Me.Chk_Trap4.AutoSize = True
        Me.Chk_Trap4.ForeColor = System.Drawing.Color.White
        Me.Chk_Trap4.Location = New System.Drawing.Point(17, 23)
        Me.Chk_Trap4.Name = "Chk_Trap4"
        Me.Chk_Trap4.Size = New System.Drawing.Size(92, 16)
        Me.Chk_Trap4.TabIndex = 4
        Me.Chk_Trap4.Text = "   IP Address"
        Me.Chk_Trap4.UseVisualStyleBackColor = True
        '
        'SNMP_Grp1
        '
        Me.SNMP_Grp1.Controls.Add(Me.GroupBox8)
        Me.SNMP_Grp1.Controls.Add(Me.GroupBox11)
        Me.SNMP_Grp1.Controls.Add(Me.GroupBox9)
        Me.SNMP_Grp1.Controls.Add(Me.GroupBox10)
        Me.SNMP_Grp1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SNMP_Grp1.ForeColor = System.Drawing.Color.White
        Me.SNMP_Grp1.Location = New System.Drawing.Point(491, 12)
        Me.SNMP_Grp1.Name = "SNMP_Grp1"
        Me.SNMP_Grp1.Size = New System.Drawing.Size(287, 251)
        Me.SNMP_Grp1.TabIndex = 6
        Me.SNMP_Grp1.TabStop = False
        Me.SNMP_Grp1.Text = "SNMP Trap IP Setting"
        '
        'SNMP_Grp2
        '
        Me.SNMP_Grp2.Controls.Add(Me.Txt_SNMP_CommName)
        Me.SNMP_Grp2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SNMP_Grp2.ForeColor = System.Drawing.Color.White
        Me.SNMP_Grp2.Location = New System.Drawing.Point(491, 269)
        Me.SNMP_Grp2.Name = "SNMP_Grp2"
        Me.SNMP_Grp2.Size = New System.Drawing.Size(287, 63)
        Me.SNMP_Grp2.TabIndex = 7
        Me.SNMP_Grp2.TabStop = False
        Me.SNMP_Grp2.Text = "SNMP Trap CommunityName"
        '
        'Txt_SNMP_CommName
        '
        Me.Txt_SNMP_CommName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_SNMP_CommName.ForeColor = System.Drawing.Color.White
        Me.Txt_SNMP_CommName.Location = New System.Drawing.Point(15, 22)
        Me.Txt_SNMP_CommName.Name = "Txt_SNMP_CommName"
        Me.Txt_SNMP_CommName.Size = New System.Drawing.Size(256, 20)
        Me.Txt_SNMP_CommName.TabIndex = 8
        Me.Txt_SNMP_CommName.TabStop = False
        Me.Txt_SNMP_CommName.Text = "Public"
        Me.Txt_SNMP_CommName.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_SNMP_Cancel
        '
        Me.Btn_SNMP_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_SNMP_Cancel.ForeColor = System.Drawing.Color.White
        Me.Btn_SNMP_Cancel.Location = New System.Drawing.Point(144, 0)
        Me.Btn_SNMP_Cancel.Name = "Btn_SNMP_Cancel"
        Me.Btn_SNMP_Cancel.Size = New System.Drawing.Size(66, 27)
        Me.Btn_SNMP_Cancel.TabIndex = 8
        Me.Btn_SNMP_Cancel.Text = "Cancel"
        Me.Btn_SNMP_Cancel.UseVisualStyleBackColor = False
        '
        'Btn_SNMP_Apply
        '
        Me.Btn_SNMP_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_SNMP_Apply.ForeColor = System.Drawing.Color.White
        Me.Btn_SNMP_Apply.Location = New System.Drawing.Point(73, 0)
        Me.Btn_SNMP_Apply.Name = "Btn_SNMP_Apply"
        Me.Btn_SNMP_Apply.Size = New System.Drawing.Size(66, 27)
        Me.Btn_SNMP_Apply.TabIndex = 9
        Me.Btn_SNMP_Apply.Text = "Apply"
        Me.Btn_SNMP_Apply.UseVisualStyleBackColor = False
        '
        'Btn_SNMP_OK
        '
        Me.Btn_SNMP_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_SNMP_OK.ForeColor = System.Drawing.Color.White
        Me.Btn_SNMP_OK.Location = New System.Drawing.Point(0, 0)
        Me.Btn_SNMP_OK.Name = "Btn_SNMP_OK"
        Me.Btn_SNMP_OK.Size = New System.Drawing.Size(66, 27)
        Me.Btn_SNMP_OK.TabIndex = 10
        Me.Btn_SNMP_OK.Text = "OK"
        Me.Btn_SNMP_OK.UseVisualStyleBackColor = False
        '
        'SNMP_Grp0
        '
        Me.SNMP_Grp0.Controls.Add(Me.GroupBox1)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP1_Bit4)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP1_Bit2)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP1_Bit5)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP4_Bit0)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP3_Bit6)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP4_Bit1)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP5_Bit7)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP5_Bit6)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP5_Bit5)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP5_Bit4)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP6_Bit2)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP6_Bit1)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP6_Bit0)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP5_Bit3)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP5_Bit2)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP3_Bit1)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP5_Bit1)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP4_Bit5)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP3_Bit5)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP2_Bit5)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP2_Bit1)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP2_Bit7)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP4_Bit7)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP4_Bit3)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP3_Bit3)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP2_Bit3)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP1_Bit7)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP3_Bit0)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP5_Bit0)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP4_Bit4)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP3_Bit4)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP2_Bit6)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP4_Bit6)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP4_Bit2)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP2_Bit4)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP3_Bit2)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP2_Bit2)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP2_Bit0)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP1_Bit6)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP3_Bit7)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP1_Bit3)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP1_Bit1)
        Me.SNMP_Grp0.Controls.Add(Me.Chk_SNMP1_Bit0)
        Me.SNMP_Grp0.Controls.Add(Me.ShapeContainer1)
        Me.SNMP_Grp0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SNMP_Grp0.ForeColor = System.Drawing.Color.White
        Me.SNMP_Grp0.Location = New System.Drawing.Point(12, 12)
        Me.SNMP_Grp0.Name = "SNMP_Grp0"
        Me.SNMP_Grp0.Size = New System.Drawing.Size(473, 459)
        Me.SNMP_Grp0.TabIndex = 11
        Me.SNMP_Grp0.TabStop = False
        Me.SNMP_Grp0.Text = "SNMP Trap Event"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ALL_Check)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(326, 397)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(124, 46)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Check ALL"
        '
        'ALL_Check
        '
        Me.ALL_Check.AutoSize = True
        Me.ALL_Check.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ALL_Check.ForeColor = System.Drawing.Color.White
        Me.ALL_Check.Location = New System.Drawing.Point(15, 18)
        Me.ALL_Check.Name = "ALL_Check"
        Me.ALL_Check.Size = New System.Drawing.Size(58, 16)
        Me.ALL_Check.TabIndex = 0
        Me.ALL_Check.Text = "All Off"
        Me.ALL_Check.UseVisualStyleBackColor = True
        '
        'Chk_SNMP1_Bit4
        '
        Me.Chk_SNMP1_Bit4.AutoSize = True
        Me.Chk_SNMP1_Bit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP1_Bit4.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP1_Bit4.Location = New System.Drawing.Point(174, 117)
        Me.Chk_SNMP1_Bit4.Name = "Chk_SNMP1_Bit4"
        Me.Chk_SNMP1_Bit4.Size = New System.Drawing.Size(119, 16)
        Me.Chk_SNMP1_Bit4.TabIndex = 0
        Me.Chk_SNMP1_Bit4.Text = "In2-ErrorStatusNG"
        Me.Chk_SNMP1_Bit4.UseVisualStyleBackColor = True
        '
        'Chk_SNMP1_Bit2
        '
        Me.Chk_SNMP1_Bit2.AutoSize = True
        Me.Chk_SNMP1_Bit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP1_Bit2.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP1_Bit2.Location = New System.Drawing.Point(25, 118)
        Me.Chk_SNMP1_Bit2.Name = "Chk_SNMP1_Bit2"
        Me.Chk_SNMP1_Bit2.Size = New System.Drawing.Size(119, 16)
        Me.Chk_SNMP1_Bit2.TabIndex = 0
        Me.Chk_SNMP1_Bit2.Text = "In1-ErrorStatusNG"
        Me.Chk_SNMP1_Bit2.UseVisualStyleBackColor = True
        '
        'Chk_SNMP1_Bit5
        '
        Me.Chk_SNMP1_Bit5.AutoSize = True
        Me.Chk_SNMP1_Bit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP1_Bit5.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP1_Bit5.Location = New System.Drawing.Point(174, 95)
        Me.Chk_SNMP1_Bit5.Name = "Chk_SNMP1_Bit5"
        Me.Chk_SNMP1_Bit5.Size = New System.Drawing.Size(118, 16)
        Me.Chk_SNMP1_Bit5.TabIndex = 0
        Me.Chk_SNMP1_Bit5.Text = "In2-ErrorStatusOK"
        Me.Chk_SNMP1_Bit5.UseVisualStyleBackColor = True
        '
        'Chk_SNMP4_Bit0
        '
        Me.Chk_SNMP4_Bit0.AutoSize = True
        Me.Chk_SNMP4_Bit0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP4_Bit0.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP4_Bit0.Location = New System.Drawing.Point(174, 162)
        Me.Chk_SNMP4_Bit0.Name = "Chk_SNMP4_Bit0"
        Me.Chk_SNMP4_Bit0.Size = New System.Drawing.Size(95, 16)
        Me.Chk_SNMP4_Bit0.TabIndex = 0
        Me.Chk_SNMP4_Bit0.Text = "In2-DetectNG"
        Me.Chk_SNMP4_Bit0.UseVisualStyleBackColor = True
        '
        'Chk_SNMP3_Bit6
        '
        Me.Chk_SNMP3_Bit6.AutoSize = True
        Me.Chk_SNMP3_Bit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP3_Bit6.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP3_Bit6.Location = New System.Drawing.Point(25, 162)
        Me.Chk_SNMP3_Bit6.Name = "Chk_SNMP3_Bit6"
        Me.Chk_SNMP3_Bit6.Size = New System.Drawing.Size(95, 16)
        Me.Chk_SNMP3_Bit6.TabIndex = 0
        Me.Chk_SNMP3_Bit6.Text = "In1-DetectNG"
        Me.Chk_SNMP3_Bit6.UseVisualStyleBackColor = True
        '
        'Chk_SNMP4_Bit1
        '
        Me.Chk_SNMP4_Bit1.AutoSize = True
        Me.Chk_SNMP4_Bit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP4_Bit1.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP4_Bit1.Location = New System.Drawing.Point(174, 140)
        Me.Chk_SNMP4_Bit1.Name = "Chk_SNMP4_Bit1"
        Me.Chk_SNMP4_Bit1.Size = New System.Drawing.Size(94, 16)
        Me.Chk_SNMP4_Bit1.TabIndex = 0
        Me.Chk_SNMP4_Bit1.Text = "In2-DetectOK"
        Me.Chk_SNMP4_Bit1.UseVisualStyleBackColor = True
        '
        'Chk_SNMP5_Bit7
        '
        Me.Chk_SNMP5_Bit7.AutoSize = True
        Me.Chk_SNMP5_Bit7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP5_Bit7.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP5_Bit7.Location = New System.Drawing.Point(174, 30)
        Me.Chk_SNMP5_Bit7.Name = "Chk_SNMP5_Bit7"
        Me.Chk_SNMP5_Bit7.Size = New System.Drawing.Size(115, 16)
        Me.Chk_SNMP5_Bit7.TabIndex = 0
        Me.Chk_SNMP5_Bit7.Text = "Power2-StatusOK"
        Me.Chk_SNMP5_Bit7.UseVisualStyleBackColor = True
        '
        'Chk_SNMP5_Bit6
        '
        Me.Chk_SNMP5_Bit6.AutoSize = True
        Me.Chk_SNMP5_Bit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP5_Bit6.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP5_Bit6.Location = New System.Drawing.Point(174, 52)
        Me.Chk_SNMP5_Bit6.Name = "Chk_SNMP5_Bit6"
        Me.Chk_SNMP5_Bit6.Size = New System.Drawing.Size(116, 16)
        Me.Chk_SNMP5_Bit6.TabIndex = 0
        Me.Chk_SNMP5_Bit6.Text = "Power2-StatusNG"
        Me.Chk_SNMP5_Bit6.UseVisualStyleBackColor = True
        '
        'Chk_SNMP5_Bit5
        '
        Me.Chk_SNMP5_Bit5.AutoSize = True
        Me.Chk_SNMP5_Bit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP5_Bit5.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP5_Bit5.Location = New System.Drawing.Point(25, 30)
        Me.Chk_SNMP5_Bit5.Name = "Chk_SNMP5_Bit5"
        Me.Chk_SNMP5_Bit5.Size = New System.Drawing.Size(115, 16)
        Me.Chk_SNMP5_Bit5.TabIndex = 0
        Me.Chk_SNMP5_Bit5.Text = "Power1-StatusOK"
        Me.Chk_SNMP5_Bit5.UseVisualStyleBackColor = True
        '
        'Chk_SNMP5_Bit4
        '
        Me.Chk_SNMP5_Bit4.AutoSize = True
        Me.Chk_SNMP5_Bit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP5_Bit4.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP5_Bit4.Location = New System.Drawing.Point(25, 52)
        Me.Chk_SNMP5_Bit4.Name = "Chk_SNMP5_Bit4"
        Me.Chk_SNMP5_Bit4.Size = New System.Drawing.Size(116, 16)
        Me.Chk_SNMP5_Bit4.TabIndex = 0
        Me.Chk_SNMP5_Bit4.Text = "Power1-StatusNG"
        Me.Chk_SNMP5_Bit4.UseVisualStyleBackColor = True
        '
        'Chk_SNMP6_Bit2
        '
        Me.Chk_SNMP6_Bit2.AutoSize = True
        Me.Chk_SNMP6_Bit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP6_Bit2.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP6_Bit2.Location = New System.Drawing.Point(323, 73)
        Me.Chk_SNMP6_Bit2.Name = "Chk_SNMP6_Bit2"
        Me.Chk_SNMP6_Bit2.Size = New System.Drawing.Size(111, 16)
        Me.Chk_SNMP6_Bit2.TabIndex = 0
        Me.Chk_SNMP6_Bit2.Text = "Log-Out_LogStop"
        Me.Chk_SNMP6_Bit2.UseVisualStyleBackColor = True
        '
        'Chk_SNMP6_Bit1
        '
        Me.Chk_SNMP6_Bit1.AutoSize = True
        Me.Chk_SNMP6_Bit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP6_Bit1.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP6_Bit1.Location = New System.Drawing.Point(323, 51)
        Me.Chk_SNMP6_Bit1.Name = "Chk_SNMP6_Bit1"
        Me.Chk_SNMP6_Bit1.Size = New System.Drawing.Size(108, 16)
        Me.Chk_SNMP6_Bit1.TabIndex = 0
        Me.Chk_SNMP6_Bit1.Text = "Log-In2_LogStop"
        Me.Chk_SNMP6_Bit1.UseVisualStyleBackColor = True
        '
        'Chk_SNMP6_Bit0
        '
        Me.Chk_SNMP6_Bit0.AutoSize = True
        Me.Chk_SNMP6_Bit0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP6_Bit0.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP6_Bit0.Location = New System.Drawing.Point(323, 30)
        Me.Chk_SNMP6_Bit0.Name = "Chk_SNMP6_Bit0"
        Me.Chk_SNMP6_Bit0.Size = New System.Drawing.Size(108, 16)
        Me.Chk_SNMP6_Bit0.TabIndex = 0
        Me.Chk_SNMP6_Bit0.Text = "Log-In1_LogStop"
        Me.Chk_SNMP6_Bit0.UseVisualStyleBackColor = True
        '
        'Chk_SNMP5_Bit3
        '
        Me.Chk_SNMP5_Bit3.AutoSize = True
        Me.Chk_SNMP5_Bit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP5_Bit3.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP5_Bit3.Location = New System.Drawing.Point(323, 117)
        Me.Chk_SNMP5_Bit3.Name = "Chk_SNMP5_Bit3"
        Me.Chk_SNMP5_Bit3.Size = New System.Drawing.Size(122, 16)
        Me.Chk_SNMP5_Bit3.TabIndex = 0
        Me.Chk_SNMP5_Bit3.Text = "Out-ErrorStatusNG"
        Me.Chk_SNMP5_Bit3.UseVisualStyleBackColor = True
        '
        'Chk_SNMP5_Bit2
        '
        Me.Chk_SNMP5_Bit2.AutoSize = True
        Me.Chk_SNMP5_Bit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP5_Bit2.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP5_Bit2.Location = New System.Drawing.Point(323, 95)
        Me.Chk_SNMP5_Bit2.Name = "Chk_SNMP5_Bit2"
        Me.Chk_SNMP5_Bit2.Size = New System.Drawing.Size(121, 16)
        Me.Chk_SNMP5_Bit2.TabIndex = 0
        Me.Chk_SNMP5_Bit2.Text = "Out-ErrorStatusOK"
        Me.Chk_SNMP5_Bit2.UseVisualStyleBackColor = True
        '
        'Chk_SNMP3_Bit1
        '
        Me.Chk_SNMP3_Bit1.AutoSize = True
        Me.Chk_SNMP3_Bit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP3_Bit1.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP3_Bit1.Location = New System.Drawing.Point(174, 338)
        Me.Chk_SNMP3_Bit1.Name = "Chk_SNMP3_Bit1"
        Me.Chk_SNMP3_Bit1.Size = New System.Drawing.Size(91, 16)
        Me.Chk_SNMP3_Bit1.TabIndex = 0
        Me.Chk_SNMP3_Bit1.Text = "In-TS_ErrEnd"
        Me.Chk_SNMP3_Bit1.UseVisualStyleBackColor = True
        '
        'Chk_SNMP5_Bit1
        '
        Me.Chk_SNMP5_Bit1.AutoSize = True
        Me.Chk_SNMP5_Bit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP5_Bit1.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP5_Bit1.Location = New System.Drawing.Point(174, 427)
        Me.Chk_SNMP5_Bit1.Name = "Chk_SNMP5_Bit1"
        Me.Chk_SNMP5_Bit1.Size = New System.Drawing.Size(101, 16)
        Me.Chk_SNMP5_Bit1.TabIndex = 0
        Me.Chk_SNMP5_Bit1.Text = "In2-PID_ErrEnd"
        Me.Chk_SNMP5_Bit1.UseVisualStyleBackColor = True
        '
        'Chk_SNMP4_Bit5
        '
        Me.Chk_SNMP4_Bit5.AutoSize = True
        Me.Chk_SNMP4_Bit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP4_Bit5.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP4_Bit5.Location = New System.Drawing.Point(174, 383)
        Me.Chk_SNMP4_Bit5.Name = "Chk_SNMP4_Bit5"
        Me.Chk_SNMP4_Bit5.Size = New System.Drawing.Size(111, 16)
        Me.Chk_SNMP4_Bit5.TabIndex = 0
        Me.Chk_SNMP4_Bit5.Text = "In2-NULL_ErrEnd"
        Me.Chk_SNMP4_Bit5.UseVisualStyleBackColor = True
        '
        'Chk_SNMP3_Bit5
        '
        Me.Chk_SNMP3_Bit5.AutoSize = True
        Me.Chk_SNMP3_Bit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP3_Bit5.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP3_Bit5.Location = New System.Drawing.Point(174, 294)
        Me.Chk_SNMP3_Bit5.Name = "Chk_SNMP3_Bit5"
        Me.Chk_SNMP3_Bit5.Size = New System.Drawing.Size(99, 16)
        Me.Chk_SNMP3_Bit5.TabIndex = 0
        Me.Chk_SNMP3_Bit5.Text = "In2-CC_ErrEnd"
        Me.Chk_SNMP3_Bit5.UseVisualStyleBackColor = True
        '
        'Chk_SNMP2_Bit5
        '
        Me.Chk_SNMP2_Bit5.AutoSize = True
        Me.Chk_SNMP2_Bit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP2_Bit5.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP2_Bit5.Location = New System.Drawing.Point(174, 250)
        Me.Chk_SNMP2_Bit5.Name = "Chk_SNMP2_Bit5"
        Me.Chk_SNMP2_Bit5.Size = New System.Drawing.Size(113, 16)
        Me.Chk_SNMP2_Bit5.TabIndex = 0
        Me.Chk_SNMP2_Bit5.Text = "In2-SyncLossEnd"
        Me.Chk_SNMP2_Bit5.UseVisualStyleBackColor = True
        '
        'Chk_SNMP2_Bit1
        '
        Me.Chk_SNMP2_Bit1.AutoSize = True
        Me.Chk_SNMP2_Bit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP2_Bit1.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP2_Bit1.Location = New System.Drawing.Point(174, 206)
        Me.Chk_SNMP2_Bit1.Name = "Chk_SNMP2_Bit1"
        Me.Chk_SNMP2_Bit1.Size = New System.Drawing.Size(123, 16)
        Me.Chk_SNMP2_Bit1.TabIndex = 0
        Me.Chk_SNMP2_Bit1.Text = "In2-PacketLossEnd"
        Me.Chk_SNMP2_Bit1.UseVisualStyleBackColor = True
        '
        'Chk_SNMP2_Bit7
        '
        Me.Chk_SNMP2_Bit7.AutoSize = True
        Me.Chk_SNMP2_Bit7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP2_Bit7.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP2_Bit7.Location = New System.Drawing.Point(25, 338)
        Me.Chk_SNMP2_Bit7.Name = "Chk_SNMP2_Bit7"
        Me.Chk_SNMP2_Bit7.Size = New System.Drawing.Size(97, 16)
        Me.Chk_SNMP2_Bit7.TabIndex = 0
        Me.Chk_SNMP2_Bit7.Text = "In1-TS_ErrEnd"
        Me.Chk_SNMP2_Bit7.UseVisualStyleBackColor = True
        '
        'Chk_SNMP4_Bit7
        '
        Me.Chk_SNMP4_Bit7.AutoSize = True
        Me.Chk_SNMP4_Bit7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP4_Bit7.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP4_Bit7.Location = New System.Drawing.Point(25, 427)
        Me.Chk_SNMP4_Bit7.Name = "Chk_SNMP4_Bit7"
        Me.Chk_SNMP4_Bit7.Size = New System.Drawing.Size(101, 16)
        Me.Chk_SNMP4_Bit7.TabIndex = 0
        Me.Chk_SNMP4_Bit7.Text = "In1-PID_ErrEnd"
        Me.Chk_SNMP4_Bit7.UseVisualStyleBackColor = True
        '
        'Chk_SNMP4_Bit3
        '
        Me.Chk_SNMP4_Bit3.AutoSize = True
        Me.Chk_SNMP4_Bit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP4_Bit3.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP4_Bit3.Location = New System.Drawing.Point(25, 383)
        Me.Chk_SNMP4_Bit3.Name = "Chk_SNMP4_Bit3"
        Me.Chk_SNMP4_Bit3.Size = New System.Drawing.Size(111, 16)
        Me.Chk_SNMP4_Bit3.TabIndex = 0
        Me.Chk_SNMP4_Bit3.Text = "In1-NULL_ErrEnd"
        Me.Chk_SNMP4_Bit3.UseVisualStyleBackColor = True
        '
        'Chk_SNMP3_Bit3
        '
        Me.Chk_SNMP3_Bit3.AutoSize = True
        Me.Chk_SNMP3_Bit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP3_Bit3.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP3_Bit3.Location = New System.Drawing.Point(25, 294)
        Me.Chk_SNMP3_Bit3.Name = "Chk_SNMP3_Bit3"
        Me.Chk_SNMP3_Bit3.Size = New System.Drawing.Size(99, 16)
        Me.Chk_SNMP3_Bit3.TabIndex = 0
        Me.Chk_SNMP3_Bit3.Text = "In1-CC_ErrEnd"
        Me.Chk_SNMP3_Bit3.UseVisualStyleBackColor = True
        '
        'Chk_SNMP2_Bit3
        '
        Me.Chk_SNMP2_Bit3.AutoSize = True
        Me.Chk_SNMP2_Bit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP2_Bit3.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP2_Bit3.Location = New System.Drawing.Point(25, 250)
        Me.Chk_SNMP2_Bit3.Name = "Chk_SNMP2_Bit3"
        Me.Chk_SNMP2_Bit3.Size = New System.Drawing.Size(113, 16)
        Me.Chk_SNMP2_Bit3.TabIndex = 0
        Me.Chk_SNMP2_Bit3.Text = "In1-SyncLossEnd"
        Me.Chk_SNMP2_Bit3.UseVisualStyleBackColor = True
        '
        'Chk_SNMP1_Bit7
        '
        Me.Chk_SNMP1_Bit7.AutoSize = True
        Me.Chk_SNMP1_Bit7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP1_Bit7.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP1_Bit7.Location = New System.Drawing.Point(25, 206)
        Me.Chk_SNMP1_Bit7.Name = "Chk_SNMP1_Bit7"
        Me.Chk_SNMP1_Bit7.Size = New System.Drawing.Size(123, 16)
        Me.Chk_SNMP1_Bit7.TabIndex = 0
        Me.Chk_SNMP1_Bit7.Text = "In1-PacketLossEnd"
        Me.Chk_SNMP1_Bit7.UseVisualStyleBackColor = True
        '
        'Chk_SNMP3_Bit0
        '
        Me.Chk_SNMP3_Bit0.AutoSize = True
        Me.Chk_SNMP3_Bit0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP3_Bit0.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP3_Bit0.Location = New System.Drawing.Point(174, 316)
        Me.Chk_SNMP3_Bit0.Name = "Chk_SNMP3_Bit0"
        Me.Chk_SNMP3_Bit0.Size = New System.Drawing.Size(103, 16)
        Me.Chk_SNMP3_Bit0.TabIndex = 0
        Me.Chk_SNMP3_Bit0.Text = "In2-TS_ErrStart"
        Me.Chk_SNMP3_Bit0.UseVisualStyleBackColor = True
        '
        'Chk_SNMP5_Bit0
        '
        Me.Chk_SNMP5_Bit0.AutoSize = True
        Me.Chk_SNMP5_Bit0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP5_Bit0.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP5_Bit0.Location = New System.Drawing.Point(174, 405)
        Me.Chk_SNMP5_Bit0.Name = "Chk_SNMP5_Bit0"
        Me.Chk_SNMP5_Bit0.Size = New System.Drawing.Size(107, 16)
        Me.Chk_SNMP5_Bit0.TabIndex = 0
        Me.Chk_SNMP5_Bit0.Text = "In2-PID_ErrStart"
        Me.Chk_SNMP5_Bit0.UseVisualStyleBackColor = True
        '
        'Chk_SNMP4_Bit4
        '
        Me.Chk_SNMP4_Bit4.AutoSize = True
        Me.Chk_SNMP4_Bit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP4_Bit4.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP4_Bit4.Location = New System.Drawing.Point(174, 360)
        Me.Chk_SNMP4_Bit4.Name = "Chk_SNMP4_Bit4"
        Me.Chk_SNMP4_Bit4.Size = New System.Drawing.Size(117, 16)
        Me.Chk_SNMP4_Bit4.TabIndex = 0
        Me.Chk_SNMP4_Bit4.Text = "In2-NULL_ErrStart"
        Me.Chk_SNMP4_Bit4.UseVisualStyleBackColor = True
        '
        'Chk_SNMP3_Bit4
        '
        Me.Chk_SNMP3_Bit4.AutoSize = True
        Me.Chk_SNMP3_Bit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP3_Bit4.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP3_Bit4.Location = New System.Drawing.Point(174, 272)
        Me.Chk_SNMP3_Bit4.Name = "Chk_SNMP3_Bit4"
        Me.Chk_SNMP3_Bit4.Size = New System.Drawing.Size(105, 16)
        Me.Chk_SNMP3_Bit4.TabIndex = 0
        Me.Chk_SNMP3_Bit4.Text = "In2-CC_ErrStart"
        Me.Chk_SNMP3_Bit4.UseVisualStyleBackColor = True
        '
        'Chk_SNMP2_Bit6
        '
        Me.Chk_SNMP2_Bit6.AutoSize = True
        Me.Chk_SNMP2_Bit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP2_Bit6.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP2_Bit6.Location = New System.Drawing.Point(25, 316)
        Me.Chk_SNMP2_Bit6.Name = "Chk_SNMP2_Bit6"
        Me.Chk_SNMP2_Bit6.Size = New System.Drawing.Size(103, 16)
        Me.Chk_SNMP2_Bit6.TabIndex = 0
        Me.Chk_SNMP2_Bit6.Text = "In1-TS_ErrStart"
        Me.Chk_SNMP2_Bit6.UseVisualStyleBackColor = True
        '
        'Chk_SNMP4_Bit6
        '
        Me.Chk_SNMP4_Bit6.AutoSize = True
        Me.Chk_SNMP4_Bit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP4_Bit6.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP4_Bit6.Location = New System.Drawing.Point(25, 405)
        Me.Chk_SNMP4_Bit6.Name = "Chk_SNMP4_Bit6"
        Me.Chk_SNMP4_Bit6.Size = New System.Drawing.Size(107, 16)
        Me.Chk_SNMP4_Bit6.TabIndex = 0
        Me.Chk_SNMP4_Bit6.Text = "In1-PID_ErrStart"
        Me.Chk_SNMP4_Bit6.UseVisualStyleBackColor = True
        '
        'Chk_SNMP4_Bit2
        '
        Me.Chk_SNMP4_Bit2.AutoSize = True
        Me.Chk_SNMP4_Bit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP4_Bit2.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP4_Bit2.Location = New System.Drawing.Point(25, 360)
        Me.Chk_SNMP4_Bit2.Name = "Chk_SNMP4_Bit2"
        Me.Chk_SNMP4_Bit2.Size = New System.Drawing.Size(117, 16)
        Me.Chk_SNMP4_Bit2.TabIndex = 0
        Me.Chk_SNMP4_Bit2.Text = "In1-NULL_ErrStart"
        Me.Chk_SNMP4_Bit2.UseVisualStyleBackColor = True
        '
        'Chk_SNMP2_Bit4
        '
        Me.Chk_SNMP2_Bit4.AutoSize = True
        Me.Chk_SNMP2_Bit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP2_Bit4.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP2_Bit4.Location = New System.Drawing.Point(174, 228)
        Me.Chk_SNMP2_Bit4.Name = "Chk_SNMP2_Bit4"
        Me.Chk_SNMP2_Bit4.Size = New System.Drawing.Size(119, 16)
        Me.Chk_SNMP2_Bit4.TabIndex = 0
        Me.Chk_SNMP2_Bit4.Text = "In2-SyncLossStart"
        Me.Chk_SNMP2_Bit4.UseVisualStyleBackColor = True
        '
        'Chk_SNMP3_Bit2
        '
        Me.Chk_SNMP3_Bit2.AutoSize = True
        Me.Chk_SNMP3_Bit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP3_Bit2.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP3_Bit2.Location = New System.Drawing.Point(25, 272)
        Me.Chk_SNMP3_Bit2.Name = "Chk_SNMP3_Bit2"
        Me.Chk_SNMP3_Bit2.Size = New System.Drawing.Size(105, 16)
        Me.Chk_SNMP3_Bit2.TabIndex = 0
        Me.Chk_SNMP3_Bit2.Text = "In1-CC_ErrStart"
        Me.Chk_SNMP3_Bit2.UseVisualStyleBackColor = True
        '
        'Chk_SNMP2_Bit2
        '
        Me.Chk_SNMP2_Bit2.AutoSize = True
        Me.Chk_SNMP2_Bit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP2_Bit2.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP2_Bit2.Location = New System.Drawing.Point(25, 228)
        Me.Chk_SNMP2_Bit2.Name = "Chk_SNMP2_Bit2"
        Me.Chk_SNMP2_Bit2.Size = New System.Drawing.Size(119, 16)
        Me.Chk_SNMP2_Bit2.TabIndex = 0
        Me.Chk_SNMP2_Bit2.Text = "In1-SyncLossStart"
        Me.Chk_SNMP2_Bit2.UseVisualStyleBackColor = True
        '
        'Chk_SNMP2_Bit0
        '
        Me.Chk_SNMP2_Bit0.AutoSize = True
        Me.Chk_SNMP2_Bit0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP2_Bit0.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP2_Bit0.Location = New System.Drawing.Point(174, 184)
        Me.Chk_SNMP2_Bit0.Name = "Chk_SNMP2_Bit0"
        Me.Chk_SNMP2_Bit0.Size = New System.Drawing.Size(129, 16)
        Me.Chk_SNMP2_Bit0.TabIndex = 0
        Me.Chk_SNMP2_Bit0.Text = "In2-PacketLossStart"
        Me.Chk_SNMP2_Bit0.UseVisualStyleBackColor = True
        '
        'Chk_SNMP1_Bit6
        '
        Me.Chk_SNMP1_Bit6.AutoSize = True
        Me.Chk_SNMP1_Bit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP1_Bit6.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP1_Bit6.Location = New System.Drawing.Point(25, 184)
        Me.Chk_SNMP1_Bit6.Name = "Chk_SNMP1_Bit6"
        Me.Chk_SNMP1_Bit6.Size = New System.Drawing.Size(129, 16)
        Me.Chk_SNMP1_Bit6.TabIndex = 0
        Me.Chk_SNMP1_Bit6.Text = "In1-PacketLossStart"
        Me.Chk_SNMP1_Bit6.UseVisualStyleBackColor = True
        '
        'Chk_SNMP3_Bit7
        '
        Me.Chk_SNMP3_Bit7.AutoSize = True
        Me.Chk_SNMP3_Bit7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP3_Bit7.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP3_Bit7.Location = New System.Drawing.Point(25, 140)
        Me.Chk_SNMP3_Bit7.Name = "Chk_SNMP3_Bit7"
        Me.Chk_SNMP3_Bit7.Size = New System.Drawing.Size(94, 16)
        Me.Chk_SNMP3_Bit7.TabIndex = 0
        Me.Chk_SNMP3_Bit7.Text = "In1-DetectOK"
        Me.Chk_SNMP3_Bit7.UseVisualStyleBackColor = True
        '
        'Chk_SNMP1_Bit3
        '
        Me.Chk_SNMP1_Bit3.AutoSize = True
        Me.Chk_SNMP1_Bit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP1_Bit3.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP1_Bit3.Location = New System.Drawing.Point(25, 96)
        Me.Chk_SNMP1_Bit3.Name = "Chk_SNMP1_Bit3"
        Me.Chk_SNMP1_Bit3.Size = New System.Drawing.Size(118, 16)
        Me.Chk_SNMP1_Bit3.TabIndex = 0
        Me.Chk_SNMP1_Bit3.Text = "In1-ErrorStatusOK"
        Me.Chk_SNMP1_Bit3.UseVisualStyleBackColor = True
        '
        'Chk_SNMP1_Bit1
        '
        Me.Chk_SNMP1_Bit1.AutoSize = True
        Me.Chk_SNMP1_Bit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP1_Bit1.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP1_Bit1.Location = New System.Drawing.Point(174, 73)
        Me.Chk_SNMP1_Bit1.Name = "Chk_SNMP1_Bit1"
        Me.Chk_SNMP1_Bit1.Size = New System.Drawing.Size(109, 16)
        Me.Chk_SNMP1_Bit1.TabIndex = 0
        Me.Chk_SNMP1_Bit1.Text = "SelectChangeIn2"
        Me.Chk_SNMP1_Bit1.UseVisualStyleBackColor = True
        '
        'Chk_SNMP1_Bit0
        '
        Me.Chk_SNMP1_Bit0.AutoSize = True
        Me.Chk_SNMP1_Bit0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_SNMP1_Bit0.ForeColor = System.Drawing.Color.White
        Me.Chk_SNMP1_Bit0.Location = New System.Drawing.Point(25, 75)
        Me.Chk_SNMP1_Bit0.Name = "Chk_SNMP1_Bit0"
        Me.Chk_SNMP1_Bit0.Size = New System.Drawing.Size(109, 16)
        Me.Chk_SNMP1_Bit0.TabIndex = 0
        Me.Chk_SNMP1_Bit0.Text = "SelectChangeIn1"
        Me.Chk_SNMP1_Bit0.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(467, 441)
        Me.ShapeContainer1.TabIndex = 2
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.Blue
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 18
        Me.LineShape2.X2 = 449
        Me.LineShape2.Y1 = 122
        Me.LineShape2.Y2 = 122
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Blue
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 18
        Me.LineShape1.X2 = 449
        Me.LineShape1.Y1 = 78
        Me.LineShape1.Y2 = 78
        '
        'SNMP_Grp3
        '
        Me.SNMP_Grp3.Controls.Add(Me.Btn_SNMP_OK)
        Me.SNMP_Grp3.Controls.Add(Me.Btn_SNMP_Cancel)
        Me.SNMP_Grp3.Controls.Add(Me.Btn_SNMP_Apply)
        Me.SNMP_Grp3.ForeColor = System.Drawing.Color.White
        Me.SNMP_Grp3.Location = New System.Drawing.Point(568, 433)
        Me.SNMP_Grp3.Name = "SNMP_Grp3"
        Me.SNMP_Grp3.Size = New System.Drawing.Size(210, 27)
        Me.SNMP_Grp3.TabIndex = 12
        '
        'FrmSNMP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(793, 483)
        Me.Controls.Add(Me.SNMP_Grp3)
        Me.Controls.Add(Me.SNMP_Grp0)
        Me.Controls.Add(Me.SNMP_Grp2)
        Me.Controls.Add(Me.SNMP_Grp1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmSNMP"
        Me.Text = "SNMP Setting"
        Me.TopMost = True
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.SNMP_Grp1.ResumeLayout(False)
        Me.SNMP_Grp2.ResumeLayout(False)
        Me.SNMP_Grp2.PerformLayout()
        Me.SNMP_Grp0.ResumeLayout(False)
        Me.SNMP_Grp0.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SNMP_Grp3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Trap1 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Trap1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Trap2 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Trap2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Trap3 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Trap3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Trap4 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Trap4 As System.Windows.Forms.CheckBox
    Friend WithEvents SNMP_Grp1 As System.Windows.Forms.GroupBox
    Friend WithEvents SNMP_Grp2 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_SNMP_CommName As System.Windows.Forms.TextBox
    Friend WithEvents Btn_SNMP_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_SNMP_Apply As System.Windows.Forms.Button
    Friend WithEvents Btn_SNMP_OK As System.Windows.Forms.Button
    Friend WithEvents SNMP_Grp0 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_SNMP1_Bit0 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP1_Bit4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP1_Bit2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP1_Bit5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP4_Bit0 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP3_Bit6 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP4_Bit1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP2_Bit5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP2_Bit1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP2_Bit3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP1_Bit7 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP2_Bit4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP2_Bit2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP2_Bit0 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP1_Bit6 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP3_Bit7 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP1_Bit3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP1_Bit1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP5_Bit7 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP5_Bit6 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP5_Bit5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP5_Bit4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP6_Bit0 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP5_Bit3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP5_Bit2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP3_Bit1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP5_Bit1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP4_Bit5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP3_Bit5 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP2_Bit7 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP4_Bit7 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP4_Bit3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP3_Bit3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP3_Bit0 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP5_Bit0 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP4_Bit4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP3_Bit4 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP2_Bit6 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP4_Bit6 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP4_Bit2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP3_Bit2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ALL_Check As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP6_Bit2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SNMP6_Bit1 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents SNMP_Grp3 As System.Windows.Forms.Panel
End Class
