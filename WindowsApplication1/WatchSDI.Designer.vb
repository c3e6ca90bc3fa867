<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WatchSDI
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox_Name = New System.Windows.Forms.GroupBox
        Me.IN2_Led_NoSync = New System.Windows.Forms.Label
        Me.IN2_Led_VideoCRCError = New System.Windows.Forms.Label
        Me.IN2_Lbl_AudioMuteError = New System.Windows.Forms.Label
        Me.IN2_Led_FreezeError = New System.Windows.Forms.Label
        Me.IN2_Led_ColorDetectionError = New System.Windows.Forms.Label
        Me.IN2_Lbl_AudioCSParityError = New System.Windows.Forms.Label
        Me.IN2_Led_BlackError = New System.Windows.Forms.Label
        Me.IN2_Led_NoEmbeddedAudio = New System.Windows.Forms.Label
        Me.IN1_Led_NoSync = New System.Windows.Forms.Label
        Me.IN1_Led_VideoCRCError = New System.Windows.Forms.Label
        Me.IN1_Lbl_AudioMuteError = New System.Windows.Forms.Label
        Me.IN1_Led_FreezeError = New System.Windows.Forms.Label
        Me.IN1_Led_ColorDetectionError = New System.Windows.Forms.Label
        Me.IN1_Lbl_AudioCSParityError = New System.Windows.Forms.Label
        Me.IN1_Led_BlackError = New System.Windows.Forms.Label
        Me.IN1_Led_NoEmbeddedAudio = New System.Windows.Forms.Label
        Me.Lbl_Indicator_IN2 = New System.Windows.Forms.Label
        Me.Lbl_Indicator_IN1 = New System.Windows.Forms.Label
        Me.Btn_IN1 = New System.Windows.Forms.Button
        Me.Btn_IN2 = New System.Windows.Forms.Button
        Me.pbForDoubleClick = New System.Windows.Forms.PictureBox
        Me.Timer_PollingStatus = New System.Windows.Forms.Timer(Me.components)
        Me.IN1_BP_BlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.IN2_BP_BlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BypassTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerFirstAfter1Sec = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox_Name.SuspendLayout()
        CType(Me.pbForDoubleClick, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox_Name
        '
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_NoSync)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_VideoCRCError)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Lbl_AudioMuteError)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_FreezeError)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_ColorDetectionError)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Lbl_AudioCSParityError)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_BlackError)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_NoEmbeddedAudio)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_NoSync)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_VideoCRCError)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Lbl_AudioMuteError)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_FreezeError)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_ColorDetectionError)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Lbl_AudioCSParityError)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_BlackError)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_NoEmbeddedAudio)
        Me.GroupBox_Name.Controls.Add(Me.Lbl_Indicator_IN2)
        Me.GroupBox_Name.Controls.Add(Me.Lbl_Indicator_IN1)
        Me.GroupBox_Name.Controls.Add(Me.Btn_IN1)
        Me.GroupBox_Name.Controls.Add(Me.Btn_IN2)
        Me.GroupBox_Name.Controls.Add(Me.pbForDoubleClick)
        Me.GroupBox_Name.ForeColor = System.Drawing.Color.White
        Me.GroupBox_Name.Location = New System.Drawing.Point(12, 7)
        Me.GroupBox_Name.Name = "GroupBox_Name"
        Me.GroupBox_Name.Size = New System.Drawing.Size(272, 234)
        Me.GroupBox_Name.TabIndex = 0
        Me.GroupBox_Name.TabStop = False
        Me.GroupBox_Name.Text = "SDI"
        '
        'IN2_Led_NoSync
        '
        Me.IN2_Led_NoSync.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_NoSync.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_NoSync.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_NoSync.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_NoSync.Location = New System.Drawing.Point(143, 85)
        Me.IN2_Led_NoSync.Name = "IN2_Led_NoSync"
        Me.IN2_Led_NoSync.Size = New System.Drawing.Size(113, 19)
        Me.IN2_Led_NoSync.TabIndex = 74
        Me.IN2_Led_NoSync.Text = "No Sync"
        Me.IN2_Led_NoSync.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_VideoCRCError
        '
        Me.IN2_Led_VideoCRCError.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_VideoCRCError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_VideoCRCError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_VideoCRCError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_VideoCRCError.Location = New System.Drawing.Point(143, 108)
        Me.IN2_Led_VideoCRCError.Name = "IN2_Led_VideoCRCError"
        Me.IN2_Led_VideoCRCError.Size = New System.Drawing.Size(113, 19)
        Me.IN2_Led_VideoCRCError.TabIndex = 75
        Me.IN2_Led_VideoCRCError.Text = "V CRC Error"
        Me.IN2_Led_VideoCRCError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Lbl_AudioMuteError
        '
        Me.IN2_Lbl_AudioMuteError.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Lbl_AudioMuteError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Lbl_AudioMuteError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.IN2_Lbl_AudioMuteError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Lbl_AudioMuteError.Location = New System.Drawing.Point(217, 200)
        Me.IN2_Lbl_AudioMuteError.Name = "IN2_Lbl_AudioMuteError"
        Me.IN2_Lbl_AudioMuteError.Size = New System.Drawing.Size(39, 19)
        Me.IN2_Lbl_AudioMuteError.TabIndex = 81
        Me.IN2_Lbl_AudioMuteError.Text = "Mute"
        Me.IN2_Lbl_AudioMuteError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_FreezeError
        '
        Me.IN2_Led_FreezeError.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_FreezeError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_FreezeError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_FreezeError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_FreezeError.Location = New System.Drawing.Point(143, 131)
        Me.IN2_Led_FreezeError.Name = "IN2_Led_FreezeError"
        Me.IN2_Led_FreezeError.Size = New System.Drawing.Size(113, 19)
        Me.IN2_Led_FreezeError.TabIndex = 76
        Me.IN2_Led_FreezeError.Text = "Freeze Error"
        Me.IN2_Led_FreezeError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_ColorDetectionError
        '
        Me.IN2_Led_ColorDetectionError.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_ColorDetectionError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_ColorDetectionError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_ColorDetectionError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_ColorDetectionError.Location = New System.Drawing.Point(143, 154)
        Me.IN2_Led_ColorDetectionError.Name = "IN2_Led_ColorDetectionError"
        Me.IN2_Led_ColorDetectionError.Size = New System.Drawing.Size(113, 19)
        Me.IN2_Led_ColorDetectionError.TabIndex = 77
        Me.IN2_Led_ColorDetectionError.Text = "CD Error"
        Me.IN2_Led_ColorDetectionError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Lbl_AudioCSParityError
        '
        Me.IN2_Lbl_AudioCSParityError.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Lbl_AudioCSParityError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Lbl_AudioCSParityError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.IN2_Lbl_AudioCSParityError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Lbl_AudioCSParityError.Location = New System.Drawing.Point(181, 200)
        Me.IN2_Lbl_AudioCSParityError.Name = "IN2_Lbl_AudioCSParityError"
        Me.IN2_Lbl_AudioCSParityError.Size = New System.Drawing.Size(39, 19)
        Me.IN2_Lbl_AudioCSParityError.TabIndex = 80
        Me.IN2_Lbl_AudioCSParityError.Text = "CSP"
        Me.IN2_Lbl_AudioCSParityError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_BlackError
        '
        Me.IN2_Led_BlackError.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_BlackError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_BlackError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_BlackError.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_BlackError.Location = New System.Drawing.Point(143, 177)
        Me.IN2_Led_BlackError.Name = "IN2_Led_BlackError"
        Me.IN2_Led_BlackError.Size = New System.Drawing.Size(113, 19)
        Me.IN2_Led_BlackError.TabIndex = 78
        Me.IN2_Led_BlackError.Text = "Blk Error"
        Me.IN2_Led_BlackError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_NoEmbeddedAudio
        '
        Me.IN2_Led_NoEmbeddedAudio.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_NoEmbeddedAudio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_NoEmbeddedAudio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_NoEmbeddedAudio.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_NoEmbeddedAudio.Location = New System.Drawing.Point(143, 200)
        Me.IN2_Led_NoEmbeddedAudio.Name = "IN2_Led_NoEmbeddedAudio"
        Me.IN2_Led_NoEmbeddedAudio.Size = New System.Drawing.Size(39, 19)
        Me.IN2_Led_NoEmbeddedAudio.TabIndex = 79
        Me.IN2_Led_NoEmbeddedAudio.Text = "NE"
        Me.IN2_Led_NoEmbeddedAudio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_NoSync
        '
        Me.IN1_Led_NoSync.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_NoSync.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_NoSync.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_NoSync.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_NoSync.Location = New System.Drawing.Point(16, 85)
        Me.IN1_Led_NoSync.Name = "IN1_Led_NoSync"
        Me.IN1_Led_NoSync.Size = New System.Drawing.Size(113, 19)
        Me.IN1_Led_NoSync.TabIndex = 66
        Me.IN1_Led_NoSync.Text = "No Sync"
        Me.IN1_Led_NoSync.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_VideoCRCError
        '
        Me.IN1_Led_VideoCRCError.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_VideoCRCError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_VideoCRCError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_VideoCRCError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_VideoCRCError.Location = New System.Drawing.Point(16, 108)
        Me.IN1_Led_VideoCRCError.Name = "IN1_Led_VideoCRCError"
        Me.IN1_Led_VideoCRCError.Size = New System.Drawing.Size(113, 19)
        Me.IN1_Led_VideoCRCError.TabIndex = 67
        Me.IN1_Led_VideoCRCError.Text = "V CRC Error"
        Me.IN1_Led_VideoCRCError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Lbl_AudioMuteError
        '
        Me.IN1_Lbl_AudioMuteError.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Lbl_AudioMuteError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Lbl_AudioMuteError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.IN1_Lbl_AudioMuteError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Lbl_AudioMuteError.Location = New System.Drawing.Point(90, 200)
        Me.IN1_Lbl_AudioMuteError.Name = "IN1_Lbl_AudioMuteError"
        Me.IN1_Lbl_AudioMuteError.Size = New System.Drawing.Size(39, 19)
        Me.IN1_Lbl_AudioMuteError.TabIndex = 73
        Me.IN1_Lbl_AudioMuteError.Text = "Mute"
        Me.IN1_Lbl_AudioMuteError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_FreezeError
        '
        Me.IN1_Led_FreezeError.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_FreezeError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_FreezeError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_FreezeError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_FreezeError.Location = New System.Drawing.Point(16, 131)
        Me.IN1_Led_FreezeError.Name = "IN1_Led_FreezeError"
        Me.IN1_Led_FreezeError.Size = New System.Drawing.Size(113, 19)
        Me.IN1_Led_FreezeError.TabIndex = 68
        Me.IN1_Led_FreezeError.Text = "Freeze Error"
        Me.IN1_Led_FreezeError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_ColorDetectionError
        '
        Me.IN1_Led_ColorDetectionError.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_ColorDetectionError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_ColorDetectionError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_ColorDetectionError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_ColorDetectionError.Location = New System.Drawing.Point(16, 154)
        Me.IN1_Led_ColorDetectionError.Name = "IN1_Led_ColorDetectionError"
        Me.IN1_Led_ColorDetectionError.Size = New System.Drawing.Size(113, 19)
        Me.IN1_Led_ColorDetectionError.TabIndex = 69
        Me.IN1_Led_ColorDetectionError.Text = "CD Error"
        Me.IN1_Led_ColorDetectionError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Lbl_AudioCSParityError
        '
        Me.IN1_Lbl_AudioCSParityError.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Lbl_AudioCSParityError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Lbl_AudioCSParityError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.IN1_Lbl_AudioCSParityError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Lbl_AudioCSParityError.Location = New System.Drawing.Point(54, 200)
        Me.IN1_Lbl_AudioCSParityError.Name = "IN1_Lbl_AudioCSParityError"
        Me.IN1_Lbl_AudioCSParityError.Size = New System.Drawing.Size(39, 19)
        Me.IN1_Lbl_AudioCSParityError.TabIndex = 72
        Me.IN1_Lbl_AudioCSParityError.Text = "CSP"
        Me.IN1_Lbl_AudioCSParityError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_BlackError
        '
        Me.IN1_Led_BlackError.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_BlackError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_BlackError.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_BlackError.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_BlackError.Location = New System.Drawing.Point(16, 177)
        Me.IN1_Led_BlackError.Name = "IN1_Led_BlackError"
        Me.IN1_Led_BlackError.Size = New System.Drawing.Size(113, 19)
        Me.IN1_Led_BlackError.TabIndex = 70
        Me.IN1_Led_BlackError.Text = "Blk Error"
        Me.IN1_Led_BlackError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_NoEmbeddedAudio
        '
        Me.IN1_Led_NoEmbeddedAudio.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_NoEmbeddedAudio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_NoEmbeddedAudio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_NoEmbeddedAudio.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_NoEmbeddedAudio.Location = New System.Drawing.Point(16, 200)
        Me.IN1_Led_NoEmbeddedAudio.Name = "IN1_Led_NoEmbeddedAudio"
        Me.IN1_Led_NoEmbeddedAudio.Size = New System.Drawing.Size(39, 19)
        Me.IN1_Led_NoEmbeddedAudio.TabIndex = 71
        Me.IN1_Led_NoEmbeddedAudio.Text = "NE"
        Me.IN1_Led_NoEmbeddedAudio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Indicator_IN2
        '
        Me.Lbl_Indicator_IN2.AutoSize = True
        Me.Lbl_Indicator_IN2.BackColor = System.Drawing.Color.Lime
        Me.Lbl_Indicator_IN2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl_Indicator_IN2.Location = New System.Drawing.Point(157, 16)
        Me.Lbl_Indicator_IN2.Name = "Lbl_Indicator_IN2"
        Me.Lbl_Indicator_IN2.Size = New System.Drawing.Size(13, 12)
        Me.Lbl_Indicator_IN2.TabIndex = 65
        Me.Lbl_Indicator_IN2.Text = "  "
        '
        'Lbl_Indicator_IN1
        '
        Me.Lbl_Indicator_IN1.AutoSize = True
        Me.Lbl_Indicator_IN1.BackColor = System.Drawing.Color.Lime
        Me.Lbl_Indicator_IN1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lbl_Indicator_IN1.Location = New System.Drawing.Point(100, 16)
        Me.Lbl_Indicator_IN1.Name = "Lbl_Indicator_IN1"
        Me.Lbl_Indicator_IN1.Size = New System.Drawing.Size(13, 12)
        Me.Lbl_Indicator_IN1.TabIndex = 64
        Me.Lbl_Indicator_IN1.Text = "  "
        '
        'Btn_IN1
        '
        Me.Btn_IN1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Btn_IN1.Enabled = False
        Me.Btn_IN1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_IN1.ForeColor = System.Drawing.Color.Black
        Me.Btn_IN1.Location = New System.Drawing.Point(85, 34)
        Me.Btn_IN1.Name = "Btn_IN1"
        Me.Btn_IN1.Size = New System.Drawing.Size(46, 46)
        Me.Btn_IN1.TabIndex = 62
        Me.Btn_IN1.Text = "In1"
        Me.Btn_IN1.UseVisualStyleBackColor = False
        '
        'Btn_IN2
        '
        Me.Btn_IN2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Btn_IN2.Enabled = False
        Me.Btn_IN2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_IN2.ForeColor = System.Drawing.Color.Black
        Me.Btn_IN2.Location = New System.Drawing.Point(143, 34)
        Me.Btn_IN2.Name = "Btn_IN2"
        Me.Btn_IN2.Size = New System.Drawing.Size(46, 46)
        Me.Btn_IN2.TabIndex = 63
        Me.Btn_IN2.Text = "In2"
        Me.Btn_IN2.UseVisualStyleBackColor = False
        '
        'pbForDoubleClick
        '
        Me.pbForDoubleClick.BackColor = System.Drawing.Color.Transparent
        Me.pbForDoubleClick.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbForDoubleClick.Location = New System.Drawing.Point(0, 5)
        Me.pbForDoubleClick.Name = "pbForDoubleClick"
        Me.pbForDoubleClick.Size = New System.Drawing.Size(272, 229)
        Me.pbForDoubleClick.TabIndex = 82
        Me.pbForDoubleClick.TabStop = False
        '
        'Timer_PollingStatus
        '
        Me.Timer_PollingStatus.Enabled = True
        Me.Timer_PollingStatus.Interval = 20
        '
        'IN1_BP_BlinkTimer
        '
        '
        'IN2_BP_BlinkTimer
        '
        '
        'TimerFirstAfter1Sec
        '
        Me.TimerFirstAfter1Sec.Enabled = True
        Me.TimerFirstAfter1Sec.Interval = 1000
        '
        'WatchSDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(284, 244)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox_Name)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "WatchSDI"
        Me.GroupBox_Name.ResumeLayout(False)
        Me.GroupBox_Name.PerformLayout()
        CType(Me.pbForDoubleClick, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_Name As System.Windows.Forms.GroupBox
    Friend WithEvents IN2_Led_NoSync As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_VideoCRCError As System.Windows.Forms.Label
    Friend WithEvents IN2_Lbl_AudioMuteError As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_FreezeError As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_ColorDetectionError As System.Windows.Forms.Label
    Friend WithEvents IN2_Lbl_AudioCSParityError As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_BlackError As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_NoEmbeddedAudio As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_NoSync As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_VideoCRCError As System.Windows.Forms.Label
    Friend WithEvents IN1_Lbl_AudioMuteError As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_FreezeError As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_ColorDetectionError As System.Windows.Forms.Label
    Friend WithEvents IN1_Lbl_AudioCSParityError As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_BlackError As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_NoEmbeddedAudio As System.Windows.Forms.Label
    Friend WithEvents Lbl_Indicator_IN2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Indicator_IN1 As System.Windows.Forms.Label
    Friend WithEvents Btn_IN1 As System.Windows.Forms.Button
    Friend WithEvents Btn_IN2 As System.Windows.Forms.Button
    Friend WithEvents Timer_PollingStatus As System.Windows.Forms.Timer
    Friend WithEvents pbForDoubleClick As System.Windows.Forms.PictureBox
    Friend WithEvents IN1_BP_BlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents IN2_BP_BlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents BypassTimer1 As System.Windows.Forms.Timer
    Friend WithEvents TimerFirstAfter1Sec As System.Windows.Forms.Timer
End Class
