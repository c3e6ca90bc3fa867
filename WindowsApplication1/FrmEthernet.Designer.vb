Option Compare Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEthernet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEthernet))
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DefaultGw4 = New System.Windows.Forms.NumericUpDown()
        Me.DefaultGw3 = New System.Windows.Forms.NumericUpDown()
        Me.DefaultGw2 = New System.Windows.Forms.NumericUpDown()
        Me.DefaultGw1 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SubnetMask4 = New System.Windows.Forms.NumericUpDown()
        Me.SubnetMask3 = New System.Windows.Forms.NumericUpDown()
        Me.SubnetMask2 = New System.Windows.Forms.NumericUpDown()
        Me.SubnetMask1 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.IpAdr4 = New System.Windows.Forms.NumericUpDown()
        Me.IpAdr3 = New System.Windows.Forms.NumericUpDown()
        Me.IpAdr2 = New System.Windows.Forms.NumericUpDown()
        Me.IpAdr1 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Btn_Ethernet_Cansel = New System.Windows.Forms.Button()
        Me.Btn_Ethernet_Apply = New System.Windows.Forms.Button()
        Me.Btn_Ethernet_OK = New System.Windows.Forms.Button()
        Me.GroupBox30.SuspendLayout()
        CType(Me.DefaultGw4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultGw3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultGw2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultGw1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubnetMask4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubnetMask3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubnetMask2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubnetMask1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IpAdr4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IpAdr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IpAdr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IpAdr1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label5)
        Me.GroupBox30.Controls.Add(Me.DefaultGw4)
        Me.GroupBox30.Controls.Add(Me.DefaultGw3)
        Me.GroupBox30.Controls.Add(Me.DefaultGw2)
        Me.GroupBox30.Controls.Add(Me.DefaultGw1)
        Me.GroupBox30.Controls.Add(Me.Label7)
        Me.GroupBox30.Controls.Add(Me.Label9)
        Me.GroupBox30.Controls.Add(Me.Label12)
        Me.GroupBox30.Controls.Add(Me.Label1)
        Me.GroupBox30.Controls.Add(Me.SubnetMask4)
        Me.GroupBox30.Controls.Add(Me.SubnetMask3)
        Me.GroupBox30.Controls.Add(Me.SubnetMask2)
        Me.GroupBox30.Controls.Add(Me.SubnetMask1)
        Me.GroupBox30.Controls.Add(Me.Label2)
        Me.GroupBox30.Controls.Add(Me.Label3)
        Me.GroupBox30.Controls.Add(Me.Label4)
        Me.GroupBox30.Controls.Add(Me.Label6)
        Me.GroupBox30.Controls.Add(Me.IpAdr4)
        Me.GroupBox30.Controls.Add(Me.IpAdr3)
        Me.GroupBox30.Controls.Add(Me.IpAdr2)
        Me.GroupBox30.Controls.Add(Me.IpAdr1)
        Me.GroupBox30.Controls.Add(Me.Label8)
        Me.GroupBox30.Controls.Add(Me.Label10)
        Me.GroupBox30.Controls.Add(Me.Label11)
        Me.GroupBox30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.Color.White
        Me.GroupBox30.Location = New System.Drawing.Point(12, 11)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(346, 114)
        Me.GroupBox30.TabIndex = 8
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Tag = ""
        Me.GroupBox30.Text = "Ethernet Setting"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(14, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 12)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Default Gateway"
        '
        'DefaultGw4
        '
        Me.DefaultGw4.Location = New System.Drawing.Point(283, 78)
        Me.DefaultGw4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.DefaultGw4.Name = "DefaultGw4"
        Me.DefaultGw4.Size = New System.Drawing.Size(45, 19)
        Me.DefaultGw4.TabIndex = 41
        Me.DefaultGw4.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'DefaultGw3
        '
        Me.DefaultGw3.Location = New System.Drawing.Point(226, 78)
        Me.DefaultGw3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.DefaultGw3.Name = "DefaultGw3"
        Me.DefaultGw3.Size = New System.Drawing.Size(45, 19)
        Me.DefaultGw3.TabIndex = 40
        Me.DefaultGw3.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'DefaultGw2
        '
        Me.DefaultGw2.Location = New System.Drawing.Point(171, 78)
        Me.DefaultGw2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.DefaultGw2.Name = "DefaultGw2"
        Me.DefaultGw2.Size = New System.Drawing.Size(45, 19)
        Me.DefaultGw2.TabIndex = 39
        Me.DefaultGw2.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'DefaultGw1
        '
        Me.DefaultGw1.Location = New System.Drawing.Point(115, 78)
        Me.DefaultGw1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.DefaultGw1.Name = "DefaultGw1"
        Me.DefaultGw1.Size = New System.Drawing.Size(45, 19)
        Me.DefaultGw1.TabIndex = 38
        Me.DefaultGw1.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(273, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 12)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "．"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(217, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 12)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "．"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(161, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 12)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "．"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(14, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 12)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Subnet Mask"
        '
        'SubnetMask4
        '
        Me.SubnetMask4.Location = New System.Drawing.Point(283, 53)
        Me.SubnetMask4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.SubnetMask4.Name = "SubnetMask4"
        Me.SubnetMask4.Size = New System.Drawing.Size(45, 19)
        Me.SubnetMask4.TabIndex = 33
        Me.SubnetMask4.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'SubnetMask3
        '
        Me.SubnetMask3.Location = New System.Drawing.Point(226, 53)
        Me.SubnetMask3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.SubnetMask3.Name = "SubnetMask3"
        Me.SubnetMask3.Size = New System.Drawing.Size(45, 19)
        Me.SubnetMask3.TabIndex = 32
        Me.SubnetMask3.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'SubnetMask2
        '
        Me.SubnetMask2.Location = New System.Drawing.Point(171, 53)
        Me.SubnetMask2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.SubnetMask2.Name = "SubnetMask2"
        Me.SubnetMask2.Size = New System.Drawing.Size(45, 19)
        Me.SubnetMask2.TabIndex = 31
        Me.SubnetMask2.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'SubnetMask1
        '
        Me.SubnetMask1.Location = New System.Drawing.Point(115, 53)
        Me.SubnetMask1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.SubnetMask1.Name = "SubnetMask1"
        Me.SubnetMask1.Size = New System.Drawing.Size(45, 19)
        Me.SubnetMask1.TabIndex = 30
        Me.SubnetMask1.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(273, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 12)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "．"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(217, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 12)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "．"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(161, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 12)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "．"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(14, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 12)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "IP Address"
        '
        'IpAdr4
        '
        Me.IpAdr4.Location = New System.Drawing.Point(283, 28)
        Me.IpAdr4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IpAdr4.Name = "IpAdr4"
        Me.IpAdr4.Size = New System.Drawing.Size(45, 19)
        Me.IpAdr4.TabIndex = 24
        Me.IpAdr4.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'IpAdr3
        '
        Me.IpAdr3.Location = New System.Drawing.Point(226, 28)
        Me.IpAdr3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IpAdr3.Name = "IpAdr3"
        Me.IpAdr3.Size = New System.Drawing.Size(45, 19)
        Me.IpAdr3.TabIndex = 23
        Me.IpAdr3.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'IpAdr2
        '
        Me.IpAdr2.Location = New System.Drawing.Point(171, 28)
        Me.IpAdr2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IpAdr2.Name = "IpAdr2"
        Me.IpAdr2.Size = New System.Drawing.Size(45, 19)
        Me.IpAdr2.TabIndex = 22
        Me.IpAdr2.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'IpAdr1
        '
        Me.IpAdr1.Location = New System.Drawing.Point(115, 28)
        Me.IpAdr1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IpAdr1.Name = "IpAdr1"
        Me.IpAdr1.Size = New System.Drawing.Size(45, 19)
        Me.IpAdr1.TabIndex = 21
        Me.IpAdr1.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(273, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 12)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "．"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(217, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 12)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "．"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(161, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 12)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "．"
        '
        'Btn_Ethernet_Cansel
        '
        Me.Btn_Ethernet_Cansel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Ethernet_Cansel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Ethernet_Cansel.ForeColor = System.Drawing.Color.White
        Me.Btn_Ethernet_Cansel.Location = New System.Drawing.Point(306, 133)
        Me.Btn_Ethernet_Cansel.Name = "Btn_Ethernet_Cansel"
        Me.Btn_Ethernet_Cansel.Size = New System.Drawing.Size(52, 27)
        Me.Btn_Ethernet_Cansel.TabIndex = 15
        Me.Btn_Ethernet_Cansel.Text = "Cancel"
        Me.Btn_Ethernet_Cansel.UseVisualStyleBackColor = False
        '
        'Btn_Ethernet_Apply
        '
        Me.Btn_Ethernet_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Ethernet_Apply.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Ethernet_Apply.ForeColor = System.Drawing.Color.White
        Me.Btn_Ethernet_Apply.Location = New System.Drawing.Point(248, 133)
        Me.Btn_Ethernet_Apply.Name = "Btn_Ethernet_Apply"
        Me.Btn_Ethernet_Apply.Size = New System.Drawing.Size(52, 27)
        Me.Btn_Ethernet_Apply.TabIndex = 14
        Me.Btn_Ethernet_Apply.Text = "Apply"
        Me.Btn_Ethernet_Apply.UseVisualStyleBackColor = False
        '
        'Btn_Ethernet_OK
        '
        Me.Btn_Ethernet_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Ethernet_OK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Ethernet_OK.ForeColor = System.Drawing.Color.White
        Me.Btn_Ethernet_OK.Location = New System.Drawing.Point(190, 133)
        Me.Btn_Ethernet_OK.Name = "Btn_Ethernet_OK"
        Me.Btn_Ethernet_OK.Size = New System.Drawing.Size(52, 27)
        Me.Btn_Ethernet_OK.TabIndex = 13
        Me.Btn_Ethernet_OK.Text = "OK"
        Me.Btn_Ethernet_OK.UseVisualStyleBackColor = False
        '
        'FrmEthernet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(370, 170)
        Me.Controls.Add(Me.Btn_Ethernet_Cansel)
        Me.Controls.Add(Me.Btn_Ethernet_Apply)
        Me.Controls.Add(Me.Btn_Ethernet_OK)
        Me.Controls.Add(Me.GroupBox30)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmEthernet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ethernet Setting"
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        CType(Me.DefaultGw4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultGw3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultGw2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultGw1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubnetMask4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubnetMask3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubnetMask2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubnetMask1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IpAdr4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IpAdr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IpAdr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IpAdr1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents IpAdr4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IpAdr3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IpAdr2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents IpAdr1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DefaultGw4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DefaultGw3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DefaultGw2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DefaultGw1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SubnetMask4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents SubnetMask3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents SubnetMask2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents SubnetMask1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btn_Ethernet_Cansel As System.Windows.Forms.Button
    Friend WithEvents Btn_Ethernet_Apply As System.Windows.Forms.Button
    Friend WithEvents Btn_Ethernet_OK As System.Windows.Forms.Button
End Class
