<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.BtnClose = New System.Windows.Forms.Button
        Me.ImgContainer = New System.Windows.Forms.GroupBox
        Me.PicBox9 = New System.Windows.Forms.PictureBox
        Me.PicBox8 = New System.Windows.Forms.PictureBox
        Me.PicBox7 = New System.Windows.Forms.PictureBox
        Me.PicBox6 = New System.Windows.Forms.PictureBox
        Me.PicBox5 = New System.Windows.Forms.PictureBox
        Me.PicBox4 = New System.Windows.Forms.PictureBox
        Me.PicBox3 = New System.Windows.Forms.PictureBox
        Me.PicBox2 = New System.Windows.Forms.PictureBox
        Me.PicBox1 = New System.Windows.Forms.PictureBox
        Me.StartNewG = New System.Windows.Forms.Button
        Me.RBtnHard = New System.Windows.Forms.RadioButton
        Me.RBtnEasy = New System.Windows.Forms.RadioButton
        Me.LbScore = New System.Windows.Forms.Label
        Me.CtextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BtnHide = New System.Windows.Forms.ToolStripMenuItem
        Me.BtnHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.BtnAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.BtnQuit = New System.Windows.Forms.ToolStripMenuItem
        Me.Tm1 = New System.Windows.Forms.Timer(Me.components)
        Me.NfyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.BtnPause = New System.Windows.Forms.Button
        Me.LbLife = New System.Windows.Forms.Label
        Me.PrgBar1 = New System.Windows.Forms.ProgressBar
        Me.BtnHideBar = New System.Windows.Forms.Button
        Me.PrgLifePlus = New System.Windows.Forms.ProgressBar
        Me.PicQ1 = New System.Windows.Forms.PictureBox
        Me.PicQ2 = New System.Windows.Forms.PictureBox
        Me.TmQ = New System.Windows.Forms.Timer(Me.components)
        Me.ImgContainer.SuspendLayout()
        CType(Me.PicBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CtextMenu.SuspendLayout()
        CType(Me.PicQ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicQ2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnClose
        '
        Me.BtnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.BtnClose.FlatAppearance.BorderSize = 3
        Me.BtnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClose.ForeColor = System.Drawing.Color.Red
        Me.BtnClose.Image = My.Resources.Resources.BtnGround
        Me.BtnClose.Location = New System.Drawing.Point(380, 8)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(48, 48)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "退出"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'ImgContainer
        '
        Me.ImgContainer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ImgContainer.Controls.Add(Me.PicBox9)
        Me.ImgContainer.Controls.Add(Me.PicBox8)
        Me.ImgContainer.Controls.Add(Me.PicBox7)
        Me.ImgContainer.Controls.Add(Me.PicBox6)
        Me.ImgContainer.Controls.Add(Me.PicBox5)
        Me.ImgContainer.Controls.Add(Me.PicBox4)
        Me.ImgContainer.Controls.Add(Me.PicBox3)
        Me.ImgContainer.Controls.Add(Me.PicBox2)
        Me.ImgContainer.Controls.Add(Me.PicBox1)
        Me.ImgContainer.Location = New System.Drawing.Point(130, 145)
        Me.ImgContainer.Name = "ImgContainer"
        Me.ImgContainer.Size = New System.Drawing.Size(220, 232)
        Me.ImgContainer.TabIndex = 2
        Me.ImgContainer.TabStop = False
        '
        'PicBox9
        '
        Me.PicBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBox9.ErrorImage = My.Resources.Resources.ErrorImg
        Me.PicBox9.Image = My.Resources.Resources.SleepyImg
        Me.PicBox9.InitialImage = CType(resources.GetObject("PicBox9.InitialImage"), System.Drawing.Image)
        Me.PicBox9.Location = New System.Drawing.Point(146, 162)
        Me.PicBox9.Name = "PicBox9"
        Me.PicBox9.Size = New System.Drawing.Size(64, 64)
        Me.PicBox9.TabIndex = 8
        Me.PicBox9.TabStop = False
        '
        'PicBox8
        '
        Me.PicBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBox8.ErrorImage = My.Resources.Resources.ErrorImg
        Me.PicBox8.Image = My.Resources.Resources.SleepyImg
        Me.PicBox8.InitialImage = CType(resources.GetObject("PicBox8.InitialImage"), System.Drawing.Image)
        Me.PicBox8.Location = New System.Drawing.Point(76, 160)
        Me.PicBox8.Name = "PicBox8"
        Me.PicBox8.Size = New System.Drawing.Size(64, 64)
        Me.PicBox8.TabIndex = 7
        Me.PicBox8.TabStop = False
        '
        'PicBox7
        '
        Me.PicBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBox7.ErrorImage = My.Resources.Resources.ErrorImg
        Me.PicBox7.Image = My.Resources.Resources.SleepyImg
        Me.PicBox7.InitialImage = CType(resources.GetObject("PicBox7.InitialImage"), System.Drawing.Image)
        Me.PicBox7.Location = New System.Drawing.Point(6, 160)
        Me.PicBox7.Name = "PicBox7"
        Me.PicBox7.Size = New System.Drawing.Size(64, 64)
        Me.PicBox7.TabIndex = 6
        Me.PicBox7.TabStop = False
        '
        'PicBox6
        '
        Me.PicBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBox6.ErrorImage = My.Resources.Resources.ErrorImg
        Me.PicBox6.Image = My.Resources.Resources.SleepyImg
        Me.PicBox6.InitialImage = CType(resources.GetObject("PicBox6.InitialImage"), System.Drawing.Image)
        Me.PicBox6.Location = New System.Drawing.Point(146, 90)
        Me.PicBox6.Name = "PicBox6"
        Me.PicBox6.Size = New System.Drawing.Size(64, 64)
        Me.PicBox6.TabIndex = 5
        Me.PicBox6.TabStop = False
        '
        'PicBox5
        '
        Me.PicBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBox5.ErrorImage = My.Resources.Resources.ErrorImg
        Me.PicBox5.Image = My.Resources.Resources.SleepyImg
        Me.PicBox5.InitialImage = CType(resources.GetObject("PicBox5.InitialImage"), System.Drawing.Image)
        Me.PicBox5.Location = New System.Drawing.Point(76, 90)
        Me.PicBox5.Name = "PicBox5"
        Me.PicBox5.Size = New System.Drawing.Size(64, 64)
        Me.PicBox5.TabIndex = 4
        Me.PicBox5.TabStop = False
        '
        'PicBox4
        '
        Me.PicBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBox4.ErrorImage = My.Resources.Resources.ErrorImg
        Me.PicBox4.Image = My.Resources.Resources.SleepyImg
        Me.PicBox4.InitialImage = CType(resources.GetObject("PicBox4.InitialImage"), System.Drawing.Image)
        Me.PicBox4.Location = New System.Drawing.Point(6, 90)
        Me.PicBox4.Name = "PicBox4"
        Me.PicBox4.Size = New System.Drawing.Size(64, 64)
        Me.PicBox4.TabIndex = 3
        Me.PicBox4.TabStop = False
        '
        'PicBox3
        '
        Me.PicBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBox3.ErrorImage = My.Resources.Resources.ErrorImg
        Me.PicBox3.Image = My.Resources.Resources.SleepyImg
        Me.PicBox3.InitialImage = CType(resources.GetObject("PicBox3.InitialImage"), System.Drawing.Image)
        Me.PicBox3.Location = New System.Drawing.Point(146, 20)
        Me.PicBox3.Name = "PicBox3"
        Me.PicBox3.Size = New System.Drawing.Size(64, 64)
        Me.PicBox3.TabIndex = 2
        Me.PicBox3.TabStop = False
        '
        'PicBox2
        '
        Me.PicBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBox2.ErrorImage = My.Resources.Resources.ErrorImg
        Me.PicBox2.Image = My.Resources.Resources.SleepyImg
        Me.PicBox2.InitialImage = CType(resources.GetObject("PicBox2.InitialImage"), System.Drawing.Image)
        Me.PicBox2.Location = New System.Drawing.Point(76, 20)
        Me.PicBox2.Name = "PicBox2"
        Me.PicBox2.Size = New System.Drawing.Size(64, 64)
        Me.PicBox2.TabIndex = 1
        Me.PicBox2.TabStop = False
        '
        'PicBox1
        '
        Me.PicBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBox1.ErrorImage = My.Resources.Resources.ErrorImg
        Me.PicBox1.Image = My.Resources.Resources.SleepyImg
        Me.PicBox1.InitialImage = CType(resources.GetObject("PicBox1.InitialImage"), System.Drawing.Image)
        Me.PicBox1.Location = New System.Drawing.Point(6, 20)
        Me.PicBox1.Name = "PicBox1"
        Me.PicBox1.Size = New System.Drawing.Size(64, 64)
        Me.PicBox1.TabIndex = 0
        Me.PicBox1.TabStop = False
        '
        'StartNewG
        '
        Me.StartNewG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartNewG.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.StartNewG.FlatAppearance.BorderSize = 0
        Me.StartNewG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StartNewG.Image = My.Resources.Resources.BtnModeImg
        Me.StartNewG.Location = New System.Drawing.Point(23, 235)
        Me.StartNewG.Name = "StartNewG"
        Me.StartNewG.Size = New System.Drawing.Size(48, 48)
        Me.StartNewG.TabIndex = 3
        Me.StartNewG.Text = "开始游戏"
        Me.StartNewG.UseVisualStyleBackColor = True
        '
        'RBtnHard
        '
        Me.RBtnHard.AutoSize = True
        Me.RBtnHard.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBtnHard.Location = New System.Drawing.Point(77, 262)
        Me.RBtnHard.Name = "RBtnHard"
        Me.RBtnHard.Size = New System.Drawing.Size(47, 16)
        Me.RBtnHard.TabIndex = 4
        Me.RBtnHard.Text = "困难"
        Me.RBtnHard.UseVisualStyleBackColor = False
        '
        'RBtnEasy
        '
        Me.RBtnEasy.AutoSize = True
        Me.RBtnEasy.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBtnEasy.Checked = True
        Me.RBtnEasy.Location = New System.Drawing.Point(77, 240)
        Me.RBtnEasy.Name = "RBtnEasy"
        Me.RBtnEasy.Size = New System.Drawing.Size(47, 16)
        Me.RBtnEasy.TabIndex = 5
        Me.RBtnEasy.TabStop = True
        Me.RBtnEasy.Text = "简单"
        Me.RBtnEasy.UseVisualStyleBackColor = False
        '
        'LbScore
        '
        Me.LbScore.AutoSize = True
        Me.LbScore.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LbScore.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LbScore.Location = New System.Drawing.Point(179, 60)
        Me.LbScore.Name = "LbScore"
        Me.LbScore.Size = New System.Drawing.Size(57, 19)
        Me.LbScore.TabIndex = 6
        Me.LbScore.Text = "得分:"
        '
        'CtextMenu
        '
        Me.CtextMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CtextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnHide, Me.BtnHelp, Me.BtnAbout, Me.BtnQuit})
        Me.CtextMenu.Name = "CtextMenu"
        Me.CtextMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CtextMenu.Size = New System.Drawing.Size(149, 92)
        Me.CtextMenu.TabStop = True
        '
        'BtnHide
        '
        Me.BtnHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnHide.Name = "BtnHide"
        Me.BtnHide.Size = New System.Drawing.Size(148, 22)
        Me.BtnHide.Text = "隐藏到托盘区"
        '
        'BtnHelp
        '
        Me.BtnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.Size = New System.Drawing.Size(148, 22)
        Me.BtnHelp.Text = "帮助"
        '
        'BtnAbout
        '
        Me.BtnAbout.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnAbout.Name = "BtnAbout"
        Me.BtnAbout.Size = New System.Drawing.Size(148, 22)
        Me.BtnAbout.Text = "关于"
        '
        'BtnQuit
        '
        Me.BtnQuit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnQuit.Name = "BtnQuit"
        Me.BtnQuit.Size = New System.Drawing.Size(148, 22)
        Me.BtnQuit.Text = "退出"
        '
        'Tm1
        '
        Me.Tm1.Interval = 750
        '
        'NfyIcon
        '
        Me.NfyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NfyIcon.BalloonTipText = "WakeUpGame!"
        Me.NfyIcon.BalloonTipTitle = "WakeUp"
        Me.NfyIcon.ContextMenuStrip = Me.CtextMenu
        Me.NfyIcon.Icon = CType(resources.GetObject("NfyIcon.Icon"), System.Drawing.Icon)
        Me.NfyIcon.Text = "WakeUp"
        Me.NfyIcon.Visible = True
        '
        'BtnPause
        '
        Me.BtnPause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnPause.Enabled = False
        Me.BtnPause.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.BtnPause.FlatAppearance.BorderSize = 0
        Me.BtnPause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPause.Image = My.Resources.Resources.BtnModeImg
        Me.BtnPause.Location = New System.Drawing.Point(361, 235)
        Me.BtnPause.Name = "BtnPause"
        Me.BtnPause.Size = New System.Drawing.Size(48, 48)
        Me.BtnPause.TabIndex = 7
        Me.BtnPause.Text = "暂停"
        Me.BtnPause.UseVisualStyleBackColor = True
        '
        'LbLife
        '
        Me.LbLife.AutoSize = True
        Me.LbLife.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LbLife.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LbLife.Location = New System.Drawing.Point(132, 99)
        Me.LbLife.Name = "LbLife"
        Me.LbLife.Size = New System.Drawing.Size(63, 21)
        Me.LbLife.TabIndex = 11
        Me.LbLife.Text = "生命:"
        '
        'PrgBar1
        '
        Me.PrgBar1.ForeColor = System.Drawing.Color.Lime
        Me.PrgBar1.Location = New System.Drawing.Point(206, 99)
        Me.PrgBar1.MarqueeAnimationSpeed = 10
        Me.PrgBar1.Maximum = 300
        Me.PrgBar1.Name = "PrgBar1"
        Me.PrgBar1.Size = New System.Drawing.Size(134, 21)
        Me.PrgBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PrgBar1.TabIndex = 12
        Me.PrgBar1.Value = 300
        '
        'BtnHideBar
        '
        Me.BtnHideBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnHideBar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.BtnHideBar.FlatAppearance.BorderSize = 3
        Me.BtnHideBar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHideBar.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnHideBar.ForeColor = System.Drawing.Color.Red
        Me.BtnHideBar.Image = My.Resources.Resources.HideInBarImg
        Me.BtnHideBar.Location = New System.Drawing.Point(23, 0)
        Me.BtnHideBar.Name = "BtnHideBar"
        Me.BtnHideBar.Size = New System.Drawing.Size(64, 64)
        Me.BtnHideBar.TabIndex = 13
        Me.BtnHideBar.Text = "隐藏到托盘区"
        Me.BtnHideBar.UseVisualStyleBackColor = True
        '
        'PrgLifePlus
        '
        Me.PrgLifePlus.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PrgLifePlus.ForeColor = System.Drawing.Color.Red
        Me.PrgLifePlus.Location = New System.Drawing.Point(206, 126)
        Me.PrgLifePlus.MarqueeAnimationSpeed = 10
        Me.PrgLifePlus.Maximum = 25
        Me.PrgLifePlus.Name = "PrgLifePlus"
        Me.PrgLifePlus.Size = New System.Drawing.Size(64, 12)
        Me.PrgLifePlus.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PrgLifePlus.TabIndex = 14
        '
        'PicQ1
        '
        Me.PicQ1.ErrorImage = My.Resources.Resources.ErrorImg
        Me.PicQ1.Image = My.Resources.Resources.小人1左
        Me.PicQ1.InitialImage = My.Resources.Resources.KickedImg
        Me.PicQ1.Location = New System.Drawing.Point(12, 349)
        Me.PicQ1.Name = "PicQ1"
        Me.PicQ1.Size = New System.Drawing.Size(64, 119)
        Me.PicQ1.TabIndex = 15
        Me.PicQ1.TabStop = False
        '
        'PicQ2
        '
        Me.PicQ2.ErrorImage = My.Resources.Resources.ErrorImg
        Me.PicQ2.Image = My.Resources.Resources.小人1
        Me.PicQ2.InitialImage = My.Resources.Resources.KickedImg
        Me.PicQ2.Location = New System.Drawing.Point(404, 349)
        Me.PicQ2.Name = "PicQ2"
        Me.PicQ2.Size = New System.Drawing.Size(64, 119)
        Me.PicQ2.TabIndex = 16
        Me.PicQ2.TabStop = False
        '
        'TmQ
        '
        Me.TmQ.Enabled = True
        Me.TmQ.Interval = 250
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.FormBackGround
        Me.ClientSize = New System.Drawing.Size(480, 480)
        Me.ContextMenuStrip = Me.CtextMenu
        Me.Controls.Add(Me.PicQ2)
        Me.Controls.Add(Me.PicQ1)
        Me.Controls.Add(Me.PrgBar1)
        Me.Controls.Add(Me.PrgLifePlus)
        Me.Controls.Add(Me.LbLife)
        Me.Controls.Add(Me.RBtnEasy)
        Me.Controls.Add(Me.BtnPause)
        Me.Controls.Add(Me.BtnHideBar)
        Me.Controls.Add(Me.LbScore)
        Me.Controls.Add(Me.RBtnHard)
        Me.Controls.Add(Me.ImgContainer)
        Me.Controls.Add(Me.StartNewG)
        Me.Controls.Add(Me.BtnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "叫醒她"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.ImgContainer.ResumeLayout(False)
        CType(Me.PicBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CtextMenu.ResumeLayout(False)
        CType(Me.PicQ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicQ2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents ImgContainer As System.Windows.Forms.GroupBox
    Friend WithEvents PicBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StartNewG As System.Windows.Forms.Button
    Friend WithEvents RBtnHard As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnEasy As System.Windows.Forms.RadioButton
    Friend WithEvents LbScore As System.Windows.Forms.Label
    Friend WithEvents CtextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BtnHide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tm1 As System.Windows.Forms.Timer
    Friend WithEvents NfyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents BtnAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnPause As System.Windows.Forms.Button
    Friend WithEvents LbLife As System.Windows.Forms.Label
    Friend WithEvents PrgBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents BtnHideBar As System.Windows.Forms.Button
    Friend WithEvents BtnQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrgLifePlus As System.Windows.Forms.ProgressBar
    Friend WithEvents PicQ1 As System.Windows.Forms.PictureBox
    Friend WithEvents PicQ2 As System.Windows.Forms.PictureBox
    Friend WithEvents TmQ As System.Windows.Forms.Timer

End Class
