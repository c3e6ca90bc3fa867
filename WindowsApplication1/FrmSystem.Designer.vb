<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSystem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSystem))
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.BtnFactoryInit = New System.Windows.Forms.Button
        Me.Btn_System_Cancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnReboot = New System.Windows.Forms.Button
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.BtnFactoryInit)
        Me.GroupBox30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.Color.White
        Me.GroupBox30.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(134, 69)
        Me.GroupBox30.TabIndex = 9
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Tag = ""
        Me.GroupBox30.Text = "Factory Init"
        '
        'BtnFactoryInit
        '
        Me.BtnFactoryInit.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.BtnFactoryInit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnFactoryInit.ForeColor = System.Drawing.Color.White
        Me.BtnFactoryInit.Location = New System.Drawing.Point(30, 26)
        Me.BtnFactoryInit.Name = "BtnFactoryInit"
        Me.BtnFactoryInit.Size = New System.Drawing.Size(79, 27)
        Me.BtnFactoryInit.TabIndex = 71
        Me.BtnFactoryInit.Text = "Factory Init"
        Me.BtnFactoryInit.UseVisualStyleBackColor = False
        '
        'Btn_System_Cancel
        '
        Me.Btn_System_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_System_Cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_System_Cancel.ForeColor = System.Drawing.Color.White
        Me.Btn_System_Cancel.Location = New System.Drawing.Point(220, 91)
        Me.Btn_System_Cancel.Name = "Btn_System_Cancel"
        Me.Btn_System_Cancel.Size = New System.Drawing.Size(66, 27)
        Me.Btn_System_Cancel.TabIndex = 70
        Me.Btn_System_Cancel.Text = "Cancel"
        Me.Btn_System_Cancel.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnReboot)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(152, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(134, 69)
        Me.GroupBox1.TabIndex = 72
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = ""
        Me.GroupBox1.Text = "Reboot"
        '
        'BtnReboot
        '
        Me.BtnReboot.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.BtnReboot.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnReboot.ForeColor = System.Drawing.Color.White
        Me.BtnReboot.Location = New System.Drawing.Point(30, 26)
        Me.BtnReboot.Name = "BtnReboot"
        Me.BtnReboot.Size = New System.Drawing.Size(79, 27)
        Me.BtnReboot.TabIndex = 71
        Me.BtnReboot.Text = "Reboot"
        Me.BtnReboot.UseVisualStyleBackColor = False
        '
        'FrmSystem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(299, 130)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Btn_System_Cancel)
        Me.Controls.Add(Me.GroupBox30)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmSystem"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "System"
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnFactoryInit As System.Windows.Forms.Button
    Friend WithEvents Btn_System_Cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnReboot As System.Windows.Forms.Button
End Class
