<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisableSchedule
    Inherits System.Windows.Forms.Form

    'Form は dispose をオーバーライドしてコンポーネントリストをクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DisableSchedule))
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Btn_Schedule_Cancel = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_EndHour3 = New System.Windows.Forms.TextBox()
        Me.Txt_EndMinutes3 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt_StaHour3 = New System.Windows.Forms.TextBox()
        Me.Txt_StaMinutes3 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Chk_SchUse3 = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Btn_Schedule_OK = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_EndHour2 = New System.Windows.Forms.TextBox()
        Me.Txt_EndMinutes2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt_StaHour2 = New System.Windows.Forms.TextBox()
        Me.Txt_StaMinutes2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Chk_SchUse2 = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Btn_Schedule_Apply = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_EndHour1 = New System.Windows.Forms.TextBox()
        Me.Txt_EndMinutes1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_StaHour1 = New System.Windows.Forms.TextBox()
        Me.Txt_StaMinutes1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Chk_SchUse1 = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_EndHour0 = New System.Windows.Forms.TextBox()
        Me.Txt_EndMinutes0 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_StaHour0 = New System.Windows.Forms.TextBox()
        Me.Txt_StaMinutes0 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Chk_SchUse0 = New System.Windows.Forms.CheckBox()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox28
        '
        Me.GroupBox28.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox28.Controls.Add(Me.Btn_Schedule_Cancel)
        Me.GroupBox28.Controls.Add(Me.GroupBox3)
        Me.GroupBox28.Controls.Add(Me.Btn_Schedule_OK)
        Me.GroupBox28.Controls.Add(Me.GroupBox2)
        Me.GroupBox28.Controls.Add(Me.Btn_Schedule_Apply)
        Me.GroupBox28.Controls.Add(Me.GroupBox1)
        Me.GroupBox28.Controls.Add(Me.GroupBox36)
        Me.GroupBox28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox28.ForeColor = System.Drawing.Color.White
        Me.GroupBox28.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(264, 295)
        Me.GroupBox28.TabIndex = 5
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Tag = ""
        Me.GroupBox28.Text = "DisableSchedule"
        '
        'Btn_Schedule_Cancel
        '
        Me.Btn_Schedule_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Schedule_Cancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Schedule_Cancel.ForeColor = System.Drawing.Color.White
        Me.Btn_Schedule_Cancel.Location = New System.Drawing.Point(199, 258)
        Me.Btn_Schedule_Cancel.Name = "Btn_Schedule_Cancel"
        Me.Btn_Schedule_Cancel.Size = New System.Drawing.Size(53, 27)
        Me.Btn_Schedule_Cancel.TabIndex = 14
        Me.Btn_Schedule_Cancel.Text = "Cancel"
        Me.Btn_Schedule_Cancel.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel7)
        Me.GroupBox3.Controls.Add(Me.Panel8)
        Me.GroupBox3.Controls.Add(Me.Chk_SchUse3)
        Me.GroupBox3.Controls.Add(Me.ShapeContainer4)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(12, 196)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(240, 52)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "No.4"
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "Default=OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "00:00 - 00:00")
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.Txt_EndHour3)
        Me.Panel7.Controls.Add(Me.Txt_EndMinutes3)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.ForeColor = System.Drawing.Color.White
        Me.Panel7.Location = New System.Drawing.Point(161, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(70, 37)
        Me.Panel7.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(28, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(11, 15)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = ":"
        '
        'Txt_EndHour3
        '
        Me.Txt_EndHour3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_EndHour3.ForeColor = System.Drawing.Color.White
        Me.Txt_EndHour3.Location = New System.Drawing.Point(0, 16)
        Me.Txt_EndHour3.MaxLength = 4
        Me.Txt_EndHour3.Name = "Txt_EndHour3"
        Me.Txt_EndHour3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_EndHour3.Size = New System.Drawing.Size(27, 20)
        Me.Txt_EndHour3.TabIndex = 10
        Me.Txt_EndHour3.Text = "24"
        Me.Txt_EndHour3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_EndHour3.WordWrap = False
        '
        'Txt_EndMinutes3
        '
        Me.Txt_EndMinutes3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_EndMinutes3.ForeColor = System.Drawing.Color.White
        Me.Txt_EndMinutes3.Location = New System.Drawing.Point(40, 16)
        Me.Txt_EndMinutes3.MaxLength = 4
        Me.Txt_EndMinutes3.Name = "Txt_EndMinutes3"
        Me.Txt_EndMinutes3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_EndMinutes3.Size = New System.Drawing.Size(27, 20)
        Me.Txt_EndMinutes3.TabIndex = 10
        Me.Txt_EndMinutes3.Text = "24"
        Me.Txt_EndMinutes3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_EndMinutes3.WordWrap = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(3, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 14)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "End"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label15)
        Me.Panel8.Controls.Add(Me.Txt_StaHour3)
        Me.Panel8.Controls.Add(Me.Txt_StaMinutes3)
        Me.Panel8.Controls.Add(Me.Label16)
        Me.Panel8.ForeColor = System.Drawing.Color.White
        Me.Panel8.Location = New System.Drawing.Point(63, 8)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(70, 37)
        Me.Panel8.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(28, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(11, 15)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = ":"
        '
        'Txt_StaHour3
        '
        Me.Txt_StaHour3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_StaHour3.ForeColor = System.Drawing.Color.White
        Me.Txt_StaHour3.Location = New System.Drawing.Point(0, 16)
        Me.Txt_StaHour3.MaxLength = 4
        Me.Txt_StaHour3.Name = "Txt_StaHour3"
        Me.Txt_StaHour3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_StaHour3.Size = New System.Drawing.Size(27, 20)
        Me.Txt_StaHour3.TabIndex = 10
        Me.Txt_StaHour3.Text = "24"
        Me.Txt_StaHour3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_StaHour3.WordWrap = False
        '
        'Txt_StaMinutes3
        '
        Me.Txt_StaMinutes3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_StaMinutes3.ForeColor = System.Drawing.Color.White
        Me.Txt_StaMinutes3.Location = New System.Drawing.Point(40, 16)
        Me.Txt_StaMinutes3.MaxLength = 4
        Me.Txt_StaMinutes3.Name = "Txt_StaMinutes3"
        Me.Txt_StaMinutes3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_StaMinutes3.Size = New System.Drawing.Size(27, 20)
        Me.Txt_StaMinutes3.TabIndex = 10
        Me.Txt_StaMinutes3.Text = "24"
        Me.Txt_StaMinutes3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_StaMinutes3.WordWrap = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(3, 1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 14)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Start"
        '
        'Chk_SchUse3
        '
        Me.Chk_SchUse3.AutoSize = True
        Me.Chk_SchUse3.ForeColor = System.Drawing.Color.White
        Me.Chk_SchUse3.Location = New System.Drawing.Point(11, 29)
        Me.Chk_SchUse3.Name = "Chk_SchUse3"
        Me.Chk_SchUse3.Size = New System.Drawing.Size(40, 16)
        Me.Chk_SchUse3.TabIndex = 13
        Me.Chk_SchUse3.Text = "Off"
        Me.Chk_SchUse3.UseVisualStyleBackColor = True
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4})
        Me.ShapeContainer4.Size = New System.Drawing.Size(234, 34)
        Me.ShapeContainer4.TabIndex = 14
        Me.ShapeContainer4.TabStop = False
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape1"
        Me.LineShape4.X1 = 131
        Me.LineShape4.X2 = 154
        Me.LineShape4.Y1 = 19
        Me.LineShape4.Y2 = 19
        '
        'Btn_Schedule_OK
        '
        Me.Btn_Schedule_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Schedule_OK.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Schedule_OK.ForeColor = System.Drawing.Color.White
        Me.Btn_Schedule_OK.Location = New System.Drawing.Point(81, 258)
        Me.Btn_Schedule_OK.Name = "Btn_Schedule_OK"
        Me.Btn_Schedule_OK.Size = New System.Drawing.Size(53, 27)
        Me.Btn_Schedule_OK.TabIndex = 16
        Me.Btn_Schedule_OK.Text = "OK"
        Me.Btn_Schedule_OK.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.Chk_SchUse2)
        Me.GroupBox2.Controls.Add(Me.ShapeContainer3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(12, 138)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 52)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "No.3"
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "Default=OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "00:00 - 00:00")
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Txt_EndHour2)
        Me.Panel5.Controls.Add(Me.Txt_EndMinutes2)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.ForeColor = System.Drawing.Color.White
        Me.Panel5.Location = New System.Drawing.Point(161, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(70, 37)
        Me.Panel5.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(28, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 15)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = ":"
        '
        'Txt_EndHour2
        '
        Me.Txt_EndHour2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_EndHour2.ForeColor = System.Drawing.Color.White
        Me.Txt_EndHour2.Location = New System.Drawing.Point(0, 16)
        Me.Txt_EndHour2.MaxLength = 4
        Me.Txt_EndHour2.Name = "Txt_EndHour2"
        Me.Txt_EndHour2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_EndHour2.Size = New System.Drawing.Size(27, 20)
        Me.Txt_EndHour2.TabIndex = 10
        Me.Txt_EndHour2.Text = "24"
        Me.Txt_EndHour2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_EndHour2.WordWrap = False
        '
        'Txt_EndMinutes2
        '
        Me.Txt_EndMinutes2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_EndMinutes2.ForeColor = System.Drawing.Color.White
        Me.Txt_EndMinutes2.Location = New System.Drawing.Point(40, 16)
        Me.Txt_EndMinutes2.MaxLength = 4
        Me.Txt_EndMinutes2.Name = "Txt_EndMinutes2"
        Me.Txt_EndMinutes2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_EndMinutes2.Size = New System.Drawing.Size(27, 20)
        Me.Txt_EndMinutes2.TabIndex = 10
        Me.Txt_EndMinutes2.Text = "24"
        Me.Txt_EndMinutes2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_EndMinutes2.WordWrap = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(3, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 14)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "End"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.Txt_StaHour2)
        Me.Panel6.Controls.Add(Me.Txt_StaMinutes2)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.ForeColor = System.Drawing.Color.White
        Me.Panel6.Location = New System.Drawing.Point(63, 8)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(70, 37)
        Me.Panel6.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(28, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(11, 15)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = ":"
        '
        'Txt_StaHour2
        '
        Me.Txt_StaHour2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_StaHour2.ForeColor = System.Drawing.Color.White
        Me.Txt_StaHour2.Location = New System.Drawing.Point(0, 16)
        Me.Txt_StaHour2.MaxLength = 4
        Me.Txt_StaHour2.Name = "Txt_StaHour2"
        Me.Txt_StaHour2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_StaHour2.Size = New System.Drawing.Size(27, 20)
        Me.Txt_StaHour2.TabIndex = 10
        Me.Txt_StaHour2.Text = "24"
        Me.Txt_StaHour2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_StaHour2.WordWrap = False
        '
        'Txt_StaMinutes2
        '
        Me.Txt_StaMinutes2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_StaMinutes2.ForeColor = System.Drawing.Color.White
        Me.Txt_StaMinutes2.Location = New System.Drawing.Point(40, 16)
        Me.Txt_StaMinutes2.MaxLength = 4
        Me.Txt_StaMinutes2.Name = "Txt_StaMinutes2"
        Me.Txt_StaMinutes2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_StaMinutes2.Size = New System.Drawing.Size(27, 20)
        Me.Txt_StaMinutes2.TabIndex = 10
        Me.Txt_StaMinutes2.Text = "24"
        Me.Txt_StaMinutes2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_StaMinutes2.WordWrap = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(3, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 14)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Start"
        '
        'Chk_SchUse2
        '
        Me.Chk_SchUse2.AutoSize = True
        Me.Chk_SchUse2.ForeColor = System.Drawing.Color.White
        Me.Chk_SchUse2.Location = New System.Drawing.Point(11, 29)
        Me.Chk_SchUse2.Name = "Chk_SchUse2"
        Me.Chk_SchUse2.Size = New System.Drawing.Size(40, 16)
        Me.Chk_SchUse2.TabIndex = 13
        Me.Chk_SchUse2.Text = "Off"
        Me.Chk_SchUse2.UseVisualStyleBackColor = True
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3})
        Me.ShapeContainer3.Size = New System.Drawing.Size(234, 34)
        Me.ShapeContainer3.TabIndex = 14
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape1"
        Me.LineShape3.X1 = 131
        Me.LineShape3.X2 = 154
        Me.LineShape3.Y1 = 19
        Me.LineShape3.Y2 = 19
        '
        'Btn_Schedule_Apply
        '
        Me.Btn_Schedule_Apply.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.Btn_Schedule_Apply.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn_Schedule_Apply.ForeColor = System.Drawing.Color.White
        Me.Btn_Schedule_Apply.Location = New System.Drawing.Point(140, 258)
        Me.Btn_Schedule_Apply.Name = "Btn_Schedule_Apply"
        Me.Btn_Schedule_Apply.Size = New System.Drawing.Size(53, 27)
        Me.Btn_Schedule_Apply.TabIndex = 15
        Me.Btn_Schedule_Apply.Text = "Apply"
        Me.Btn_Schedule_Apply.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Chk_SchUse1)
        Me.GroupBox1.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 52)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "No.2"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Default=OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "00:00 - 00:00")
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Txt_EndHour1)
        Me.Panel3.Controls.Add(Me.Txt_EndMinutes1)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.ForeColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(161, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(70, 37)
        Me.Panel3.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(28, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = ":"
        '
        'Txt_EndHour1
        '
        Me.Txt_EndHour1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_EndHour1.ForeColor = System.Drawing.Color.White
        Me.Txt_EndHour1.Location = New System.Drawing.Point(0, 16)
        Me.Txt_EndHour1.MaxLength = 4
        Me.Txt_EndHour1.Name = "Txt_EndHour1"
        Me.Txt_EndHour1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_EndHour1.Size = New System.Drawing.Size(27, 20)
        Me.Txt_EndHour1.TabIndex = 10
        Me.Txt_EndHour1.Text = "24"
        Me.Txt_EndHour1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_EndHour1.WordWrap = False
        '
        'Txt_EndMinutes1
        '
        Me.Txt_EndMinutes1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_EndMinutes1.ForeColor = System.Drawing.Color.White
        Me.Txt_EndMinutes1.Location = New System.Drawing.Point(40, 16)
        Me.Txt_EndMinutes1.MaxLength = 4
        Me.Txt_EndMinutes1.Name = "Txt_EndMinutes1"
        Me.Txt_EndMinutes1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_EndMinutes1.Size = New System.Drawing.Size(27, 20)
        Me.Txt_EndMinutes1.TabIndex = 10
        Me.Txt_EndMinutes1.Text = "24"
        Me.Txt_EndMinutes1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_EndMinutes1.WordWrap = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 14)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "End"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Txt_StaHour1)
        Me.Panel4.Controls.Add(Me.Txt_StaMinutes1)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.ForeColor = System.Drawing.Color.White
        Me.Panel4.Location = New System.Drawing.Point(63, 8)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(70, 37)
        Me.Panel4.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(28, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = ":"
        '
        'Txt_StaHour1
        '
        Me.Txt_StaHour1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_StaHour1.ForeColor = System.Drawing.Color.White
        Me.Txt_StaHour1.Location = New System.Drawing.Point(0, 16)
        Me.Txt_StaHour1.MaxLength = 4
        Me.Txt_StaHour1.Name = "Txt_StaHour1"
        Me.Txt_StaHour1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_StaHour1.Size = New System.Drawing.Size(27, 20)
        Me.Txt_StaHour1.TabIndex = 10
        Me.Txt_StaHour1.Text = "24"
        Me.Txt_StaHour1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_StaHour1.WordWrap = False
        '
        'Txt_StaMinutes1
        '
        Me.Txt_StaMinutes1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_StaMinutes1.ForeColor = System.Drawing.Color.White
        Me.Txt_StaMinutes1.Location = New System.Drawing.Point(40, 16)
        Me.Txt_StaMinutes1.MaxLength = 4
        Me.Txt_StaMinutes1.Name = "Txt_StaMinutes1"
        Me.Txt_StaMinutes1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_StaMinutes1.Size = New System.Drawing.Size(27, 20)
        Me.Txt_StaMinutes1.TabIndex = 10
        Me.Txt_StaMinutes1.Text = "24"
        Me.Txt_StaMinutes1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_StaMinutes1.WordWrap = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(3, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 14)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Start"
        '
        'Chk_SchUse1
        '
        Me.Chk_SchUse1.AutoSize = True
        Me.Chk_SchUse1.ForeColor = System.Drawing.Color.White
        Me.Chk_SchUse1.Location = New System.Drawing.Point(11, 29)
        Me.Chk_SchUse1.Name = "Chk_SchUse1"
        Me.Chk_SchUse1.Size = New System.Drawing.Size(40, 16)
        Me.Chk_SchUse1.TabIndex = 13
        Me.Chk_SchUse1.Text = "Off"
        Me.Chk_SchUse1.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(234, 34)
        Me.ShapeContainer1.TabIndex = 14
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape1"
        Me.LineShape2.X1 = 131
        Me.LineShape2.X2 = 154
        Me.LineShape2.Y1 = 19
        Me.LineShape2.Y2 = 19
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.Panel1)
        Me.GroupBox36.Controls.Add(Me.Panel2)
        Me.GroupBox36.Controls.Add(Me.Chk_SchUse0)
        Me.GroupBox36.Controls.Add(Me.ShapeContainer2)
        Me.GroupBox36.ForeColor = System.Drawing.Color.White
        Me.GroupBox36.Location = New System.Drawing.Point(12, 22)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(240, 52)
        Me.GroupBox36.TabIndex = 7
        Me.GroupBox36.TabStop = False
        Me.GroupBox36.Text = "No.1"
        Me.ToolTip1.SetToolTip(Me.GroupBox36, "Default=OFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "00:00 - 00:00")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Txt_EndHour0)
        Me.Panel1.Controls.Add(Me.Txt_EndMinutes0)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(161, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(70, 37)
        Me.Panel1.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(28, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = ":"
        '
        'Txt_EndHour0
        '
        Me.Txt_EndHour0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_EndHour0.ForeColor = System.Drawing.Color.White
        Me.Txt_EndHour0.Location = New System.Drawing.Point(0, 16)
        Me.Txt_EndHour0.MaxLength = 4
        Me.Txt_EndHour0.Name = "Txt_EndHour0"
        Me.Txt_EndHour0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_EndHour0.Size = New System.Drawing.Size(27, 20)
        Me.Txt_EndHour0.TabIndex = 10
        Me.Txt_EndHour0.Text = "24"
        Me.Txt_EndHour0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_EndHour0.WordWrap = False
        '
        'Txt_EndMinutes0
        '
        Me.Txt_EndMinutes0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_EndMinutes0.ForeColor = System.Drawing.Color.White
        Me.Txt_EndMinutes0.Location = New System.Drawing.Point(40, 16)
        Me.Txt_EndMinutes0.MaxLength = 4
        Me.Txt_EndMinutes0.Name = "Txt_EndMinutes0"
        Me.Txt_EndMinutes0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_EndMinutes0.Size = New System.Drawing.Size(27, 20)
        Me.Txt_EndMinutes0.TabIndex = 10
        Me.Txt_EndMinutes0.Text = "24"
        Me.Txt_EndMinutes0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_EndMinutes0.WordWrap = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(3, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 14)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "End"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Txt_StaHour0)
        Me.Panel2.Controls.Add(Me.Txt_StaMinutes0)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.ForeColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(63, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(70, 37)
        Me.Panel2.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(28, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = ":"
        '
        'Txt_StaHour0
        '
        Me.Txt_StaHour0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_StaHour0.ForeColor = System.Drawing.Color.White
        Me.Txt_StaHour0.Location = New System.Drawing.Point(0, 16)
        Me.Txt_StaHour0.MaxLength = 4
        Me.Txt_StaHour0.Name = "Txt_StaHour0"
        Me.Txt_StaHour0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_StaHour0.Size = New System.Drawing.Size(27, 20)
        Me.Txt_StaHour0.TabIndex = 10
        Me.Txt_StaHour0.Text = "24"
        Me.Txt_StaHour0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_StaHour0.WordWrap = False
        '
        'Txt_StaMinutes0
        '
        Me.Txt_StaMinutes0.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_StaMinutes0.ForeColor = System.Drawing.Color.White
        Me.Txt_StaMinutes0.Location = New System.Drawing.Point(40, 16)
        Me.Txt_StaMinutes0.MaxLength = 4
        Me.Txt_StaMinutes0.Name = "Txt_StaMinutes0"
        Me.Txt_StaMinutes0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_StaMinutes0.Size = New System.Drawing.Size(27, 20)
        Me.Txt_StaMinutes0.TabIndex = 10
        Me.Txt_StaMinutes0.Text = "24"
        Me.Txt_StaMinutes0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_StaMinutes0.WordWrap = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 14)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Start"
        '
        'Chk_SchUse0
        '
        Me.Chk_SchUse0.AutoSize = True
        Me.Chk_SchUse0.ForeColor = System.Drawing.Color.White
        Me.Chk_SchUse0.Location = New System.Drawing.Point(11, 29)
        Me.Chk_SchUse0.Name = "Chk_SchUse0"
        Me.Chk_SchUse0.Size = New System.Drawing.Size(40, 16)
        Me.Chk_SchUse0.TabIndex = 13
        Me.Chk_SchUse0.Text = "Off"
        Me.Chk_SchUse0.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 15)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer2.Size = New System.Drawing.Size(234, 34)
        Me.ShapeContainer2.TabIndex = 14
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 131
        Me.LineShape1.X2 = 154
        Me.LineShape1.Y1 = 19
        Me.LineShape1.Y2 = 19
        '
        'ToolTip1
        '
        Me.ToolTip1.ForeColor = System.Drawing.Color.White
        '
        'DisableSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(288, 319)
        Me.Controls.Add(Me.GroupBox28)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DisableSchedule"
        Me.Text = "DisableSchedule"
        Me.TopMost = True
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox36 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_EndHour0 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_EndMinutes0 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_StaHour0 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_StaMinutes0 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Chk_SchUse0 As System.Windows.Forms.CheckBox
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_EndHour3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_EndMinutes3 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Txt_StaHour3 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_StaMinutes3 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Chk_SchUse3 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Txt_EndHour2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_EndMinutes2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Txt_StaHour2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_StaMinutes2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Chk_SchUse2 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_EndHour1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_EndMinutes1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_StaHour1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_StaMinutes1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Chk_SchUse1 As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Btn_Schedule_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_Schedule_OK As System.Windows.Forms.Button
    Friend WithEvents Btn_Schedule_Apply As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
