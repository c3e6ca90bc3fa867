<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIP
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIP))
        Me.Btn_IP_Cancel = New System.Windows.Forms.Button()
        Me.Btn_IP_OK = New System.Windows.Forms.Button()
        Me.Chk_Default = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_My_SM = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_My_GW = New System.Windows.Forms.TextBox()
        Me.Lbl_Ping_OK = New System.Windows.Forms.Label()
        Me.Btn_Ping_ON = New System.Windows.Forms.Button()
        Me.Led_Ping_OK = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Btn_IP_ADR3 = New System.Windows.Forms.RadioButton()
        Me.Btn_IP_ADR2 = New System.Windows.Forms.RadioButton()
        Me.Btn_IP_ADR1 = New System.Windows.Forms.RadioButton()
        Me.Btn_IP_ADR0 = New System.Windows.Forms.RadioButton()
        Me.Txt_IP_ADR3 = New System.Windows.Forms.TextBox()
        Me.Txt_IP_ADR2 = New System.Windows.Forms.TextBox()
        Me.Txt_IP_ADR1 = New System.Windows.Forms.TextBox()
        Me.Txt_IP_ADR0 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_IP_Cancel
        '
        Me.Btn_IP_Cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IP_Cancel.Location = New System.Drawing.Point(217, 216)
        Me.Btn_IP_Cancel.Name = "Btn_IP_Cancel"
        Me.Btn_IP_Cancel.Size = New System.Drawing.Size(50, 22)
        Me.Btn_IP_Cancel.TabIndex = 19
        Me.Btn_IP_Cancel.Text = "Cancel"
        Me.Btn_IP_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_IP_OK
        '
        Me.Btn_IP_OK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IP_OK.Location = New System.Drawing.Point(161, 216)
        Me.Btn_IP_OK.Name = "Btn_IP_OK"
        Me.Btn_IP_OK.Size = New System.Drawing.Size(50, 22)
        Me.Btn_IP_OK.TabIndex = 20
        Me.Btn_IP_OK.Text = "OK"
        Me.Btn_IP_OK.UseVisualStyleBackColor = True
        '
        'Chk_Default
        '
        Me.Chk_Default.AutoSize = True
        Me.Chk_Default.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_Default.Location = New System.Drawing.Point(16, 193)
        Me.Chk_Default.Name = "Chk_Default"
        Me.Chk_Default.Size = New System.Drawing.Size(115, 16)
        Me.Chk_Default.TabIndex = 18
        Me.Chk_Default.Text = "Default IP Setting"
        Me.ToolTip1.SetToolTip(Me.Chk_Default, "Default=OFF")
        Me.Chk_Default.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Txt_My_SM)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Txt_My_GW)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 120)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(270, 64)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(27, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "SubnetMask"
        Me.ToolTip1.SetToolTip(Me.Label4, "Default=""255.255.255.0""")
        '
        'Txt_My_SM
        '
        Me.Txt_My_SM.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_My_SM.Location = New System.Drawing.Point(155, 11)
        Me.Txt_My_SM.MaxLength = 15
        Me.Txt_My_SM.Name = "Txt_My_SM"
        Me.Txt_My_SM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_My_SM.Size = New System.Drawing.Size(104, 20)
        Me.Txt_My_SM.TabIndex = 5
        Me.Txt_My_SM.TabStop = False
        Me.Txt_My_SM.Text = "192.168.130.026"
        Me.Txt_My_SM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_My_SM.WordWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(27, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Gateway"
        Me.ToolTip1.SetToolTip(Me.Label5, "Default=""0.0.0.0""")
        '
        'Txt_My_GW
        '
        Me.Txt_My_GW.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_My_GW.Location = New System.Drawing.Point(155, 36)
        Me.Txt_My_GW.MaxLength = 15
        Me.Txt_My_GW.Name = "Txt_My_GW"
        Me.Txt_My_GW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_My_GW.Size = New System.Drawing.Size(104, 20)
        Me.Txt_My_GW.TabIndex = 5
        Me.Txt_My_GW.TabStop = False
        Me.Txt_My_GW.Text = "192.168.130.026"
        Me.Txt_My_GW.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_My_GW.WordWrap = False
        '
        'Lbl_Ping_OK
        '
        Me.Lbl_Ping_OK.AutoSize = True
        Me.Lbl_Ping_OK.Location = New System.Drawing.Point(17, 1)
        Me.Lbl_Ping_OK.Name = "Lbl_Ping_OK"
        Me.Lbl_Ping_OK.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_Ping_OK.TabIndex = 6
        Me.Lbl_Ping_OK.Text = "OK"
        Me.Lbl_Ping_OK.Visible = False
        '
        'Btn_Ping_ON
        '
        Me.Btn_Ping_ON.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Ping_ON.Location = New System.Drawing.Point(0, 1)
        Me.Btn_Ping_ON.Name = "Btn_Ping_ON"
        Me.Btn_Ping_ON.Size = New System.Drawing.Size(49, 20)
        Me.Btn_Ping_ON.TabIndex = 5
        Me.Btn_Ping_ON.Text = "Ping"
        Me.Btn_Ping_ON.UseVisualStyleBackColor = True
        '
        'Led_Ping_OK
        '
        Me.Led_Ping_OK.BackColor = System.Drawing.Color.Red
        Me.Led_Ping_OK.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Led_Ping_OK.Location = New System.Drawing.Point(1, 1)
        Me.Led_Ping_OK.Name = "Led_Ping_OK"
        Me.Led_Ping_OK.Size = New System.Drawing.Size(12, 12)
        Me.Led_Ping_OK.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.GroupBox4)
        Me.GroupBox8.Controls.Add(Me.Chk_Default)
        Me.GroupBox8.Controls.Add(Me.Btn_IP_Cancel)
        Me.GroupBox8.Controls.Add(Me.Panel2)
        Me.GroupBox8.Controls.Add(Me.Btn_IP_OK)
        Me.GroupBox8.Controls.Add(Me.Btn_IP_ADR3)
        Me.GroupBox8.Controls.Add(Me.Btn_IP_ADR2)
        Me.GroupBox8.Controls.Add(Me.Btn_IP_ADR1)
        Me.GroupBox8.Controls.Add(Me.Btn_IP_ADR0)
        Me.GroupBox8.Controls.Add(Me.Txt_IP_ADR3)
        Me.GroupBox8.Controls.Add(Me.Txt_IP_ADR2)
        Me.GroupBox8.Controls.Add(Me.Txt_IP_ADR1)
        Me.GroupBox8.Controls.Add(Me.Txt_IP_ADR0)
        Me.GroupBox8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(282, 249)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "IP Setting"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Btn_Ping_ON)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Location = New System.Drawing.Point(16, 217)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(109, 21)
        Me.Panel2.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Lbl_Ping_OK)
        Me.Panel1.Controls.Add(Me.ShapeContainer2)
        Me.Panel1.Location = New System.Drawing.Point(55, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(50, 15)
        Me.Panel1.TabIndex = 4
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Led_Ping_OK})
        Me.ShapeContainer2.Size = New System.Drawing.Size(50, 15)
        Me.ShapeContainer2.TabIndex = 0
        Me.ShapeContainer2.TabStop = False
        '
        'Btn_IP_ADR3
        '
        Me.Btn_IP_ADR3.AutoSize = True
        Me.Btn_IP_ADR3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IP_ADR3.Location = New System.Drawing.Point(16, 97)
        Me.Btn_IP_ADR3.Name = "Btn_IP_ADR3"
        Me.Btn_IP_ADR3.Size = New System.Drawing.Size(93, 16)
        Me.Btn_IP_ADR3.TabIndex = 4
        Me.Btn_IP_ADR3.Text = "IP Address(4)"
        Me.ToolTip1.SetToolTip(Me.Btn_IP_ADR3, "Default=""192.168.1.103""")
        Me.Btn_IP_ADR3.UseVisualStyleBackColor = True
        '
        'Btn_IP_ADR2
        '
        Me.Btn_IP_ADR2.AutoSize = True
        Me.Btn_IP_ADR2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IP_ADR2.Location = New System.Drawing.Point(16, 71)
        Me.Btn_IP_ADR2.Name = "Btn_IP_ADR2"
        Me.Btn_IP_ADR2.Size = New System.Drawing.Size(93, 16)
        Me.Btn_IP_ADR2.TabIndex = 4
        Me.Btn_IP_ADR2.Text = "IP Address(3)"
        Me.ToolTip1.SetToolTip(Me.Btn_IP_ADR2, "Default=""192.168.1.102""")
        Me.Btn_IP_ADR2.UseVisualStyleBackColor = True
        '
        'Btn_IP_ADR1
        '
        Me.Btn_IP_ADR1.AutoSize = True
        Me.Btn_IP_ADR1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IP_ADR1.Location = New System.Drawing.Point(16, 45)
        Me.Btn_IP_ADR1.Name = "Btn_IP_ADR1"
        Me.Btn_IP_ADR1.Size = New System.Drawing.Size(93, 16)
        Me.Btn_IP_ADR1.TabIndex = 4
        Me.Btn_IP_ADR1.Text = "IP Address(2)"
        Me.ToolTip1.SetToolTip(Me.Btn_IP_ADR1, "Default=""192.168.1.101""")
        Me.Btn_IP_ADR1.UseVisualStyleBackColor = True
        '
        'Btn_IP_ADR0
        '
        Me.Btn_IP_ADR0.AutoSize = True
        Me.Btn_IP_ADR0.Checked = True
        Me.Btn_IP_ADR0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_IP_ADR0.Location = New System.Drawing.Point(16, 19)
        Me.Btn_IP_ADR0.Name = "Btn_IP_ADR0"
        Me.Btn_IP_ADR0.Size = New System.Drawing.Size(93, 16)
        Me.Btn_IP_ADR0.TabIndex = 4
        Me.Btn_IP_ADR0.TabStop = True
        Me.Btn_IP_ADR0.Text = "IP Address(1)"
        Me.ToolTip1.SetToolTip(Me.Btn_IP_ADR0, "Default=""192.168.1.100""")
        Me.Btn_IP_ADR0.UseVisualStyleBackColor = True
        '
        'Txt_IP_ADR3
        '
        Me.Txt_IP_ADR3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_IP_ADR3.Location = New System.Drawing.Point(161, 95)
        Me.Txt_IP_ADR3.MaxLength = 15
        Me.Txt_IP_ADR3.Name = "Txt_IP_ADR3"
        Me.Txt_IP_ADR3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_IP_ADR3.Size = New System.Drawing.Size(104, 20)
        Me.Txt_IP_ADR3.TabIndex = 3
        Me.Txt_IP_ADR3.TabStop = False
        Me.Txt_IP_ADR3.Text = "192.168.130.026"
        Me.Txt_IP_ADR3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_IP_ADR3.WordWrap = False
        '
        'Txt_IP_ADR2
        '
        Me.Txt_IP_ADR2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_IP_ADR2.Location = New System.Drawing.Point(161, 69)
        Me.Txt_IP_ADR2.MaxLength = 15
        Me.Txt_IP_ADR2.Name = "Txt_IP_ADR2"
        Me.Txt_IP_ADR2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_IP_ADR2.Size = New System.Drawing.Size(104, 20)
        Me.Txt_IP_ADR2.TabIndex = 3
        Me.Txt_IP_ADR2.TabStop = False
        Me.Txt_IP_ADR2.Text = "192.168.130.026"
        Me.Txt_IP_ADR2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_IP_ADR2.WordWrap = False
        '
        'Txt_IP_ADR1
        '
        Me.Txt_IP_ADR1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_IP_ADR1.Location = New System.Drawing.Point(161, 43)
        Me.Txt_IP_ADR1.MaxLength = 15
        Me.Txt_IP_ADR1.Name = "Txt_IP_ADR1"
        Me.Txt_IP_ADR1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_IP_ADR1.Size = New System.Drawing.Size(104, 20)
        Me.Txt_IP_ADR1.TabIndex = 3
        Me.Txt_IP_ADR1.TabStop = False
        Me.Txt_IP_ADR1.Text = "192.168.130.026"
        Me.Txt_IP_ADR1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_IP_ADR1.WordWrap = False
        '
        'Txt_IP_ADR0
        '
        Me.Txt_IP_ADR0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_IP_ADR0.Location = New System.Drawing.Point(161, 17)
        Me.Txt_IP_ADR0.MaxLength = 15
        Me.Txt_IP_ADR0.Name = "Txt_IP_ADR0"
        Me.Txt_IP_ADR0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_IP_ADR0.Size = New System.Drawing.Size(104, 20)
        Me.Txt_IP_ADR0.TabIndex = 3
        Me.Txt_IP_ADR0.TabStop = False
        Me.Txt_IP_ADR0.Text = "192.168.130.026"
        Me.Txt_IP_ADR0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_IP_ADR0.WordWrap = False
        '
        'FrmIP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(307, 274)
        Me.Controls.Add(Me.GroupBox8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmIP"
        Me.Text = "IP Setting"
        Me.TopMost = True
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_IP_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_IP_OK As System.Windows.Forms.Button
    Friend WithEvents Chk_Default As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_My_GW As System.Windows.Forms.TextBox
    Friend WithEvents Txt_My_SM As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Ping_OK As System.Windows.Forms.Label
    Friend WithEvents Btn_Ping_ON As System.Windows.Forms.Button
    Friend WithEvents Led_Ping_OK As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_IP_ADR3 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_IP_ADR2 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_IP_ADR1 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_IP_ADR0 As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_IP_ADR3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IP_ADR2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IP_ADR1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_IP_ADR0 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
