<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStart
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStart))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnDelModule = New System.Windows.Forms.Button()
        Me.btnAddModule = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnDelFrame = New System.Windows.Forms.Button()
        Me.btnAddFrame = New System.Windows.Forms.Button()
        Me.TreeView_FrameAndModules = New System.Windows.Forms.TreeView()
        Me.contextMenuRightClick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList_FrameAndModule = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnShowWatchDlg = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.VersionInfo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.contextMenuRightClick.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnDelModule)
        Me.GroupBox2.Controls.Add(Me.btnAddModule)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(104, 360)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(86, 46)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Module"
        '
        'btnDelModule
        '
        Me.btnDelModule.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnDelModule.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelModule.Location = New System.Drawing.Point(46, 15)
        Me.btnDelModule.Name = "btnDelModule"
        Me.btnDelModule.Size = New System.Drawing.Size(31, 23)
        Me.btnDelModule.TabIndex = 1
        Me.btnDelModule.Text = "-"
        Me.btnDelModule.UseVisualStyleBackColor = False
        '
        'btnAddModule
        '
        Me.btnAddModule.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnAddModule.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAddModule.Location = New System.Drawing.Point(9, 15)
        Me.btnAddModule.Name = "btnAddModule"
        Me.btnAddModule.Size = New System.Drawing.Size(31, 23)
        Me.btnAddModule.TabIndex = 0
        Me.btnAddModule.Text = "＋"
        Me.btnAddModule.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnDelFrame)
        Me.GroupBox1.Controls.Add(Me.btnAddFrame)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 360)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(86, 46)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Frame"
        '
        'btnDelFrame
        '
        Me.btnDelFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnDelFrame.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelFrame.Location = New System.Drawing.Point(46, 15)
        Me.btnDelFrame.Name = "btnDelFrame"
        Me.btnDelFrame.Size = New System.Drawing.Size(31, 23)
        Me.btnDelFrame.TabIndex = 1
        Me.btnDelFrame.Text = "-"
        Me.btnDelFrame.UseVisualStyleBackColor = False
        '
        'btnAddFrame
        '
        Me.btnAddFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnAddFrame.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAddFrame.Location = New System.Drawing.Point(9, 15)
        Me.btnAddFrame.Name = "btnAddFrame"
        Me.btnAddFrame.Size = New System.Drawing.Size(31, 23)
        Me.btnAddFrame.TabIndex = 0
        Me.btnAddFrame.Text = "＋"
        Me.btnAddFrame.UseVisualStyleBackColor = False
        '
        'TreeView_FrameAndModules
        '
        Me.TreeView_FrameAndModules.ContextMenuStrip = Me.contextMenuRightClick
        Me.TreeView_FrameAndModules.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TreeView_FrameAndModules.ItemHeight = 16
        Me.TreeView_FrameAndModules.Location = New System.Drawing.Point(12, 12)
        Me.TreeView_FrameAndModules.Name = "TreeView_FrameAndModules"
        Me.TreeView_FrameAndModules.Size = New System.Drawing.Size(255, 342)
        Me.TreeView_FrameAndModules.TabIndex = 0
        '
        'contextMenuRightClick
        '
        Me.contextMenuRightClick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem, Me.ToolStripMenuItem1, Me.SettingToolStripMenuItem})
        Me.contextMenuRightClick.Name = "contextMenuRightClick"
        Me.contextMenuRightClick.Size = New System.Drawing.Size(112, 54)
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(108, 6)
        '
        'SettingToolStripMenuItem
        '
        Me.SettingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem})
        Me.SettingToolStripMenuItem.Name = "SettingToolStripMenuItem"
        Me.SettingToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.SettingToolStripMenuItem.Text = "&Setting"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.ImportToolStripMenuItem.Text = "&Import"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.ExportToolStripMenuItem.Text = "&Export"
        '
        'ImageList_FrameAndModule
        '
        Me.ImageList_FrameAndModule.ImageStream = CType(resources.GetObject("ImageList_FrameAndModule.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_FrameAndModule.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_FrameAndModule.Images.SetKeyName(0, "Frame.bmp")
        Me.ImageList_FrameAndModule.Images.SetKeyName(1, "SDI.bmp")
        Me.ImageList_FrameAndModule.Images.SetKeyName(2, "TS.bmp")
        '
        'BtnShowWatchDlg
        '
        Me.BtnShowWatchDlg.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.BtnShowWatchDlg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnShowWatchDlg.ForeColor = System.Drawing.Color.White
        Me.BtnShowWatchDlg.Image = My.Resources.Resources.viewButton
        Me.BtnShowWatchDlg.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BtnShowWatchDlg.Location = New System.Drawing.Point(10, 15)
        Me.BtnShowWatchDlg.Name = "BtnShowWatchDlg"
        Me.BtnShowWatchDlg.Size = New System.Drawing.Size(51, 23)
        Me.BtnShowWatchDlg.TabIndex = 0
        Me.BtnShowWatchDlg.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnShowWatchDlg)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(196, 360)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(71, 46)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "View"
        '
        'VersionInfo
        '
        Me.VersionInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VersionInfo.ForeColor = System.Drawing.Color.White
        Me.VersionInfo.Location = New System.Drawing.Point(180, 413)
        Me.VersionInfo.Name = "VersionInfo"
        Me.VersionInfo.Size = New System.Drawing.Size(86, 13)
        Me.VersionInfo.TabIndex = 4
        Me.VersionInfo.Text = "Ver.10.10.10.10"
        Me.VersionInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(20, 431)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(247, 9)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Copyright (C) Sample Devices Co.,Ltd. All rights reserved."
        Me.Label2.Visible = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'FrmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(279, 431)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.VersionInfo)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TreeView_FrameAndModules)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmStart"
        Me.Text = "Modules Manager"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.contextMenuRightClick.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDelModule As System.Windows.Forms.Button
    Friend WithEvents btnAddModule As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDelFrame As System.Windows.Forms.Button
    Friend WithEvents btnAddFrame As System.Windows.Forms.Button
    Friend WithEvents TreeView_FrameAndModules As System.Windows.Forms.TreeView
    Friend WithEvents ImageList_FrameAndModule As System.Windows.Forms.ImageList
    Friend WithEvents contextMenuRightClick As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnShowWatchDlg As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SettingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents VersionInfo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon

End Class
