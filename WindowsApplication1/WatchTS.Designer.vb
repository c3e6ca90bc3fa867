<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WatchTS
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.GroupBox_Name = New System.Windows.Forms.GroupBox
        Me.IN2_Led_Main_PMT_Err2 = New System.Windows.Forms.Label
        Me.IN1_Led_Main_PMT_Err2 = New System.Windows.Forms.Label
        Me.IN2_Led_Main_CRC_Err = New System.Windows.Forms.Label
        Me.IN1_Led_Main_CRC_Err = New System.Windows.Forms.Label
        Me.IN2_Led_Main_PCR_Err = New System.Windows.Forms.Label
        Me.IN1_Led_Main_PCR_Err = New System.Windows.Forms.Label
        Me.IN1_Led_Main_PCR_JIT_Err = New System.Windows.Forms.Label
        Me.IN2_Led_Main_PTS_Err = New System.Windows.Forms.Label
        Me.IN1_Led_Main_PTS_Err = New System.Windows.Forms.Label
        Me.IN2_Led_Main_CAT_Err = New System.Windows.Forms.Label
        Me.IN1_Led_Main_CAT_Err = New System.Windows.Forms.Label
        Me.IN1_Led_Main_NULL_Err = New System.Windows.Forms.Label
        Me.IN2_Led_Main_PktLoss = New System.Windows.Forms.Label
        Me.IN2_Led_Main_SyncErr = New System.Windows.Forms.Label
        Me.IN2_Led_Main_CC_Err = New System.Windows.Forms.Label
        Me.IN2_Led_Main_TS_Err = New System.Windows.Forms.Label
        Me.IN2_Led_Main_NULL_Err = New System.Windows.Forms.Label
        Me.IN2_Led_Main_PID_Err = New System.Windows.Forms.Label
        Me.IN1_Led_Main_PktLoss = New System.Windows.Forms.Label
        Me.IN1_Led_Main_SyncErr = New System.Windows.Forms.Label
        Me.IN1_Led_Main_CC_Err = New System.Windows.Forms.Label
        Me.IN1_Led_Main_TS_Err = New System.Windows.Forms.Label
        Me.IN2_Led_Main_PCR_JIT_Err = New System.Windows.Forms.Label
        Me.IN1_Led_Main_PID_Err = New System.Windows.Forms.Label
        Me.Lbl_Indicator_IN2 = New System.Windows.Forms.Label
        Me.Lbl_Indicator_IN1 = New System.Windows.Forms.Label
        Me.Btn_IN1 = New System.Windows.Forms.Button
        Me.Btn_IN2 = New System.Windows.Forms.Button
        Me.pbForTS = New System.Windows.Forms.PictureBox
        Me.Timer_PollingStatus = New System.Windows.Forms.Timer(Me.components)
        Me.IN1_BP_BlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.IN2_BP_BlinkTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BypassTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerFirstAfter1Sec = New System.Windows.Forms.Timer(Me.components)
        Me.BypassTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox_Name.SuspendLayout()
        CType(Me.pbForTS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox_Name
        '
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_PMT_Err2)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_PMT_Err2)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_CRC_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_CRC_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_PCR_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_PCR_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_PCR_JIT_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_PTS_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_PTS_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_CAT_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_CAT_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_NULL_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_PktLoss)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_SyncErr)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_CC_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_TS_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_NULL_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_PID_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_PktLoss)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_SyncErr)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_CC_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_TS_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN2_Led_Main_PCR_JIT_Err)
        Me.GroupBox_Name.Controls.Add(Me.IN1_Led_Main_PID_Err)
        Me.GroupBox_Name.Controls.Add(Me.Lbl_Indicator_IN2)
        Me.GroupBox_Name.Controls.Add(Me.Lbl_Indicator_IN1)
        Me.GroupBox_Name.Controls.Add(Me.Btn_IN1)
        Me.GroupBox_Name.Controls.Add(Me.Btn_IN2)
        Me.GroupBox_Name.Controls.Add(Me.pbForTS)
        Me.GroupBox_Name.ForeColor = System.Drawing.Color.White
        Me.GroupBox_Name.Location = New System.Drawing.Point(12, 7)
        Me.GroupBox_Name.Name = "GroupBox_Name"
        Me.GroupBox_Name.Size = New System.Drawing.Size(272, 234)
        Me.GroupBox_Name.TabIndex = 0
        Me.GroupBox_Name.TabStop = False
        Me.GroupBox_Name.Text = "TS"
        '
        'IN2_Led_Main_PMT_Err2
        '
        Me.IN2_Led_Main_PMT_Err2.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_PMT_Err2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_PMT_Err2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_Main_PMT_Err2.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_PMT_Err2.Location = New System.Drawing.Point(206, 190)
        Me.IN2_Led_Main_PMT_Err2.Name = "IN2_Led_Main_PMT_Err2"
        Me.IN2_Led_Main_PMT_Err2.Size = New System.Drawing.Size(60, 19)
        Me.IN2_Led_Main_PMT_Err2.TabIndex = 103
        Me.IN2_Led_Main_PMT_Err2.Text = "PMT Err2"
        Me.IN2_Led_Main_PMT_Err2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_PMT_Err2
        '
        Me.IN1_Led_Main_PMT_Err2.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_PMT_Err2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_PMT_Err2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_Main_PMT_Err2.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_PMT_Err2.Location = New System.Drawing.Point(69, 190)
        Me.IN1_Led_Main_PMT_Err2.Name = "IN1_Led_Main_PMT_Err2"
        Me.IN1_Led_Main_PMT_Err2.Size = New System.Drawing.Size(60, 19)
        Me.IN1_Led_Main_PMT_Err2.TabIndex = 103
        Me.IN1_Led_Main_PMT_Err2.Text = "PMT Err2"
        Me.IN1_Led_Main_PMT_Err2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_Main_CRC_Err
        '
        Me.IN2_Led_Main_CRC_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_CRC_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_CRC_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_Main_CRC_Err.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_CRC_Err.Location = New System.Drawing.Point(206, 148)
        Me.IN2_Led_Main_CRC_Err.Name = "IN2_Led_Main_CRC_Err"
        Me.IN2_Led_Main_CRC_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN2_Led_Main_CRC_Err.TabIndex = 103
        Me.IN2_Led_Main_CRC_Err.Text = "CRC Err"
        Me.IN2_Led_Main_CRC_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_CRC_Err
        '
        Me.IN1_Led_Main_CRC_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_CRC_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_CRC_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_Main_CRC_Err.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_CRC_Err.Location = New System.Drawing.Point(69, 148)
        Me.IN1_Led_Main_CRC_Err.Name = "IN1_Led_Main_CRC_Err"
        Me.IN1_Led_Main_CRC_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN1_Led_Main_CRC_Err.TabIndex = 103
        Me.IN1_Led_Main_CRC_Err.Text = "CRC Err"
        Me.IN1_Led_Main_CRC_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_Main_PCR_Err
        '
        Me.IN2_Led_Main_PCR_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_PCR_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_PCR_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_Main_PCR_Err.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_PCR_Err.Location = New System.Drawing.Point(206, 169)
        Me.IN2_Led_Main_PCR_Err.Name = "IN2_Led_Main_PCR_Err"
        Me.IN2_Led_Main_PCR_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN2_Led_Main_PCR_Err.TabIndex = 103
        Me.IN2_Led_Main_PCR_Err.Text = "PCR Err"
        Me.IN2_Led_Main_PCR_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_PCR_Err
        '
        Me.IN1_Led_Main_PCR_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_PCR_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_PCR_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_Main_PCR_Err.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_PCR_Err.Location = New System.Drawing.Point(69, 169)
        Me.IN1_Led_Main_PCR_Err.Name = "IN1_Led_Main_PCR_Err"
        Me.IN1_Led_Main_PCR_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN1_Led_Main_PCR_Err.TabIndex = 103
        Me.IN1_Led_Main_PCR_Err.Text = "PCR Err"
        Me.IN1_Led_Main_PCR_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_PCR_JIT_Err
        '
        Me.IN1_Led_Main_PCR_JIT_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_PCR_JIT_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_PCR_JIT_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_Main_PCR_JIT_Err.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_PCR_JIT_Err.Location = New System.Drawing.Point(6, 169)
        Me.IN1_Led_Main_PCR_JIT_Err.Name = "IN1_Led_Main_PCR_JIT_Err"
        Me.IN1_Led_Main_PCR_JIT_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN1_Led_Main_PCR_JIT_Err.TabIndex = 103
        Me.IN1_Led_Main_PCR_JIT_Err.Text = "PCR Jit"
        Me.IN1_Led_Main_PCR_JIT_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_Main_PTS_Err
        '
        Me.IN2_Led_Main_PTS_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_PTS_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_PTS_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_Main_PTS_Err.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_PTS_Err.Location = New System.Drawing.Point(143, 190)
        Me.IN2_Led_Main_PTS_Err.Name = "IN2_Led_Main_PTS_Err"
        Me.IN2_Led_Main_PTS_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN2_Led_Main_PTS_Err.TabIndex = 103
        Me.IN2_Led_Main_PTS_Err.Text = "PTS Err"
        Me.IN2_Led_Main_PTS_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_PTS_Err
        '
        Me.IN1_Led_Main_PTS_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_PTS_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_PTS_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_Main_PTS_Err.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_PTS_Err.Location = New System.Drawing.Point(6, 190)
        Me.IN1_Led_Main_PTS_Err.Name = "IN1_Led_Main_PTS_Err"
        Me.IN1_Led_Main_PTS_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN1_Led_Main_PTS_Err.TabIndex = 103
        Me.IN1_Led_Main_PTS_Err.Text = "PTS Err"
        Me.IN1_Led_Main_PTS_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_Main_CAT_Err
        '
        Me.IN2_Led_Main_CAT_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_CAT_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_CAT_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_Main_CAT_Err.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_CAT_Err.Location = New System.Drawing.Point(206, 211)
        Me.IN2_Led_Main_CAT_Err.Name = "IN2_Led_Main_CAT_Err"
        Me.IN2_Led_Main_CAT_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN2_Led_Main_CAT_Err.TabIndex = 103
        Me.IN2_Led_Main_CAT_Err.Text = "CAT Err"
        Me.IN2_Led_Main_CAT_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_CAT_Err
        '
        Me.IN1_Led_Main_CAT_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_CAT_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_CAT_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_Main_CAT_Err.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_CAT_Err.Location = New System.Drawing.Point(69, 211)
        Me.IN1_Led_Main_CAT_Err.Name = "IN1_Led_Main_CAT_Err"
        Me.IN1_Led_Main_CAT_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN1_Led_Main_CAT_Err.TabIndex = 103
        Me.IN1_Led_Main_CAT_Err.Text = "CAT Err"
        Me.IN1_Led_Main_CAT_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_NULL_Err
        '
        Me.IN1_Led_Main_NULL_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_NULL_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_NULL_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN1_Led_Main_NULL_Err.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_NULL_Err.Location = New System.Drawing.Point(6, 211)
        Me.IN1_Led_Main_NULL_Err.Name = "IN1_Led_Main_NULL_Err"
        Me.IN1_Led_Main_NULL_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN1_Led_Main_NULL_Err.TabIndex = 102
        Me.IN1_Led_Main_NULL_Err.Text = "NULL Err"
        Me.IN1_Led_Main_NULL_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_Main_PktLoss
        '
        Me.IN2_Led_Main_PktLoss.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_PktLoss.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_PktLoss.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.IN2_Led_Main_PktLoss.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_PktLoss.Location = New System.Drawing.Point(143, 85)
        Me.IN2_Led_Main_PktLoss.Name = "IN2_Led_Main_PktLoss"
        Me.IN2_Led_Main_PktLoss.Size = New System.Drawing.Size(123, 19)
        Me.IN2_Led_Main_PktLoss.TabIndex = 74
        Me.IN2_Led_Main_PktLoss.Text = "Packet Loss/None"
        Me.IN2_Led_Main_PktLoss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_Main_SyncErr
        '
        Me.IN2_Led_Main_SyncErr.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_SyncErr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_SyncErr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.IN2_Led_Main_SyncErr.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_SyncErr.Location = New System.Drawing.Point(143, 106)
        Me.IN2_Led_Main_SyncErr.Name = "IN2_Led_Main_SyncErr"
        Me.IN2_Led_Main_SyncErr.Size = New System.Drawing.Size(123, 19)
        Me.IN2_Led_Main_SyncErr.TabIndex = 75
        Me.IN2_Led_Main_SyncErr.Text = "Sync Byte/Loss Err"
        Me.IN2_Led_Main_SyncErr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_Main_CC_Err
        '
        Me.IN2_Led_Main_CC_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_CC_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_CC_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_Main_CC_Err.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_CC_Err.Location = New System.Drawing.Point(143, 127)
        Me.IN2_Led_Main_CC_Err.Name = "IN2_Led_Main_CC_Err"
        Me.IN2_Led_Main_CC_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN2_Led_Main_CC_Err.TabIndex = 76
        Me.IN2_Led_Main_CC_Err.Text = "CC Err"
        Me.IN2_Led_Main_CC_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_Main_TS_Err
        '
        Me.IN2_Led_Main_TS_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_TS_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_TS_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_Main_TS_Err.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_TS_Err.Location = New System.Drawing.Point(143, 148)
        Me.IN2_Led_Main_TS_Err.Name = "IN2_Led_Main_TS_Err"
        Me.IN2_Led_Main_TS_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN2_Led_Main_TS_Err.TabIndex = 77
        Me.IN2_Led_Main_TS_Err.Text = "TS Err"
        Me.IN2_Led_Main_TS_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_Main_NULL_Err
        '
        Me.IN2_Led_Main_NULL_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_NULL_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_NULL_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_Main_NULL_Err.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_NULL_Err.Location = New System.Drawing.Point(143, 211)
        Me.IN2_Led_Main_NULL_Err.Name = "IN2_Led_Main_NULL_Err"
        Me.IN2_Led_Main_NULL_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN2_Led_Main_NULL_Err.TabIndex = 78
        Me.IN2_Led_Main_NULL_Err.Text = "NULL Err"
        Me.IN2_Led_Main_NULL_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_Main_PID_Err
        '
        Me.IN2_Led_Main_PID_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_PID_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_PID_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IN2_Led_Main_PID_Err.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_PID_Err.Location = New System.Drawing.Point(206, 127)
        Me.IN2_Led_Main_PID_Err.Name = "IN2_Led_Main_PID_Err"
        Me.IN2_Led_Main_PID_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN2_Led_Main_PID_Err.TabIndex = 79
        Me.IN2_Led_Main_PID_Err.Text = "PID Err"
        Me.IN2_Led_Main_PID_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_PktLoss
        '
        Me.IN1_Led_Main_PktLoss.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_PktLoss.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_PktLoss.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.IN1_Led_Main_PktLoss.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_PktLoss.Location = New System.Drawing.Point(6, 85)
        Me.IN1_Led_Main_PktLoss.Name = "IN1_Led_Main_PktLoss"
        Me.IN1_Led_Main_PktLoss.Size = New System.Drawing.Size(123, 19)
        Me.IN1_Led_Main_PktLoss.TabIndex = 66
        Me.IN1_Led_Main_PktLoss.Text = "Packet Loss/None"
        Me.IN1_Led_Main_PktLoss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_SyncErr
        '
        Me.IN1_Led_Main_SyncErr.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_SyncErr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_SyncErr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.IN1_Led_Main_SyncErr.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_SyncErr.Location = New System.Drawing.Point(6, 106)
        Me.IN1_Led_Main_SyncErr.Name = "IN1_Led_Main_SyncErr"
        Me.IN1_Led_Main_SyncErr.Size = New System.Drawing.Size(123, 19)
        Me.IN1_Led_Main_SyncErr.TabIndex = 67
        Me.IN1_Led_Main_SyncErr.Text = "Sync Byte/Loss Err"
        Me.IN1_Led_Main_SyncErr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_CC_Err
        '
        Me.IN1_Led_Main_CC_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_CC_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_CC_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.IN1_Led_Main_CC_Err.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_CC_Err.Location = New System.Drawing.Point(6, 127)
        Me.IN1_Led_Main_CC_Err.Name = "IN1_Led_Main_CC_Err"
        Me.IN1_Led_Main_CC_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN1_Led_Main_CC_Err.TabIndex = 68
        Me.IN1_Led_Main_CC_Err.Text = "CC Err"
        Me.IN1_Led_Main_CC_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_TS_Err
        '
        Me.IN1_Led_Main_TS_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_TS_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_TS_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.IN1_Led_Main_TS_Err.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_TS_Err.Location = New System.Drawing.Point(6, 148)
        Me.IN1_Led_Main_TS_Err.Name = "IN1_Led_Main_TS_Err"
        Me.IN1_Led_Main_TS_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN1_Led_Main_TS_Err.TabIndex = 69
        Me.IN1_Led_Main_TS_Err.Text = "TS Err"
        Me.IN1_Led_Main_TS_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN2_Led_Main_PCR_JIT_Err
        '
        Me.IN2_Led_Main_PCR_JIT_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN2_Led_Main_PCR_JIT_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN2_Led_Main_PCR_JIT_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.IN2_Led_Main_PCR_JIT_Err.ForeColor = System.Drawing.Color.Black
        Me.IN2_Led_Main_PCR_JIT_Err.Location = New System.Drawing.Point(143, 169)
        Me.IN2_Led_Main_PCR_JIT_Err.Name = "IN2_Led_Main_PCR_JIT_Err"
        Me.IN2_Led_Main_PCR_JIT_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN2_Led_Main_PCR_JIT_Err.TabIndex = 70
        Me.IN2_Led_Main_PCR_JIT_Err.Text = "PCR Jit"
        Me.IN2_Led_Main_PCR_JIT_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IN1_Led_Main_PID_Err
        '
        Me.IN1_Led_Main_PID_Err.BackColor = System.Drawing.Color.LightGray
        Me.IN1_Led_Main_PID_Err.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IN1_Led_Main_PID_Err.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.IN1_Led_Main_PID_Err.ForeColor = System.Drawing.Color.Black
        Me.IN1_Led_Main_PID_Err.Location = New System.Drawing.Point(69, 127)
        Me.IN1_Led_Main_PID_Err.Name = "IN1_Led_Main_PID_Err"
        Me.IN1_Led_Main_PID_Err.Size = New System.Drawing.Size(60, 19)
        Me.IN1_Led_Main_PID_Err.TabIndex = 70
        Me.IN1_Led_Main_PID_Err.Text = "PID Err"
        Me.IN1_Led_Main_PID_Err.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'pbForTS
        '
        Me.pbForTS.BackColor = System.Drawing.Color.Transparent
        Me.pbForTS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbForTS.Location = New System.Drawing.Point(0, 5)
        Me.pbForTS.Name = "pbForTS"
        Me.pbForTS.Size = New System.Drawing.Size(272, 229)
        Me.pbForTS.TabIndex = 83
        Me.pbForTS.TabStop = False
        '
        'Timer_PollingStatus
        '
        Me.Timer_PollingStatus.Enabled = True
        Me.Timer_PollingStatus.Interval = 20
        '
        'IN1_BP_BlinkTimer
        '
        Me.IN1_BP_BlinkTimer.Interval = 300
        '
        'IN2_BP_BlinkTimer
        '
        Me.IN2_BP_BlinkTimer.Interval = 300
        '
        'BypassTimer1
        '
        '
        'TimerFirstAfter1Sec
        '
        Me.TimerFirstAfter1Sec.Enabled = True
        Me.TimerFirstAfter1Sec.Interval = 1000
        '
        'BypassTimer2
        '
        '
        'WatchTS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(284, 244)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox_Name)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "WatchTS"
        Me.GroupBox_Name.ResumeLayout(False)
        Me.GroupBox_Name.PerformLayout()
        CType(Me.pbForTS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_Name As System.Windows.Forms.GroupBox
    Friend WithEvents IN2_Led_Main_PktLoss As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_Main_SyncErr As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_Main_CC_Err As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_Main_TS_Err As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_Main_NULL_Err As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_Main_PID_Err As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_Main_PktLoss As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_Main_SyncErr As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_Main_CC_Err As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_Main_TS_Err As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_Main_PID_Err As System.Windows.Forms.Label
    Friend WithEvents Lbl_Indicator_IN2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Indicator_IN1 As System.Windows.Forms.Label
    Friend WithEvents Btn_IN1 As System.Windows.Forms.Button
    Friend WithEvents Btn_IN2 As System.Windows.Forms.Button
    Friend WithEvents Timer_PollingStatus As System.Windows.Forms.Timer
    Friend WithEvents pbForTS As System.Windows.Forms.PictureBox
    Friend WithEvents IN1_BP_BlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents IN2_BP_BlinkTimer As System.Windows.Forms.Timer
    Friend WithEvents IN1_Led_Main_PMT_Err2 As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_Main_CRC_Err As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_Main_PCR_Err As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_Main_PCR_JIT_Err As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_Main_PTS_Err As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_Main_CAT_Err As System.Windows.Forms.Label
    Friend WithEvents IN1_Led_Main_NULL_Err As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_Main_PMT_Err2 As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_Main_CRC_Err As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_Main_PCR_Err As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_Main_PTS_Err As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_Main_CAT_Err As System.Windows.Forms.Label
    Friend WithEvents IN2_Led_Main_PCR_JIT_Err As System.Windows.Forms.Label
    Friend WithEvents BypassTimer1 As System.Windows.Forms.Timer
    Friend WithEvents TimerFirstAfter1Sec As System.Windows.Forms.Timer
    Friend WithEvents BypassTimer2 As System.Windows.Forms.Timer
End Class
