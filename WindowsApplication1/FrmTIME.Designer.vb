<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTIME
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTIME))
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbSynchronizeWithNTP = New System.Windows.Forms.CheckBox
        Me.nudIP4 = New System.Windows.Forms.NumericUpDown
        Me.nudIP3 = New System.Windows.Forms.NumericUpDown
        Me.nudIP2 = New System.Windows.Forms.NumericUpDown
        Me.nudIP1 = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Cmb_NTP_Offset = New System.Windows.Forms.ComboBox
        Me.Time_Grp = New System.Windows.Forms.GroupBox
        Me.dateTimeModule = New System.Windows.Forms.DateTimePicker
        Me.Btn_TimeSet_Cansel = New System.Windows.Forms.Button
        Me.Btn_TimeSet_OK = New System.Windows.Forms.Button
        Me.Btn_TimeSet_Apply = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox30.SuspendLayout()
        CType(Me.nudIP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Time_Grp.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label6)
        Me.GroupBox30.Controls.Add(Me.cbSynchronizeWithNTP)
        Me.GroupBox30.Controls.Add(Me.nudIP4)
        Me.GroupBox30.Controls.Add(Me.nudIP3)
        Me.GroupBox30.Controls.Add(Me.nudIP2)
        Me.GroupBox30.Controls.Add(Me.nudIP1)
        Me.GroupBox30.Controls.Add(Me.Label8)
        Me.GroupBox30.Controls.Add(Me.Label10)
        Me.GroupBox30.Controls.Add(Me.Label11)
        Me.GroupBox30.Controls.Add(Me.Label5)
        Me.GroupBox30.Controls.Add(Me.Cmb_NTP_Offset)
        Me.GroupBox30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.Color.White
        Me.GroupBox30.Location = New System.Drawing.Point(16, 51)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(321, 114)
        Me.GroupBox30.TabIndex = 7
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Tag = ""
        Me.GroupBox30.Text = "NTP Setting"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(14, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 12)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "IP Address"
        '
        'cbSynchronizeWithNTP
        '
        Me.cbSynchronizeWithNTP.AutoSize = True
        Me.cbSynchronizeWithNTP.Location = New System.Drawing.Point(16, 17)
        Me.cbSynchronizeWithNTP.Name = "cbSynchronizeWithNTP"
        Me.cbSynchronizeWithNTP.Size = New System.Drawing.Size(172, 16)
        Me.cbSynchronizeWithNTP.TabIndex = 28
        Me.cbSynchronizeWithNTP.Text = "Synchronize with NTP server"
        Me.cbSynchronizeWithNTP.UseVisualStyleBackColor = True
        '
        'nudIP4
        '
        Me.nudIP4.Location = New System.Drawing.Point(258, 79)
        Me.nudIP4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIP4.Name = "nudIP4"
        Me.nudIP4.Size = New System.Drawing.Size(45, 19)
        Me.nudIP4.TabIndex = 24
        Me.nudIP4.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'nudIP3
        '
        Me.nudIP3.Location = New System.Drawing.Point(201, 79)
        Me.nudIP3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIP3.Name = "nudIP3"
        Me.nudIP3.Size = New System.Drawing.Size(45, 19)
        Me.nudIP3.TabIndex = 23
        Me.nudIP3.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'nudIP2
        '
        Me.nudIP2.Location = New System.Drawing.Point(146, 79)
        Me.nudIP2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIP2.Name = "nudIP2"
        Me.nudIP2.Size = New System.Drawing.Size(45, 19)
        Me.nudIP2.TabIndex = 22
        Me.nudIP2.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'nudIP1
        '
        Me.nudIP1.Location = New System.Drawing.Point(90, 79)
        Me.nudIP1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIP1.Name = "nudIP1"
        Me.nudIP1.Size = New System.Drawing.Size(45, 19)
        Me.nudIP1.TabIndex = 21
        Me.nudIP1.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(248, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 12)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "．"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(192, 86)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 12)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "．"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(136, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 12)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "．"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(14, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 12)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Offset"
        '
        'Cmb_NTP_Offset
        '
        Me.Cmb_NTP_Offset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_NTP_Offset.ForeColor = System.Drawing.Color.Black
        Me.Cmb_NTP_Offset.FormattingEnabled = True
        Me.Cmb_NTP_Offset.Location = New System.Drawing.Point(89, 43)
        Me.Cmb_NTP_Offset.Name = "Cmb_NTP_Offset"
        Me.Cmb_NTP_Offset.Size = New System.Drawing.Size(57, 20)
        Me.Cmb_NTP_Offset.TabIndex = 8
        Me.Cmb_NTP_Offset.TabStop = False
        '
        'Time_Grp
        '
        Me.Time_Grp.Controls.Add(Me.dateTimeModule)
        Me.Time_Grp.Controls.Add(Me.GroupBox30)
        Me.Time_Grp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Time_Grp.ForeColor = System.Drawing.Color.White
        Me.Time_Grp.Location = New System.Drawing.Point(12, 11)
        Me.Time_Grp.Name = "Time_Grp"
        Me.Time_Grp.Size = New System.Drawing.Size(353, 182)
        Me.Time_Grp.TabIndex = 10
        Me.Time_Grp.TabStop = False
        Me.Time_Grp.Text = "Time Setting"
        '
        'dateTimeModule
        '
        Me.dateTimeModule.CustomFormat = "yyyy/MM/dd HH:mm:ss"
        Me.dateTimeModule.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateTimeModule.Location = New System.Drawing.Point(16, 22)
        Me.dateTimeModule.Name = "dateTimeModule"
        Me.dateTimeModule.Size = New System.Drawing.Size(154, 19)
        Me.dateTimeModule.TabIndex = 8
        '
        'Btn_TimeSet_Cansel
        '
        Me.Btn_TimeSet_Cansel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_TimeSet_Cansel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_TimeSet_Cansel.ForeColor = System.Drawing.Color.White
        Me.Btn_TimeSet_Cansel.Location = New System.Drawing.Point(313, 202)
        Me.Btn_TimeSet_Cansel.Name = "Btn_TimeSet_Cansel"
        Me.Btn_TimeSet_Cansel.Size = New System.Drawing.Size(52, 27)
        Me.Btn_TimeSet_Cansel.TabIndex = 11
        Me.Btn_TimeSet_Cansel.Text = "Cancel"
        Me.Btn_TimeSet_Cansel.UseVisualStyleBackColor = False
        '
        'Btn_TimeSet_OK
        '
        Me.Btn_TimeSet_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_TimeSet_OK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_TimeSet_OK.ForeColor = System.Drawing.Color.White
        Me.Btn_TimeSet_OK.Location = New System.Drawing.Point(197, 202)
        Me.Btn_TimeSet_OK.Name = "Btn_TimeSet_OK"
        Me.Btn_TimeSet_OK.Size = New System.Drawing.Size(52, 27)
        Me.Btn_TimeSet_OK.TabIndex = 9
        Me.Btn_TimeSet_OK.Text = "OK"
        Me.Btn_TimeSet_OK.UseVisualStyleBackColor = False
        '
        'Btn_TimeSet_Apply
        '
        Me.Btn_TimeSet_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_TimeSet_Apply.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_TimeSet_Apply.ForeColor = System.Drawing.Color.White
        Me.Btn_TimeSet_Apply.Location = New System.Drawing.Point(255, 202)
        Me.Btn_TimeSet_Apply.Name = "Btn_TimeSet_Apply"
        Me.Btn_TimeSet_Apply.Size = New System.Drawing.Size(52, 27)
        Me.Btn_TimeSet_Apply.TabIndex = 10
        Me.Btn_TimeSet_Apply.Text = "Apply"
        Me.Btn_TimeSet_Apply.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(12, 203)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 25)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Set PC Time"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.ForeColor = System.Drawing.Color.White
        '
        'FrmTIME
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(379, 240)
        Me.Controls.Add(Me.Btn_TimeSet_Cansel)
        Me.Controls.Add(Me.Time_Grp)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Btn_TimeSet_Apply)
        Me.Controls.Add(Me.Btn_TimeSet_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmTIME"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Time Setting"
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        CType(Me.nudIP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Time_Grp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents Cmb_NTP_Offset As System.Windows.Forms.ComboBox
    Friend WithEvents Time_Grp As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Btn_TimeSet_Cansel As System.Windows.Forms.Button
    Friend WithEvents Btn_TimeSet_OK As System.Windows.Forms.Button
    Friend WithEvents Btn_TimeSet_Apply As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudIP4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudIP3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudIP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudIP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dateTimeModule As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbSynchronizeWithNTP As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
