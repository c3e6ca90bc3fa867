<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddModule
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbModuleName = New System.Windows.Forms.TextBox()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox_ModuleType = New System.Windows.Forms.ComboBox()
        Me.nudIP1 = New System.Windows.Forms.NumericUpDown()
        Me.nudIP2 = New System.Windows.Forms.NumericUpDown()
        Me.nudIP3 = New System.Windows.Forms.NumericUpDown()
        Me.nudIP4 = New System.Windows.Forms.NumericUpDown()
        CType(Me.nudIP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudIP4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Module Name"
        '
        'tbModuleName
        '
        Me.tbModuleName.Location = New System.Drawing.Point(103, 20)
        Me.tbModuleName.MaxLength = 20
        Me.tbModuleName.Name = "tbModuleName"
        Me.tbModuleName.Size = New System.Drawing.Size(213, 19)
        Me.tbModuleName.TabIndex = 1
        '
        'Button_Cancel
        '
        Me.Button_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Button_Cancel.ForeColor = System.Drawing.Color.White
        Me.Button_Cancel.Location = New System.Drawing.Point(241, 128)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Button_Cancel.TabIndex = 8
        Me.Button_Cancel.Text = "Cancel"
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Button_OK
        '
        Me.Button_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Button_OK.ForeColor = System.Drawing.Color.White
        Me.Button_OK.Location = New System.Drawing.Point(160, 128)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(75, 23)
        Me.Button_OK.TabIndex = 7
        Me.Button_OK.Text = "OK"
        Me.Button_OK.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "IP Address"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(149, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "．"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(205, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 12)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "．"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(261, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "．"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(12, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 12)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Module Type"
        '
        'ComboBox_ModuleType
        '
        Me.ComboBox_ModuleType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ModuleType.FormattingEnabled = True
        Me.ComboBox_ModuleType.Items.AddRange(New Object() {"SDI", "TS"})
        Me.ComboBox_ModuleType.Location = New System.Drawing.Point(103, 90)
        Me.ComboBox_ModuleType.Name = "ComboBox_ModuleType"
        Me.ComboBox_ModuleType.Size = New System.Drawing.Size(213, 20)
        Me.ComboBox_ModuleType.TabIndex = 6
        '
        'nudIP1
        '
        Me.nudIP1.Location = New System.Drawing.Point(103, 55)
        Me.nudIP1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIP1.Name = "nudIP1"
        Me.nudIP1.Size = New System.Drawing.Size(45, 19)
        Me.nudIP1.TabIndex = 2
        Me.nudIP1.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'nudIP2
        '
        Me.nudIP2.Location = New System.Drawing.Point(159, 55)
        Me.nudIP2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIP2.Name = "nudIP2"
        Me.nudIP2.Size = New System.Drawing.Size(45, 19)
        Me.nudIP2.TabIndex = 3
        Me.nudIP2.Value = New Decimal(New Integer() {168, 0, 0, 0})
        '
        'nudIP3
        '
        Me.nudIP3.Location = New System.Drawing.Point(214, 55)
        Me.nudIP3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIP3.Name = "nudIP3"
        Me.nudIP3.Size = New System.Drawing.Size(45, 19)
        Me.nudIP3.TabIndex = 4
        Me.nudIP3.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'nudIP4
        '
        Me.nudIP4.Location = New System.Drawing.Point(271, 55)
        Me.nudIP4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIP4.Name = "nudIP4"
        Me.nudIP4.Size = New System.Drawing.Size(45, 19)
        Me.nudIP4.TabIndex = 5
        Me.nudIP4.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'AddModule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(331, 163)
        Me.Controls.Add(Me.nudIP4)
        Me.Controls.Add(Me.nudIP3)
        Me.Controls.Add(Me.nudIP2)
        Me.Controls.Add(Me.nudIP1)
        Me.Controls.Add(Me.ComboBox_ModuleType)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.tbModuleName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddModule"
        Me.Text = "Add Module"
        CType(Me.nudIP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudIP4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbModuleName As System.Windows.Forms.TextBox
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_OK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_ModuleType As System.Windows.Forms.ComboBox
    Friend WithEvents nudIP1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudIP2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudIP3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudIP4 As System.Windows.Forms.NumericUpDown
End Class
