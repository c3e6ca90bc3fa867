<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVersion
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドして、コンポーネントの一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVersion))
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Lbl_PLDVersion = New System.Windows.Forms.Label
        Me.Lbl_FPGAVersion = New System.Windows.Forms.Label
        Me.Lbl_SoftwareVersion = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbl_GUIVersion = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Software"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lbl_PLDVersion)
        Me.GroupBox1.Controls.Add(Me.Lbl_FPGAVersion)
        Me.GroupBox1.Controls.Add(Me.Lbl_SoftwareVersion)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(173, 113)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Module Version"
        '
        'Lbl_PLDVersion
        '
        Me.Lbl_PLDVersion.AutoSize = True
        Me.Lbl_PLDVersion.Location = New System.Drawing.Point(87, 81)
        Me.Lbl_PLDVersion.Name = "Lbl_PLDVersion"
        Me.Lbl_PLDVersion.Size = New System.Drawing.Size(42, 12)
        Me.Lbl_PLDVersion.TabIndex = 5
        Me.Lbl_PLDVersion.Text = "XX.YYZ"
        '
        'Lbl_FPGAVersion
        '
        Me.Lbl_FPGAVersion.AutoSize = True
        Me.Lbl_FPGAVersion.Location = New System.Drawing.Point(87, 50)
        Me.Lbl_FPGAVersion.Name = "Lbl_FPGAVersion"
        Me.Lbl_FPGAVersion.Size = New System.Drawing.Size(42, 12)
        Me.Lbl_FPGAVersion.TabIndex = 4
        Me.Lbl_FPGAVersion.Text = "XX.YYZ"
        '
        'Lbl_SoftwareVersion
        '
        Me.Lbl_SoftwareVersion.AutoSize = True
        Me.Lbl_SoftwareVersion.Location = New System.Drawing.Point(87, 23)
        Me.Lbl_SoftwareVersion.Name = "Lbl_SoftwareVersion"
        Me.Lbl_SoftwareVersion.Size = New System.Drawing.Size(42, 12)
        Me.Lbl_SoftwareVersion.TabIndex = 3
        Me.Lbl_SoftwareVersion.Text = "XX.YYZ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "PLD"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "FPGA"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(110, 186)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbl_GUIVersion)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 135)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(173, 42)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GUI Version"
        '
        'lbl_GUIVersion
        '
        Me.lbl_GUIVersion.AutoSize = True
        Me.lbl_GUIVersion.Location = New System.Drawing.Point(87, 20)
        Me.lbl_GUIVersion.Name = "lbl_GUIVersion"
        Me.lbl_GUIVersion.Size = New System.Drawing.Size(35, 12)
        Me.lbl_GUIVersion.TabIndex = 3
        Me.lbl_GUIVersion.Text = "XX.YY"
        '
        'FrmVersion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(197, 221)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmVersion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Version  [255.255.255.255]"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PLDVersion As System.Windows.Forms.Label
    Friend WithEvents Lbl_FPGAVersion As System.Windows.Forms.Label
    Friend WithEvents Lbl_SoftwareVersion As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_GUIVersion As System.Windows.Forms.Label
End Class
