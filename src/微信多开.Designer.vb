<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 微信多开
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(微信多开))
        Me.安装位置对话框1 = New System.Windows.Forms.OpenFileDialog()
        Me.安装位置文本框1 = New System.Windows.Forms.TextBox()
        Me.提示文字 = New System.Windows.Forms.Label()
        Me.浏览链接1 = New System.Windows.Forms.LinkLabel()
        Me.打开个数文本标签 = New System.Windows.Forms.Label()
        Me.结束进程按钮 = New System.Windows.Forms.Button()
        Me.多开按钮 = New System.Windows.Forms.Button()
        Me.打开个数滑块 = New System.Windows.Forms.TrackBar()
        Me.打开个数 = New System.Windows.Forms.Label()
        Me.定时器1 = New System.Windows.Forms.Timer(Me.components)
        Me.提示 = New System.Windows.Forms.ToolTip(Me.components)
        Me.多开后退出 = New System.Windows.Forms.CheckBox()
        Me.下载链接1 = New System.Windows.Forms.LinkLabel()
        Me.关于图标 = New System.Windows.Forms.PictureBox()
        Me.检查更新图标 = New System.Windows.Forms.PictureBox()
        Me.创建快捷方式图标 = New System.Windows.Forms.PictureBox()
        Me.下载图标 = New System.Windows.Forms.PictureBox()
        Me.安装位置文本框2 = New System.Windows.Forms.TextBox()
        Me.浏览链接2 = New System.Windows.Forms.LinkLabel()
        Me.下载链接2 = New System.Windows.Forms.LinkLabel()
        Me.定时器2 = New System.Windows.Forms.Timer(Me.components)
        Me.安装位置文本标签1 = New System.Windows.Forms.Label()
        Me.未安装提示1 = New System.Windows.Forms.Label()
        Me.选项卡 = New System.Windows.Forms.TabControl()
        Me.微信选项卡 = New System.Windows.Forms.TabPage()
        Me.企业微信选项卡 = New System.Windows.Forms.TabPage()
        Me.安装位置文本标签2 = New System.Windows.Forms.Label()
        Me.未安装提示2 = New System.Windows.Forms.Label()
        Me.安装位置对话框2 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.打开个数滑块, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.关于图标, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.检查更新图标, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.创建快捷方式图标, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.下载图标, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.选项卡.SuspendLayout()
        Me.微信选项卡.SuspendLayout()
        Me.企业微信选项卡.SuspendLayout()
        Me.SuspendLayout()
        '
        '安装位置对话框1
        '
        Me.安装位置对话框1.Filter = "微信Windows版|WeChat.exe"
        Me.安装位置对话框1.Title = "微信安装位置"
        '
        '安装位置文本框1
        '
        Me.安装位置文本框1.BackColor = System.Drawing.SystemColors.Menu
        Me.安装位置文本框1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.安装位置文本框1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.安装位置文本框1.Font = New System.Drawing.Font("微软雅黑", 7.0!)
        Me.安装位置文本框1.Location = New System.Drawing.Point(12, 40)
        Me.安装位置文本框1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.安装位置文本框1.Multiline = True
        Me.安装位置文本框1.Name = "安装位置文本框1"
        Me.安装位置文本框1.ReadOnly = True
        Me.安装位置文本框1.Size = New System.Drawing.Size(190, 30)
        Me.安装位置文本框1.TabIndex = 0
        Me.安装位置文本框1.TabStop = False
        Me.提示.SetToolTip(Me.安装位置文本框1, "微信的安装位置")
        '
        '提示文字
        '
        Me.提示文字.AutoSize = True
        Me.提示文字.Location = New System.Drawing.Point(12, 289)
        Me.提示文字.Name = "提示文字"
        Me.提示文字.Size = New System.Drawing.Size(56, 17)
        Me.提示文字.TabIndex = 1
        Me.提示文字.Text = "提示文字"
        Me.提示文字.Visible = False
        '
        '浏览链接1
        '
        Me.浏览链接1.AutoSize = True
        Me.浏览链接1.LinkColor = System.Drawing.SystemColors.ControlText
        Me.浏览链接1.Location = New System.Drawing.Point(161, 14)
        Me.浏览链接1.Name = "浏览链接1"
        Me.浏览链接1.Size = New System.Drawing.Size(41, 17)
        Me.浏览链接1.TabIndex = 1
        Me.浏览链接1.TabStop = True
        Me.浏览链接1.Text = "浏览..."
        Me.提示.SetToolTip(Me.浏览链接1, "手动选择微信的安装位置")
        '
        '打开个数文本标签
        '
        Me.打开个数文本标签.AutoSize = True
        Me.打开个数文本标签.Location = New System.Drawing.Point(12, 161)
        Me.打开个数文本标签.Name = "打开个数文本标签"
        Me.打开个数文本标签.Size = New System.Drawing.Size(56, 17)
        Me.打开个数文本标签.TabIndex = 0
        Me.打开个数文本标签.Text = "打开个数"
        '
        '结束进程按钮
        '
        Me.结束进程按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.结束进程按钮.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.结束进程按钮.Location = New System.Drawing.Point(12, 234)
        Me.结束进程按钮.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.结束进程按钮.Name = "结束进程按钮"
        Me.结束进程按钮.Size = New System.Drawing.Size(218, 33)
        Me.结束进程按钮.TabIndex = 5
        Me.结束进程按钮.Text = "结束进程"
        Me.提示.SetToolTip(Me.结束进程按钮, "结束正在运行的微信进程")
        Me.结束进程按钮.UseVisualStyleBackColor = True
        '
        '多开按钮
        '
        Me.多开按钮.Cursor = System.Windows.Forms.Cursors.Hand
        Me.多开按钮.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.多开按钮.Location = New System.Drawing.Point(12, 234)
        Me.多开按钮.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.多开按钮.Name = "多开按钮"
        Me.多开按钮.Size = New System.Drawing.Size(218, 33)
        Me.多开按钮.TabIndex = 5
        Me.多开按钮.Text = "多开微信"
        Me.提示.SetToolTip(Me.多开按钮, "多开")
        Me.多开按钮.UseVisualStyleBackColor = True
        '
        '打开个数滑块
        '
        Me.打开个数滑块.Cursor = System.Windows.Forms.Cursors.Hand
        Me.打开个数滑块.LargeChange = 1
        Me.打开个数滑块.Location = New System.Drawing.Point(74, 150)
        Me.打开个数滑块.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.打开个数滑块.Maximum = 5
        Me.打开个数滑块.Minimum = 1
        Me.打开个数滑块.Name = "打开个数滑块"
        Me.打开个数滑块.Size = New System.Drawing.Size(129, 45)
        Me.打开个数滑块.TabIndex = 3
        Me.打开个数滑块.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.提示.SetToolTip(Me.打开个数滑块, "拖动滑块选择需要打开的个数")
        Me.打开个数滑块.Value = 1
        '
        '打开个数
        '
        Me.打开个数.Location = New System.Drawing.Point(213, 161)
        Me.打开个数.Name = "打开个数"
        Me.打开个数.Size = New System.Drawing.Size(17, 17)
        Me.打开个数.TabIndex = 0
        Me.打开个数.Text = "1"
        Me.打开个数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '定时器1
        '
        Me.定时器1.Enabled = True
        Me.定时器1.Interval = 500
        '
        '多开后退出
        '
        Me.多开后退出.AutoSize = True
        Me.多开后退出.Location = New System.Drawing.Point(15, 203)
        Me.多开后退出.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.多开后退出.Name = "多开后退出"
        Me.多开后退出.Size = New System.Drawing.Size(171, 21)
        Me.多开后退出.TabIndex = 4
        Me.多开后退出.Text = "成功多开后自动退出本程序"
        Me.提示.SetToolTip(Me.多开后退出, "成功多开后自动退出本应用程序")
        Me.多开后退出.UseVisualStyleBackColor = True
        '
        '下载链接1
        '
        Me.下载链接1.AutoSize = True
        Me.下载链接1.LinkColor = System.Drawing.SystemColors.ControlText
        Me.下载链接1.Location = New System.Drawing.Point(118, 14)
        Me.下载链接1.Name = "下载链接1"
        Me.下载链接1.Size = New System.Drawing.Size(41, 17)
        Me.下载链接1.TabIndex = 0
        Me.下载链接1.TabStop = True
        Me.下载链接1.Text = "下载..."
        Me.提示.SetToolTip(Me.下载链接1, "打开微信官网下载微信 Windows 版")
        Me.下载链接1.Visible = False
        '
        '关于图标
        '
        Me.关于图标.Cursor = System.Windows.Forms.Cursors.Hand
        Me.关于图标.Image = CType(resources.GetObject("关于图标.Image"), System.Drawing.Image)
        Me.关于图标.Location = New System.Drawing.Point(214, 290)
        Me.关于图标.Name = "关于图标"
        Me.关于图标.Size = New System.Drawing.Size(16, 16)
        Me.关于图标.TabIndex = 14
        Me.关于图标.TabStop = False
        Me.提示.SetToolTip(Me.关于图标, "关于")
        '
        '检查更新图标
        '
        Me.检查更新图标.Cursor = System.Windows.Forms.Cursors.Hand
        Me.检查更新图标.Image = CType(resources.GetObject("检查更新图标.Image"), System.Drawing.Image)
        Me.检查更新图标.Location = New System.Drawing.Point(192, 290)
        Me.检查更新图标.Name = "检查更新图标"
        Me.检查更新图标.Size = New System.Drawing.Size(16, 16)
        Me.检查更新图标.TabIndex = 15
        Me.检查更新图标.TabStop = False
        Me.提示.SetToolTip(Me.检查更新图标, "检查更新")
        '
        '创建快捷方式图标
        '
        Me.创建快捷方式图标.Cursor = System.Windows.Forms.Cursors.Hand
        Me.创建快捷方式图标.Image = CType(resources.GetObject("创建快捷方式图标.Image"), System.Drawing.Image)
        Me.创建快捷方式图标.Location = New System.Drawing.Point(170, 290)
        Me.创建快捷方式图标.Name = "创建快捷方式图标"
        Me.创建快捷方式图标.Size = New System.Drawing.Size(16, 16)
        Me.创建快捷方式图标.TabIndex = 16
        Me.创建快捷方式图标.TabStop = False
        Me.提示.SetToolTip(Me.创建快捷方式图标, "创建桌面快捷方式" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "快捷方式将包含打开个数和多开后退出两个选项的运行参数")
        '
        '下载图标
        '
        Me.下载图标.Cursor = System.Windows.Forms.Cursors.Hand
        Me.下载图标.Image = CType(resources.GetObject("下载图标.Image"), System.Drawing.Image)
        Me.下载图标.Location = New System.Drawing.Point(148, 290)
        Me.下载图标.Name = "下载图标"
        Me.下载图标.Size = New System.Drawing.Size(16, 16)
        Me.下载图标.TabIndex = 17
        Me.下载图标.TabStop = False
        Me.提示.SetToolTip(Me.下载图标, "官网下载" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "打开官网下载微信/企业微信")
        Me.下载图标.Visible = False
        '
        '安装位置文本框2
        '
        Me.安装位置文本框2.BackColor = System.Drawing.SystemColors.Menu
        Me.安装位置文本框2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.安装位置文本框2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.安装位置文本框2.Font = New System.Drawing.Font("微软雅黑", 7.0!)
        Me.安装位置文本框2.Location = New System.Drawing.Point(12, 40)
        Me.安装位置文本框2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.安装位置文本框2.Multiline = True
        Me.安装位置文本框2.Name = "安装位置文本框2"
        Me.安装位置文本框2.ReadOnly = True
        Me.安装位置文本框2.Size = New System.Drawing.Size(190, 30)
        Me.安装位置文本框2.TabIndex = 20
        Me.安装位置文本框2.TabStop = False
        Me.提示.SetToolTip(Me.安装位置文本框2, "企业微信的安装位置")
        '
        '浏览链接2
        '
        Me.浏览链接2.AutoSize = True
        Me.浏览链接2.LinkColor = System.Drawing.SystemColors.ControlText
        Me.浏览链接2.Location = New System.Drawing.Point(161, 14)
        Me.浏览链接2.Name = "浏览链接2"
        Me.浏览链接2.Size = New System.Drawing.Size(41, 17)
        Me.浏览链接2.TabIndex = 22
        Me.浏览链接2.TabStop = True
        Me.浏览链接2.Text = "浏览..."
        Me.提示.SetToolTip(Me.浏览链接2, "手动选择企业微信的安装位置")
        Me.浏览链接2.Visible = False
        '
        '下载链接2
        '
        Me.下载链接2.AutoSize = True
        Me.下载链接2.LinkColor = System.Drawing.SystemColors.ControlText
        Me.下载链接2.Location = New System.Drawing.Point(161, 14)
        Me.下载链接2.Name = "下载链接2"
        Me.下载链接2.Size = New System.Drawing.Size(41, 17)
        Me.下载链接2.TabIndex = 21
        Me.下载链接2.TabStop = True
        Me.下载链接2.Text = "下载..."
        Me.提示.SetToolTip(Me.下载链接2, "打开企业微信官网下载企业微信 Windows 版")
        Me.下载链接2.Visible = False
        '
        '定时器2
        '
        Me.定时器2.Enabled = True
        Me.定时器2.Interval = 5000
        '
        '安装位置文本标签1
        '
        Me.安装位置文本标签1.AutoSize = True
        Me.安装位置文本标签1.Location = New System.Drawing.Point(9, 14)
        Me.安装位置文本标签1.Name = "安装位置文本标签1"
        Me.安装位置文本标签1.Size = New System.Drawing.Size(56, 17)
        Me.安装位置文本标签1.TabIndex = 0
        Me.安装位置文本标签1.Text = "安装位置"
        '
        '未安装提示1
        '
        Me.未安装提示1.AutoSize = True
        Me.未安装提示1.Font = New System.Drawing.Font("微软雅黑", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.未安装提示1.Location = New System.Drawing.Point(43, 40)
        Me.未安装提示1.Name = "未安装提示1"
        Me.未安装提示1.Size = New System.Drawing.Size(127, 32)
        Me.未安装提示1.TabIndex = 18
        Me.未安装提示1.Text = "微信未安装，点击""下载""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "进入官网下载"
        Me.未安装提示1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.未安装提示1.Visible = False
        '
        '选项卡
        '
        Me.选项卡.Controls.Add(Me.微信选项卡)
        Me.选项卡.Controls.Add(Me.企业微信选项卡)
        Me.选项卡.Location = New System.Drawing.Point(12, 12)
        Me.选项卡.Name = "选项卡"
        Me.选项卡.SelectedIndex = 0
        Me.选项卡.Size = New System.Drawing.Size(222, 118)
        Me.选项卡.TabIndex = 0
        '
        '微信选项卡
        '
        Me.微信选项卡.Controls.Add(Me.安装位置文本标签1)
        Me.微信选项卡.Controls.Add(Me.未安装提示1)
        Me.微信选项卡.Controls.Add(Me.安装位置文本框1)
        Me.微信选项卡.Controls.Add(Me.浏览链接1)
        Me.微信选项卡.Controls.Add(Me.下载链接1)
        Me.微信选项卡.Location = New System.Drawing.Point(4, 26)
        Me.微信选项卡.Name = "微信选项卡"
        Me.微信选项卡.Padding = New System.Windows.Forms.Padding(3)
        Me.微信选项卡.Size = New System.Drawing.Size(214, 88)
        Me.微信选项卡.TabIndex = 0
        Me.微信选项卡.Text = "微信"
        Me.微信选项卡.UseVisualStyleBackColor = True
        '
        '企业微信选项卡
        '
        Me.企业微信选项卡.Controls.Add(Me.安装位置文本标签2)
        Me.企业微信选项卡.Controls.Add(Me.未安装提示2)
        Me.企业微信选项卡.Controls.Add(Me.安装位置文本框2)
        Me.企业微信选项卡.Controls.Add(Me.浏览链接2)
        Me.企业微信选项卡.Controls.Add(Me.下载链接2)
        Me.企业微信选项卡.Location = New System.Drawing.Point(4, 26)
        Me.企业微信选项卡.Name = "企业微信选项卡"
        Me.企业微信选项卡.Padding = New System.Windows.Forms.Padding(3)
        Me.企业微信选项卡.Size = New System.Drawing.Size(214, 88)
        Me.企业微信选项卡.TabIndex = 1
        Me.企业微信选项卡.Text = "企业微信"
        Me.企业微信选项卡.UseVisualStyleBackColor = True
        '
        '安装位置文本标签2
        '
        Me.安装位置文本标签2.AutoSize = True
        Me.安装位置文本标签2.Location = New System.Drawing.Point(9, 14)
        Me.安装位置文本标签2.Name = "安装位置文本标签2"
        Me.安装位置文本标签2.Size = New System.Drawing.Size(56, 17)
        Me.安装位置文本标签2.TabIndex = 19
        Me.安装位置文本标签2.Text = "安装位置"
        '
        '未安装提示2
        '
        Me.未安装提示2.AutoSize = True
        Me.未安装提示2.Font = New System.Drawing.Font("微软雅黑", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.未安装提示2.Location = New System.Drawing.Point(38, 40)
        Me.未安装提示2.Name = "未安装提示2"
        Me.未安装提示2.Size = New System.Drawing.Size(149, 32)
        Me.未安装提示2.TabIndex = 23
        Me.未安装提示2.Text = "企业微信未安装，点击""下载""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "进入官网下载"
        Me.未安装提示2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.未安装提示2.Visible = False
        '
        '安装位置对话框2
        '
        Me.安装位置对话框2.Filter = "企业微信Windows版|WXWork.exe"
        Me.安装位置对话框2.Title = "企业微信安装位置"
        '
        '微信多开
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(245, 319)
        Me.Controls.Add(Me.选项卡)
        Me.Controls.Add(Me.下载图标)
        Me.Controls.Add(Me.创建快捷方式图标)
        Me.Controls.Add(Me.检查更新图标)
        Me.Controls.Add(Me.关于图标)
        Me.Controls.Add(Me.多开后退出)
        Me.Controls.Add(Me.打开个数)
        Me.Controls.Add(Me.打开个数滑块)
        Me.Controls.Add(Me.多开按钮)
        Me.Controls.Add(Me.结束进程按钮)
        Me.Controls.Add(Me.打开个数文本标签)
        Me.Controls.Add(Me.提示文字)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "微信多开"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "微信多开"
        Me.提示.SetToolTip(Me, "同时运行多个微信" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "个人和工作微信同时登录")
        Me.TopMost = True
        CType(Me.打开个数滑块, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.关于图标, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.检查更新图标, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.创建快捷方式图标, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.下载图标, System.ComponentModel.ISupportInitialize).EndInit()
        Me.选项卡.ResumeLayout(False)
        Me.微信选项卡.ResumeLayout(False)
        Me.微信选项卡.PerformLayout()
        Me.企业微信选项卡.ResumeLayout(False)
        Me.企业微信选项卡.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 安装位置对话框1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents 安装位置文本框1 As System.Windows.Forms.TextBox
    Friend WithEvents 提示文字 As System.Windows.Forms.Label
    Friend WithEvents 浏览链接1 As System.Windows.Forms.LinkLabel
    Friend WithEvents 打开个数文本标签 As System.Windows.Forms.Label
    Friend WithEvents 结束进程按钮 As System.Windows.Forms.Button
    Friend WithEvents 多开按钮 As System.Windows.Forms.Button
    Friend WithEvents 打开个数滑块 As System.Windows.Forms.TrackBar
    Friend WithEvents 打开个数 As System.Windows.Forms.Label
    Friend WithEvents 定时器1 As System.Windows.Forms.Timer
    Friend WithEvents 提示 As System.Windows.Forms.ToolTip
    Friend WithEvents 多开后退出 As System.Windows.Forms.CheckBox
    Friend WithEvents 下载链接1 As System.Windows.Forms.LinkLabel
    Friend WithEvents 关于图标 As System.Windows.Forms.PictureBox
    Friend WithEvents 检查更新图标 As System.Windows.Forms.PictureBox
    Friend WithEvents 创建快捷方式图标 As System.Windows.Forms.PictureBox
    Friend WithEvents 定时器2 As System.Windows.Forms.Timer
    Friend WithEvents 安装位置文本标签1 As System.Windows.Forms.Label
    Friend WithEvents 下载图标 As System.Windows.Forms.PictureBox
    Friend WithEvents 未安装提示1 As System.Windows.Forms.Label
    Friend WithEvents 选项卡 As System.Windows.Forms.TabControl
    Friend WithEvents 微信选项卡 As System.Windows.Forms.TabPage
    Friend WithEvents 企业微信选项卡 As System.Windows.Forms.TabPage
    Friend WithEvents 安装位置文本标签2 As System.Windows.Forms.Label
    Friend WithEvents 未安装提示2 As System.Windows.Forms.Label
    Friend WithEvents 安装位置文本框2 As System.Windows.Forms.TextBox
    Friend WithEvents 浏览链接2 As System.Windows.Forms.LinkLabel
    Friend WithEvents 下载链接2 As System.Windows.Forms.LinkLabel
    Friend WithEvents 安装位置对话框2 As System.Windows.Forms.OpenFileDialog
End Class
