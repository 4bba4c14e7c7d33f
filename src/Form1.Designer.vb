Partial Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picBee1 = New System.Windows.Forms.PictureBox()
        Me.picShot1 = New System.Windows.Forms.PictureBox()
        Me.tmrMain1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtHiscore = New System.Windows.Forms.Label()
        Me.txtLife = New System.Windows.Forms.Label()
        Me.lblLife = New System.Windows.Forms.Label()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.lblScorebk = New System.Windows.Forms.Label()
        Me.picFlyer = New System.Windows.Forms.PictureBox()
        Me.picWork = New System.Windows.Forms.PictureBox()
        Me.picGame = New System.Windows.Forms.PictureBox()
        Me.picBack0 = New System.Windows.Forms.PictureBox()
        Me.picBon1 = New System.Windows.Forms.PictureBox()
        Me.picBon2 = New System.Windows.Forms.PictureBox()
        Me.picBon3 = New System.Windows.Forms.PictureBox()
        Me.picBon4 = New System.Windows.Forms.PictureBox()
        Me.picBon5 = New System.Windows.Forms.PictureBox()
        Me.picBon6 = New System.Windows.Forms.PictureBox()
        Me.picBon7 = New System.Windows.Forms.PictureBox()
        Me.picBon8 = New System.Windows.Forms.PictureBox()
        Me.picBon9 = New System.Windows.Forms.PictureBox()
        Me.picBon10 = New System.Windows.Forms.PictureBox()
        Me.picVal1 = New System.Windows.Forms.PictureBox()
        Me.picVal2 = New System.Windows.Forms.PictureBox()
        Me.picVal3 = New System.Windows.Forms.PictureBox()
        Me.picVal4 = New System.Windows.Forms.PictureBox()
        Me.picVal5 = New System.Windows.Forms.PictureBox()
        Me.picVal6 = New System.Windows.Forms.PictureBox()
        Me.picVal7 = New System.Windows.Forms.PictureBox()
        Me.picVal8 = New System.Windows.Forms.PictureBox()
        Me.picVal9 = New System.Windows.Forms.PictureBox()
        Me.picVal10 = New System.Windows.Forms.PictureBox()
        Me.picVal11 = New System.Windows.Forms.PictureBox()
        Me.picVal12 = New System.Windows.Forms.PictureBox()
        Me.picVal13 = New System.Windows.Forms.PictureBox()
        Me.picVal14 = New System.Windows.Forms.PictureBox()
        Me.picVal15 = New System.Windows.Forms.PictureBox()
        Me.picVal16 = New System.Windows.Forms.PictureBox()
        Me.picVal17 = New System.Windows.Forms.PictureBox()
        Me.picVal18 = New System.Windows.Forms.PictureBox()
        Me.picVal19 = New System.Windows.Forms.PictureBox()
        Me.picVal20 = New System.Windows.Forms.PictureBox()
        Me.picVal21 = New System.Windows.Forms.PictureBox()
        Me.picVal22 = New System.Windows.Forms.PictureBox()
        Me.picVal23 = New System.Windows.Forms.PictureBox()
        Me.picVal24 = New System.Windows.Forms.PictureBox()
        Me.picBoss1 = New System.Windows.Forms.PictureBox()
        Me.picBack1 = New System.Windows.Forms.PictureBox()
        Me.mnuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu1st = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu2st = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu3st = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu4st = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu5st = New System.Windows.Forms.ToolStripMenuItem()
        Me.GRAPHICToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DOTEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutBox1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuScreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.YokoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTwoPointOneD = New System.Windows.Forms.ToolStripMenuItem()
        Me.TwoPointOneDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TwoDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLock = New System.Windows.Forms.ToolStripMenuItem()
        Me.LockOnONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LockOnOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuScore = New System.Windows.Forms.ToolStripMenuItem()
        Me.SCOREONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SCOREOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBgm = New System.Windows.Forms.ToolStripMenuItem()
        Me.BGMOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BGMOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.picVall1 = New System.Windows.Forms.PictureBox()
        Me.picTitle0 = New System.Windows.Forms.PictureBox()
        Me.picMyRay1 = New System.Windows.Forms.PictureBox()
        Me.picBee1t = New System.Windows.Forms.PictureBox()
        Me.picBee2t = New System.Windows.Forms.PictureBox()
        Me.picBack2 = New System.Windows.Forms.PictureBox()
        Me.picMyRay1_0 = New System.Windows.Forms.PictureBox()
        Me.picMyRay1_1 = New System.Windows.Forms.PictureBox()
        Me.picMyRay1_2 = New System.Windows.Forms.PictureBox()
        Me.picMyRay1_3 = New System.Windows.Forms.PictureBox()
        Me.picMyRay1_4 = New System.Windows.Forms.PictureBox()
        Me.picTitle1 = New System.Windows.Forms.PictureBox()
        Me.picBack3 = New System.Windows.Forms.PictureBox()
        Me.picBoss2 = New System.Windows.Forms.PictureBox()
        Me.tmrMain2 = New System.Windows.Forms.Timer(Me.components)
        Me.picTray1_0 = New System.Windows.Forms.PictureBox()
        Me.picTray1_1 = New System.Windows.Forms.PictureBox()
        Me.picTray1_2 = New System.Windows.Forms.PictureBox()
        Me.picTray1_3 = New System.Windows.Forms.PictureBox()
        Me.picTray1_4 = New System.Windows.Forms.PictureBox()
        Me.picTitle2 = New System.Windows.Forms.PictureBox()
        Me.picTitle3 = New System.Windows.Forms.PictureBox()
        Me.picFlyer1_op1 = New System.Windows.Forms.PictureBox()
        Me.picCoin1_1 = New System.Windows.Forms.PictureBox()
        Me.picZayBon3 = New System.Windows.Forms.PictureBox()
        Me.picBoss3 = New System.Windows.Forms.PictureBox()
        Me.picBoss4 = New System.Windows.Forms.PictureBox()
        Me.picBoss5 = New System.Windows.Forms.PictureBox()
        Me.picBack4 = New System.Windows.Forms.PictureBox()
        Me.tmrMain3 = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMain4 = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMain5 = New System.Windows.Forms.Timer(Me.components)
        Me.picSbf1 = New System.Windows.Forms.PictureBox()
        Me.picLock1_1 = New System.Windows.Forms.PictureBox()
        Me.picLock1_2 = New System.Windows.Forms.PictureBox()
        Me.picLock1_3 = New System.Windows.Forms.PictureBox()
        Me.lblScoreRanking = New System.Windows.Forms.Label()
        Me.lblNo1 = New System.Windows.Forms.Label()
        Me.lblNo2 = New System.Windows.Forms.Label()
        Me.lblNo3 = New System.Windows.Forms.Label()
        Me.lblNo4 = New System.Windows.Forms.Label()
        Me.lblNo5 = New System.Windows.Forms.Label()
        Me.lblNo6 = New System.Windows.Forms.Label()
        Me.lblNo7 = New System.Windows.Forms.Label()
        Me.lblNo8 = New System.Windows.Forms.Label()
        Me.txtNo1 = New System.Windows.Forms.TextBox()
        Me.txtNo2 = New System.Windows.Forms.TextBox()
        Me.txtNo3 = New System.Windows.Forms.TextBox()
        Me.txtNo4 = New System.Windows.Forms.TextBox()
        Me.txtNo5 = New System.Windows.Forms.TextBox()
        Me.txtNo6 = New System.Windows.Forms.TextBox()
        Me.txtNo7 = New System.Windows.Forms.TextBox()
        Me.txtNo8 = New System.Windows.Forms.TextBox()
        Me.txtScore = New System.Windows.Forms.TextBox()
        CType(Me.picBee1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFlyer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWork, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBon4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBon5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBon6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBon7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBon8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBon9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBon10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVal24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBoss1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        CType(Me.picVall1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyRay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBee1t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBee2t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyRay1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyRay1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyRay1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyRay1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyRay1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBoss2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTray1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTray1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTray1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTray1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTray1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitle3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFlyer1_op1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCoin1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZayBon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBoss3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBoss4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBoss5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSbf1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLock1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLock1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLock1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picBee1
        '
        Me.picBee1.BackColor = System.Drawing.SystemColors.Control
        Me.picBee1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picBee1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picBee1.Location = New System.Drawing.Point(720, 154)
        Me.picBee1.Name = "picBee1"
        Me.picBee1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picBee1.Size = New System.Drawing.Size(25, 25)
        Me.picBee1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBee1.TabIndex = 12
        Me.picBee1.TabStop = False
        Me.picBee1.Visible = False
        '
        'picShot1
        '
        Me.picShot1.BackColor = System.Drawing.SystemColors.Control
        Me.picShot1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picShot1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picShot1.Location = New System.Drawing.Point(790, 155)
        Me.picShot1.Name = "picShot1"
        Me.picShot1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picShot1.Size = New System.Drawing.Size(25, 25)
        Me.picShot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picShot1.TabIndex = 3
        Me.picShot1.TabStop = False
        Me.picShot1.Visible = False
        '
        'tmrMain1
        '
        Me.tmrMain1.Interval = 33
        '
        'txtHiscore
        '
        Me.txtHiscore.BackColor = System.Drawing.Color.MediumBlue
        Me.txtHiscore.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtHiscore.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiscore.ForeColor = System.Drawing.Color.Yellow
        Me.txtHiscore.Location = New System.Drawing.Point(266, 316)
        Me.txtHiscore.Name = "txtHiscore"
        Me.txtHiscore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHiscore.Size = New System.Drawing.Size(115, 17)
        Me.txtHiscore.TabIndex = 9
        Me.txtHiscore.Text = "0"
        Me.txtHiscore.Visible = False
        '
        'txtLife
        '
        Me.txtLife.BackColor = System.Drawing.Color.SeaGreen
        Me.txtLife.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtLife.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtLife.ForeColor = System.Drawing.Color.Yellow
        Me.txtLife.Location = New System.Drawing.Point(436, 315)
        Me.txtLife.Name = "txtLife"
        Me.txtLife.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLife.Size = New System.Drawing.Size(25, 17)
        Me.txtLife.TabIndex = 8
        Me.txtLife.Text = "0"
        Me.txtLife.Visible = False
        '
        'lblLife
        '
        Me.lblLife.AutoSize = True
        Me.lblLife.BackColor = System.Drawing.Color.Blue
        Me.lblLife.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLife.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLife.ForeColor = System.Drawing.Color.White
        Me.lblLife.Location = New System.Drawing.Point(387, 317)
        Me.lblLife.Name = "lblLife"
        Me.lblLife.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLife.Size = New System.Drawing.Size(43, 16)
        Me.lblLife.TabIndex = 7
        Me.lblLife.Text = "LIFE"
        Me.lblLife.Visible = False
        '
        'lblScore
        '
        Me.lblScore.AutoSize = True
        Me.lblScore.BackColor = System.Drawing.Color.Blue
        Me.lblScore.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScore.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblScore.ForeColor = System.Drawing.Color.SpringGreen
        Me.lblScore.Location = New System.Drawing.Point(-2, 322)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScore.Size = New System.Drawing.Size(58, 11)
        Me.lblScore.TabIndex = 5
        Me.lblScore.Text = "1P Score"
        Me.lblScore.Visible = False
        '
        'lblScorebk
        '
        Me.lblScorebk.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblScorebk.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScorebk.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblScorebk.ForeColor = System.Drawing.Color.Yellow
        Me.lblScorebk.Location = New System.Drawing.Point(-2, 24)
        Me.lblScorebk.Name = "lblScorebk"
        Me.lblScorebk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScorebk.Size = New System.Drawing.Size(182, 19)
        Me.lblScorebk.TabIndex = 4
        Me.lblScorebk.Text = "1P Score"
        Me.lblScorebk.Visible = False
        '
        'picFlyer
        '
        Me.picFlyer.BackColor = System.Drawing.Color.Transparent
        Me.picFlyer.Location = New System.Drawing.Point(821, 106)
        Me.picFlyer.Name = "picFlyer"
        Me.picFlyer.Size = New System.Drawing.Size(100, 50)
        Me.picFlyer.TabIndex = 16
        Me.picFlyer.TabStop = False
        Me.picFlyer.Visible = False
        '
        'picWork
        '
        Me.picWork.Location = New System.Drawing.Point(0, 24)
        Me.picWork.Name = "picWork"
        Me.picWork.Size = New System.Drawing.Size(100, 50)
        Me.picWork.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picWork.TabIndex = 17
        Me.picWork.TabStop = False
        Me.picWork.Visible = False
        '
        'picGame
        '
        Me.picGame.Location = New System.Drawing.Point(0, 24)
        Me.picGame.Name = "picGame"
        Me.picGame.Size = New System.Drawing.Size(640, 360)
        Me.picGame.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGame.TabIndex = 18
        Me.picGame.TabStop = False
        '
        'picBack0
        '
        Me.picBack0.Location = New System.Drawing.Point(790, 24)
        Me.picBack0.Name = "picBack0"
        Me.picBack0.Size = New System.Drawing.Size(100, 50)
        Me.picBack0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBack0.TabIndex = 19
        Me.picBack0.TabStop = False
        Me.picBack0.Visible = False
        '
        'picBon1
        '
        Me.picBon1.Location = New System.Drawing.Point(705, 249)
        Me.picBon1.Name = "picBon1"
        Me.picBon1.Size = New System.Drawing.Size(100, 50)
        Me.picBon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBon1.TabIndex = 20
        Me.picBon1.TabStop = False
        Me.picBon1.Visible = False
        '
        'picBon2
        '
        Me.picBon2.Location = New System.Drawing.Point(727, 249)
        Me.picBon2.Name = "picBon2"
        Me.picBon2.Size = New System.Drawing.Size(100, 50)
        Me.picBon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBon2.TabIndex = 21
        Me.picBon2.TabStop = False
        Me.picBon2.Visible = False
        '
        'picBon3
        '
        Me.picBon3.Location = New System.Drawing.Point(740, 239)
        Me.picBon3.Name = "picBon3"
        Me.picBon3.Size = New System.Drawing.Size(100, 50)
        Me.picBon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBon3.TabIndex = 22
        Me.picBon3.TabStop = False
        Me.picBon3.Visible = False
        '
        'picBon4
        '
        Me.picBon4.Location = New System.Drawing.Point(751, 239)
        Me.picBon4.Name = "picBon4"
        Me.picBon4.Size = New System.Drawing.Size(100, 50)
        Me.picBon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBon4.TabIndex = 23
        Me.picBon4.TabStop = False
        Me.picBon4.Visible = False
        '
        'picBon5
        '
        Me.picBon5.Location = New System.Drawing.Point(768, 237)
        Me.picBon5.Name = "picBon5"
        Me.picBon5.Size = New System.Drawing.Size(100, 50)
        Me.picBon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBon5.TabIndex = 24
        Me.picBon5.TabStop = False
        Me.picBon5.Visible = False
        '
        'picBon6
        '
        Me.picBon6.Location = New System.Drawing.Point(779, 239)
        Me.picBon6.Name = "picBon6"
        Me.picBon6.Size = New System.Drawing.Size(100, 50)
        Me.picBon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBon6.TabIndex = 25
        Me.picBon6.TabStop = False
        Me.picBon6.Visible = False
        '
        'picBon7
        '
        Me.picBon7.Location = New System.Drawing.Point(800, 239)
        Me.picBon7.Name = "picBon7"
        Me.picBon7.Size = New System.Drawing.Size(100, 50)
        Me.picBon7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBon7.TabIndex = 26
        Me.picBon7.TabStop = False
        Me.picBon7.Visible = False
        '
        'picBon8
        '
        Me.picBon8.Location = New System.Drawing.Point(811, 239)
        Me.picBon8.Name = "picBon8"
        Me.picBon8.Size = New System.Drawing.Size(100, 50)
        Me.picBon8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBon8.TabIndex = 27
        Me.picBon8.TabStop = False
        Me.picBon8.Visible = False
        '
        'picBon9
        '
        Me.picBon9.Location = New System.Drawing.Point(833, 226)
        Me.picBon9.Name = "picBon9"
        Me.picBon9.Size = New System.Drawing.Size(100, 50)
        Me.picBon9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBon9.TabIndex = 28
        Me.picBon9.TabStop = False
        Me.picBon9.Visible = False
        '
        'picBon10
        '
        Me.picBon10.Location = New System.Drawing.Point(833, 239)
        Me.picBon10.Name = "picBon10"
        Me.picBon10.Size = New System.Drawing.Size(100, 50)
        Me.picBon10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBon10.TabIndex = 29
        Me.picBon10.TabStop = False
        Me.picBon10.Visible = False
        '
        'picVal1
        '
        Me.picVal1.Location = New System.Drawing.Point(751, 305)
        Me.picVal1.Name = "picVal1"
        Me.picVal1.Size = New System.Drawing.Size(100, 50)
        Me.picVal1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal1.TabIndex = 30
        Me.picVal1.TabStop = False
        Me.picVal1.Visible = False
        '
        'picVal2
        '
        Me.picVal2.Location = New System.Drawing.Point(758, 305)
        Me.picVal2.Name = "picVal2"
        Me.picVal2.Size = New System.Drawing.Size(100, 50)
        Me.picVal2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal2.TabIndex = 31
        Me.picVal2.TabStop = False
        Me.picVal2.Visible = False
        '
        'picVal3
        '
        Me.picVal3.Location = New System.Drawing.Point(768, 305)
        Me.picVal3.Name = "picVal3"
        Me.picVal3.Size = New System.Drawing.Size(100, 50)
        Me.picVal3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal3.TabIndex = 32
        Me.picVal3.TabStop = False
        Me.picVal3.Visible = False
        '
        'picVal4
        '
        Me.picVal4.Location = New System.Drawing.Point(779, 305)
        Me.picVal4.Name = "picVal4"
        Me.picVal4.Size = New System.Drawing.Size(100, 50)
        Me.picVal4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal4.TabIndex = 33
        Me.picVal4.TabStop = False
        Me.picVal4.Visible = False
        '
        'picVal5
        '
        Me.picVal5.Location = New System.Drawing.Point(789, 305)
        Me.picVal5.Name = "picVal5"
        Me.picVal5.Size = New System.Drawing.Size(100, 50)
        Me.picVal5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal5.TabIndex = 34
        Me.picVal5.TabStop = False
        Me.picVal5.Visible = False
        '
        'picVal6
        '
        Me.picVal6.Location = New System.Drawing.Point(800, 305)
        Me.picVal6.Name = "picVal6"
        Me.picVal6.Size = New System.Drawing.Size(100, 50)
        Me.picVal6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal6.TabIndex = 35
        Me.picVal6.TabStop = False
        Me.picVal6.Visible = False
        '
        'picVal7
        '
        Me.picVal7.Location = New System.Drawing.Point(811, 305)
        Me.picVal7.Name = "picVal7"
        Me.picVal7.Size = New System.Drawing.Size(100, 50)
        Me.picVal7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal7.TabIndex = 36
        Me.picVal7.TabStop = False
        Me.picVal7.Visible = False
        '
        'picVal8
        '
        Me.picVal8.Location = New System.Drawing.Point(821, 305)
        Me.picVal8.Name = "picVal8"
        Me.picVal8.Size = New System.Drawing.Size(100, 50)
        Me.picVal8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal8.TabIndex = 37
        Me.picVal8.TabStop = False
        Me.picVal8.Visible = False
        '
        'picVal9
        '
        Me.picVal9.Location = New System.Drawing.Point(821, 305)
        Me.picVal9.Name = "picVal9"
        Me.picVal9.Size = New System.Drawing.Size(100, 50)
        Me.picVal9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal9.TabIndex = 38
        Me.picVal9.TabStop = False
        Me.picVal9.Visible = False
        '
        'picVal10
        '
        Me.picVal10.Location = New System.Drawing.Point(833, 305)
        Me.picVal10.Name = "picVal10"
        Me.picVal10.Size = New System.Drawing.Size(100, 50)
        Me.picVal10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal10.TabIndex = 39
        Me.picVal10.TabStop = False
        Me.picVal10.Visible = False
        '
        'picVal11
        '
        Me.picVal11.Location = New System.Drawing.Point(740, 314)
        Me.picVal11.Name = "picVal11"
        Me.picVal11.Size = New System.Drawing.Size(100, 50)
        Me.picVal11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal11.TabIndex = 40
        Me.picVal11.TabStop = False
        Me.picVal11.Visible = False
        '
        'picVal12
        '
        Me.picVal12.Location = New System.Drawing.Point(758, 314)
        Me.picVal12.Name = "picVal12"
        Me.picVal12.Size = New System.Drawing.Size(100, 50)
        Me.picVal12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal12.TabIndex = 41
        Me.picVal12.TabStop = False
        Me.picVal12.Visible = False
        '
        'picVal13
        '
        Me.picVal13.Location = New System.Drawing.Point(768, 314)
        Me.picVal13.Name = "picVal13"
        Me.picVal13.Size = New System.Drawing.Size(100, 50)
        Me.picVal13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal13.TabIndex = 42
        Me.picVal13.TabStop = False
        Me.picVal13.Visible = False
        '
        'picVal14
        '
        Me.picVal14.Location = New System.Drawing.Point(779, 314)
        Me.picVal14.Name = "picVal14"
        Me.picVal14.Size = New System.Drawing.Size(100, 50)
        Me.picVal14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal14.TabIndex = 43
        Me.picVal14.TabStop = False
        Me.picVal14.Visible = False
        '
        'picVal15
        '
        Me.picVal15.Location = New System.Drawing.Point(789, 314)
        Me.picVal15.Name = "picVal15"
        Me.picVal15.Size = New System.Drawing.Size(100, 50)
        Me.picVal15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal15.TabIndex = 44
        Me.picVal15.TabStop = False
        Me.picVal15.Visible = False
        '
        'picVal16
        '
        Me.picVal16.Location = New System.Drawing.Point(800, 314)
        Me.picVal16.Name = "picVal16"
        Me.picVal16.Size = New System.Drawing.Size(100, 50)
        Me.picVal16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal16.TabIndex = 45
        Me.picVal16.TabStop = False
        Me.picVal16.Visible = False
        '
        'picVal17
        '
        Me.picVal17.Location = New System.Drawing.Point(811, 314)
        Me.picVal17.Name = "picVal17"
        Me.picVal17.Size = New System.Drawing.Size(100, 50)
        Me.picVal17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal17.TabIndex = 46
        Me.picVal17.TabStop = False
        Me.picVal17.Visible = False
        '
        'picVal18
        '
        Me.picVal18.Location = New System.Drawing.Point(821, 314)
        Me.picVal18.Name = "picVal18"
        Me.picVal18.Size = New System.Drawing.Size(100, 50)
        Me.picVal18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal18.TabIndex = 47
        Me.picVal18.TabStop = False
        Me.picVal18.Visible = False
        '
        'picVal19
        '
        Me.picVal19.Location = New System.Drawing.Point(833, 314)
        Me.picVal19.Name = "picVal19"
        Me.picVal19.Size = New System.Drawing.Size(100, 50)
        Me.picVal19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal19.TabIndex = 48
        Me.picVal19.TabStop = False
        Me.picVal19.Visible = False
        '
        'picVal20
        '
        Me.picVal20.Location = New System.Drawing.Point(846, 314)
        Me.picVal20.Name = "picVal20"
        Me.picVal20.Size = New System.Drawing.Size(100, 50)
        Me.picVal20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal20.TabIndex = 49
        Me.picVal20.TabStop = False
        Me.picVal20.Visible = False
        '
        'picVal21
        '
        Me.picVal21.Location = New System.Drawing.Point(800, 334)
        Me.picVal21.Name = "picVal21"
        Me.picVal21.Size = New System.Drawing.Size(100, 50)
        Me.picVal21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal21.TabIndex = 50
        Me.picVal21.TabStop = False
        Me.picVal21.Visible = False
        '
        'picVal22
        '
        Me.picVal22.Location = New System.Drawing.Point(811, 334)
        Me.picVal22.Name = "picVal22"
        Me.picVal22.Size = New System.Drawing.Size(100, 50)
        Me.picVal22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal22.TabIndex = 51
        Me.picVal22.TabStop = False
        Me.picVal22.Visible = False
        '
        'picVal23
        '
        Me.picVal23.Location = New System.Drawing.Point(821, 334)
        Me.picVal23.Name = "picVal23"
        Me.picVal23.Size = New System.Drawing.Size(100, 50)
        Me.picVal23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal23.TabIndex = 52
        Me.picVal23.TabStop = False
        Me.picVal23.Visible = False
        '
        'picVal24
        '
        Me.picVal24.Location = New System.Drawing.Point(833, 334)
        Me.picVal24.Name = "picVal24"
        Me.picVal24.Size = New System.Drawing.Size(100, 50)
        Me.picVal24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVal24.TabIndex = 53
        Me.picVal24.TabStop = False
        Me.picVal24.Visible = False
        '
        'picBoss1
        '
        Me.picBoss1.Location = New System.Drawing.Point(645, 397)
        Me.picBoss1.Name = "picBoss1"
        Me.picBoss1.Size = New System.Drawing.Size(100, 50)
        Me.picBoss1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBoss1.TabIndex = 54
        Me.picBoss1.TabStop = False
        Me.picBoss1.Visible = False
        '
        'picBack1
        '
        Me.picBack1.Location = New System.Drawing.Point(821, 24)
        Me.picBack1.Name = "picBack1"
        Me.picBack1.Size = New System.Drawing.Size(100, 50)
        Me.picBack1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBack1.TabIndex = 55
        Me.picBack1.TabStop = False
        Me.picBack1.Visible = False
        '
        'mnuPlay
        '
        Me.mnuPlay.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.mnuPlay.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu1st, Me.mnu2st, Me.mnu3st, Me.mnu4st, Me.mnu5st, Me.GRAPHICToolStripMenuItem, Me.DOTEToolStripMenuItem, Me.ToolStripSeparator1, Me.mnuExit})
        Me.mnuPlay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuPlay.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuPlay.Name = "mnuPlay"
        Me.mnuPlay.Size = New System.Drawing.Size(40, 20)
        Me.mnuPlay.Text = "FILE"
        '
        'mnu1st
        '
        Me.mnu1st.Name = "mnu1st"
        Me.mnu1st.Size = New System.Drawing.Size(153, 22)
        Me.mnu1st.Text = "GAME START 1"
        '
        'mnu2st
        '
        Me.mnu2st.Name = "mnu2st"
        Me.mnu2st.Size = New System.Drawing.Size(153, 22)
        Me.mnu2st.Text = "GAME START 2"
        '
        'mnu3st
        '
        Me.mnu3st.Name = "mnu3st"
        Me.mnu3st.Size = New System.Drawing.Size(153, 22)
        Me.mnu3st.Text = "GAME START 3"
        '
        'mnu4st
        '
        Me.mnu4st.Name = "mnu4st"
        Me.mnu4st.Size = New System.Drawing.Size(153, 22)
        Me.mnu4st.Text = "GAME START 4"
        '
        'mnu5st
        '
        Me.mnu5st.Name = "mnu5st"
        Me.mnu5st.Size = New System.Drawing.Size(153, 22)
        Me.mnu5st.Text = "GAME START 5"
        '
        'GRAPHICToolStripMenuItem
        '
        Me.GRAPHICToolStripMenuItem.Name = "GRAPHICToolStripMenuItem"
        Me.GRAPHICToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.GRAPHICToolStripMenuItem.Text = "GRAPHIC"
        '
        'DOTEToolStripMenuItem
        '
        Me.DOTEToolStripMenuItem.Name = "DOTEToolStripMenuItem"
        Me.DOTEToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.DOTEToolStripMenuItem.Text = "DOT E"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(150, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(153, 22)
        Me.mnuExit.Text = "Exit"
        '
        'mnuHelp
        '
        Me.mnuHelp.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutBox1ToolStripMenuItem})
        Me.mnuHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuHelp.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(45, 20)
        Me.mnuHelp.Text = "HELP"
        '
        'AboutBox1ToolStripMenuItem
        '
        Me.AboutBox1ToolStripMenuItem.Name = "AboutBox1ToolStripMenuItem"
        Me.AboutBox1ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.AboutBox1ToolStripMenuItem.Text = "About Box 1"
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MainMenu1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlay, Me.mnuScreen, Me.mnuTwoPointOneD, Me.mnuLock, Me.mnuScore, Me.mnuBgm, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(638, 24)
        Me.MainMenu1.TabIndex = 15
        '
        'mnuScreen
        '
        Me.mnuScreen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YokoToolStripMenuItem, Me.TateToolStripMenuItem})
        Me.mnuScreen.Name = "mnuScreen"
        Me.mnuScreen.Size = New System.Drawing.Size(62, 20)
        Me.mnuScreen.Text = "SCREEN"
        '
        'YokoToolStripMenuItem
        '
        Me.YokoToolStripMenuItem.Name = "YokoToolStripMenuItem"
        Me.YokoToolStripMenuItem.Size = New System.Drawing.Size(95, 22)
        Me.YokoToolStripMenuItem.Text = "Yoko"
        '
        'TateToolStripMenuItem
        '
        Me.TateToolStripMenuItem.Name = "TateToolStripMenuItem"
        Me.TateToolStripMenuItem.Size = New System.Drawing.Size(95, 22)
        Me.TateToolStripMenuItem.Text = "Tate"
        '
        'mnuTwoPointOneD
        '
        Me.mnuTwoPointOneD.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TwoPointOneDToolStripMenuItem, Me.TwoDToolStripMenuItem})
        Me.mnuTwoPointOneD.Name = "mnuTwoPointOneD"
        Me.mnuTwoPointOneD.Size = New System.Drawing.Size(39, 20)
        Me.mnuTwoPointOneD.Text = "2.1D"
        '
        'TwoPointOneDToolStripMenuItem
        '
        Me.TwoPointOneDToolStripMenuItem.Name = "TwoPointOneDToolStripMenuItem"
        Me.TwoPointOneDToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.TwoPointOneDToolStripMenuItem.Text = "2.1D"
        '
        'TwoDToolStripMenuItem
        '
        Me.TwoDToolStripMenuItem.Name = "TwoDToolStripMenuItem"
        Me.TwoDToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.TwoDToolStripMenuItem.Text = "2D"
        '
        'mnuLock
        '
        Me.mnuLock.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LockOnONToolStripMenuItem, Me.LockOnOFFToolStripMenuItem})
        Me.mnuLock.Name = "mnuLock"
        Me.mnuLock.Size = New System.Drawing.Size(46, 20)
        Me.mnuLock.Text = "LOCK"
        '
        'LockOnONToolStripMenuItem
        '
        Me.LockOnONToolStripMenuItem.Name = "LockOnONToolStripMenuItem"
        Me.LockOnONToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.LockOnONToolStripMenuItem.Text = "Lock On ON"
        '
        'LockOnOFFToolStripMenuItem
        '
        Me.LockOnOFFToolStripMenuItem.Name = "LockOnOFFToolStripMenuItem"
        Me.LockOnOFFToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.LockOnOFFToolStripMenuItem.Text = "Lock On OFF"
        '
        'mnuScore
        '
        Me.mnuScore.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SCOREONToolStripMenuItem, Me.SCOREOFFToolStripMenuItem})
        Me.mnuScore.Name = "mnuScore"
        Me.mnuScore.Size = New System.Drawing.Size(55, 20)
        Me.mnuScore.Text = "SCORE"
        '
        'SCOREONToolStripMenuItem
        '
        Me.SCOREONToolStripMenuItem.Name = "SCOREONToolStripMenuItem"
        Me.SCOREONToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.SCOREONToolStripMenuItem.Text = "SCORE ON"
        '
        'SCOREOFFToolStripMenuItem
        '
        Me.SCOREOFFToolStripMenuItem.Name = "SCOREOFFToolStripMenuItem"
        Me.SCOREOFFToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.SCOREOFFToolStripMenuItem.Text = "SCORE OFF"
        '
        'mnuBgm
        '
        Me.mnuBgm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BGMOnToolStripMenuItem, Me.BGMOffToolStripMenuItem})
        Me.mnuBgm.Name = "mnuBgm"
        Me.mnuBgm.Size = New System.Drawing.Size(42, 20)
        Me.mnuBgm.Text = "BGM"
        '
        'BGMOnToolStripMenuItem
        '
        Me.BGMOnToolStripMenuItem.Name = "BGMOnToolStripMenuItem"
        Me.BGMOnToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.BGMOnToolStripMenuItem.Text = "BGM ON"
        '
        'BGMOffToolStripMenuItem
        '
        Me.BGMOffToolStripMenuItem.Name = "BGMOffToolStripMenuItem"
        Me.BGMOffToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.BGMOffToolStripMenuItem.Text = "BGM OFF"
        '
        'picVall1
        '
        Me.picVall1.Location = New System.Drawing.Point(811, 181)
        Me.picVall1.Name = "picVall1"
        Me.picVall1.Size = New System.Drawing.Size(100, 50)
        Me.picVall1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVall1.TabIndex = 56
        Me.picVall1.TabStop = False
        Me.picVall1.Visible = False
        '
        'picTitle0
        '
        Me.picTitle0.BackColor = System.Drawing.SystemColors.Control
        Me.picTitle0.Location = New System.Drawing.Point(614, 299)
        Me.picTitle0.Name = "picTitle0"
        Me.picTitle0.Size = New System.Drawing.Size(640, 360)
        Me.picTitle0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTitle0.TabIndex = 57
        Me.picTitle0.TabStop = False
        Me.picTitle0.Visible = False
        '
        'picMyRay1
        '
        Me.picMyRay1.Location = New System.Drawing.Point(744, 79)
        Me.picMyRay1.Name = "picMyRay1"
        Me.picMyRay1.Size = New System.Drawing.Size(13, 13)
        Me.picMyRay1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyRay1.TabIndex = 94
        Me.picMyRay1.TabStop = False
        Me.picMyRay1.Visible = False
        '
        'picBee1t
        '
        Me.picBee1t.Location = New System.Drawing.Point(775, 106)
        Me.picBee1t.Name = "picBee1t"
        Me.picBee1t.Size = New System.Drawing.Size(25, 30)
        Me.picBee1t.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBee1t.TabIndex = 95
        Me.picBee1t.TabStop = False
        Me.picBee1t.Visible = False
        '
        'picBee2t
        '
        Me.picBee2t.Location = New System.Drawing.Point(744, 106)
        Me.picBee2t.Name = "picBee2t"
        Me.picBee2t.Size = New System.Drawing.Size(25, 24)
        Me.picBee2t.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBee2t.TabIndex = 96
        Me.picBee2t.TabStop = False
        Me.picBee2t.Visible = False
        '
        'picBack2
        '
        Me.picBack2.Location = New System.Drawing.Point(833, 24)
        Me.picBack2.Name = "picBack2"
        Me.picBack2.Size = New System.Drawing.Size(100, 47)
        Me.picBack2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBack2.TabIndex = 97
        Me.picBack2.TabStop = False
        Me.picBack2.Visible = False
        '
        'picMyRay1_0
        '
        Me.picMyRay1_0.Location = New System.Drawing.Point(763, 80)
        Me.picMyRay1_0.Name = "picMyRay1_0"
        Me.picMyRay1_0.Size = New System.Drawing.Size(13, 17)
        Me.picMyRay1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyRay1_0.TabIndex = 98
        Me.picMyRay1_0.TabStop = False
        Me.picMyRay1_0.Visible = False
        '
        'picMyRay1_1
        '
        Me.picMyRay1_1.Location = New System.Drawing.Point(782, 80)
        Me.picMyRay1_1.Name = "picMyRay1_1"
        Me.picMyRay1_1.Size = New System.Drawing.Size(12, 19)
        Me.picMyRay1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyRay1_1.TabIndex = 99
        Me.picMyRay1_1.TabStop = False
        Me.picMyRay1_1.Visible = False
        '
        'picMyRay1_2
        '
        Me.picMyRay1_2.Location = New System.Drawing.Point(800, 79)
        Me.picMyRay1_2.Name = "picMyRay1_2"
        Me.picMyRay1_2.Size = New System.Drawing.Size(14, 20)
        Me.picMyRay1_2.TabIndex = 100
        Me.picMyRay1_2.TabStop = False
        Me.picMyRay1_2.Visible = False
        '
        'picMyRay1_3
        '
        Me.picMyRay1_3.Location = New System.Drawing.Point(810, 80)
        Me.picMyRay1_3.Name = "picMyRay1_3"
        Me.picMyRay1_3.Size = New System.Drawing.Size(17, 19)
        Me.picMyRay1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyRay1_3.TabIndex = 101
        Me.picMyRay1_3.TabStop = False
        Me.picMyRay1_3.Visible = False
        '
        'picMyRay1_4
        '
        Me.picMyRay1_4.Location = New System.Drawing.Point(821, 80)
        Me.picMyRay1_4.Name = "picMyRay1_4"
        Me.picMyRay1_4.Size = New System.Drawing.Size(20, 20)
        Me.picMyRay1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyRay1_4.TabIndex = 102
        Me.picMyRay1_4.TabStop = False
        Me.picMyRay1_4.Visible = False
        '
        'picTitle1
        '
        Me.picTitle1.Location = New System.Drawing.Point(667, 42)
        Me.picTitle1.Name = "picTitle1"
        Me.picTitle1.Size = New System.Drawing.Size(100, 50)
        Me.picTitle1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTitle1.TabIndex = 103
        Me.picTitle1.TabStop = False
        Me.picTitle1.Visible = False
        '
        'picBack3
        '
        Me.picBack3.Location = New System.Drawing.Point(0, 80)
        Me.picBack3.Name = "picBack3"
        Me.picBack3.Size = New System.Drawing.Size(100, 50)
        Me.picBack3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBack3.TabIndex = 104
        Me.picBack3.TabStop = False
        Me.picBack3.Visible = False
        '
        'picBoss2
        '
        Me.picBoss2.Location = New System.Drawing.Point(136, 80)
        Me.picBoss2.Name = "picBoss2"
        Me.picBoss2.Size = New System.Drawing.Size(81, 50)
        Me.picBoss2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBoss2.TabIndex = 105
        Me.picBoss2.TabStop = False
        Me.picBoss2.Visible = False
        '
        'tmrMain2
        '
        Me.tmrMain2.Interval = 33
        '
        'picTray1_0
        '
        Me.picTray1_0.Location = New System.Drawing.Point(243, 80)
        Me.picTray1_0.Name = "picTray1_0"
        Me.picTray1_0.Size = New System.Drawing.Size(47, 50)
        Me.picTray1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTray1_0.TabIndex = 106
        Me.picTray1_0.TabStop = False
        Me.picTray1_0.Visible = False
        '
        'picTray1_1
        '
        Me.picTray1_1.Location = New System.Drawing.Point(296, 80)
        Me.picTray1_1.Name = "picTray1_1"
        Me.picTray1_1.Size = New System.Drawing.Size(50, 50)
        Me.picTray1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTray1_1.TabIndex = 107
        Me.picTray1_1.TabStop = False
        Me.picTray1_1.Visible = False
        '
        'picTray1_2
        '
        Me.picTray1_2.Location = New System.Drawing.Point(352, 80)
        Me.picTray1_2.Name = "picTray1_2"
        Me.picTray1_2.Size = New System.Drawing.Size(42, 50)
        Me.picTray1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTray1_2.TabIndex = 108
        Me.picTray1_2.TabStop = False
        Me.picTray1_2.Visible = False
        '
        'picTray1_3
        '
        Me.picTray1_3.Location = New System.Drawing.Point(247, 136)
        Me.picTray1_3.Name = "picTray1_3"
        Me.picTray1_3.Size = New System.Drawing.Size(43, 50)
        Me.picTray1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTray1_3.TabIndex = 109
        Me.picTray1_3.TabStop = False
        Me.picTray1_3.Visible = False
        '
        'picTray1_4
        '
        Me.picTray1_4.Location = New System.Drawing.Point(298, 136)
        Me.picTray1_4.Name = "picTray1_4"
        Me.picTray1_4.Size = New System.Drawing.Size(48, 50)
        Me.picTray1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTray1_4.TabIndex = 110
        Me.picTray1_4.TabStop = False
        Me.picTray1_4.Visible = False
        '
        'picTitle2
        '
        Me.picTitle2.Location = New System.Drawing.Point(0, 136)
        Me.picTitle2.Name = "picTitle2"
        Me.picTitle2.Size = New System.Drawing.Size(44, 50)
        Me.picTitle2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTitle2.TabIndex = 111
        Me.picTitle2.TabStop = False
        Me.picTitle2.Visible = False
        '
        'picTitle3
        '
        Me.picTitle3.Location = New System.Drawing.Point(50, 136)
        Me.picTitle3.Name = "picTitle3"
        Me.picTitle3.Size = New System.Drawing.Size(50, 50)
        Me.picTitle3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTitle3.TabIndex = 112
        Me.picTitle3.TabStop = False
        Me.picTitle3.Visible = False
        '
        'picFlyer1_op1
        '
        Me.picFlyer1_op1.Location = New System.Drawing.Point(815, 112)
        Me.picFlyer1_op1.Name = "picFlyer1_op1"
        Me.picFlyer1_op1.Size = New System.Drawing.Size(18, 17)
        Me.picFlyer1_op1.TabIndex = 113
        Me.picFlyer1_op1.TabStop = False
        Me.picFlyer1_op1.Visible = False
        '
        'picCoin1_1
        '
        Me.picCoin1_1.Location = New System.Drawing.Point(850, 84)
        Me.picCoin1_1.Name = "picCoin1_1"
        Me.picCoin1_1.Size = New System.Drawing.Size(17, 22)
        Me.picCoin1_1.TabIndex = 114
        Me.picCoin1_1.TabStop = False
        Me.picCoin1_1.Visible = False
        '
        'picZayBon3
        '
        Me.picZayBon3.Location = New System.Drawing.Point(878, 88)
        Me.picZayBon3.Name = "picZayBon3"
        Me.picZayBon3.Size = New System.Drawing.Size(10, 17)
        Me.picZayBon3.TabIndex = 115
        Me.picZayBon3.TabStop = False
        Me.picZayBon3.Visible = False
        '
        'picBoss3
        '
        Me.picBoss3.Location = New System.Drawing.Point(697, 144)
        Me.picBoss3.Name = "picBoss3"
        Me.picBoss3.Size = New System.Drawing.Size(23, 25)
        Me.picBoss3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBoss3.TabIndex = 116
        Me.picBoss3.TabStop = False
        Me.picBoss3.Visible = False
        '
        'picBoss4
        '
        Me.picBoss4.Location = New System.Drawing.Point(732, 144)
        Me.picBoss4.Name = "picBoss4"
        Me.picBoss4.Size = New System.Drawing.Size(12, 24)
        Me.picBoss4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBoss4.TabIndex = 117
        Me.picBoss4.TabStop = False
        Me.picBoss4.Visible = False
        '
        'picBoss5
        '
        Me.picBoss5.Location = New System.Drawing.Point(755, 146)
        Me.picBoss5.Name = "picBoss5"
        Me.picBoss5.Size = New System.Drawing.Size(20, 21)
        Me.picBoss5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBoss5.TabIndex = 118
        Me.picBoss5.TabStop = False
        Me.picBoss5.Visible = False
        '
        'picBack4
        '
        Me.picBack4.Location = New System.Drawing.Point(672, 109)
        Me.picBack4.Name = "picBack4"
        Me.picBack4.Size = New System.Drawing.Size(33, 19)
        Me.picBack4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBack4.TabIndex = 119
        Me.picBack4.TabStop = False
        Me.picBack4.Visible = False
        '
        'tmrMain3
        '
        Me.tmrMain3.Interval = 33
        '
        'tmrMain4
        '
        Me.tmrMain4.Interval = 33
        '
        'tmrMain5
        '
        Me.tmrMain5.Interval = 33
        '
        'picSbf1
        '
        Me.picSbf1.Location = New System.Drawing.Point(674, 145)
        Me.picSbf1.Name = "picSbf1"
        Me.picSbf1.Size = New System.Drawing.Size(13, 21)
        Me.picSbf1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSbf1.TabIndex = 120
        Me.picSbf1.TabStop = False
        Me.picSbf1.Visible = False
        '
        'picLock1_1
        '
        Me.picLock1_1.Location = New System.Drawing.Point(677, 178)
        Me.picLock1_1.Name = "picLock1_1"
        Me.picLock1_1.Size = New System.Drawing.Size(9, 16)
        Me.picLock1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLock1_1.TabIndex = 121
        Me.picLock1_1.TabStop = False
        Me.picLock1_1.Visible = False
        '
        'picLock1_2
        '
        Me.picLock1_2.Location = New System.Drawing.Point(698, 179)
        Me.picLock1_2.Name = "picLock1_2"
        Me.picLock1_2.Size = New System.Drawing.Size(8, 14)
        Me.picLock1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLock1_2.TabIndex = 122
        Me.picLock1_2.TabStop = False
        Me.picLock1_2.Visible = False
        '
        'picLock1_3
        '
        Me.picLock1_3.Location = New System.Drawing.Point(716, 180)
        Me.picLock1_3.Name = "picLock1_3"
        Me.picLock1_3.Size = New System.Drawing.Size(11, 13)
        Me.picLock1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLock1_3.TabIndex = 123
        Me.picLock1_3.TabStop = False
        Me.picLock1_3.Visible = False
        '
        'lblScoreRanking
        '
        Me.lblScoreRanking.AutoSize = True
        Me.lblScoreRanking.BackColor = System.Drawing.Color.Red
        Me.lblScoreRanking.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblScoreRanking.ForeColor = System.Drawing.Color.Yellow
        Me.lblScoreRanking.Location = New System.Drawing.Point(477, 24)
        Me.lblScoreRanking.Name = "lblScoreRanking"
        Me.lblScoreRanking.Size = New System.Drawing.Size(129, 16)
        Me.lblScoreRanking.TabIndex = 124
        Me.lblScoreRanking.Text = "SCORE RANKING"
        Me.lblScoreRanking.Visible = False
        '
        'lblNo1
        '
        Me.lblNo1.AutoSize = True
        Me.lblNo1.BackColor = System.Drawing.Color.Magenta
        Me.lblNo1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo1.ForeColor = System.Drawing.Color.Yellow
        Me.lblNo1.Location = New System.Drawing.Point(477, 55)
        Me.lblNo1.Name = "lblNo1"
        Me.lblNo1.Size = New System.Drawing.Size(60, 15)
        Me.lblNo1.TabIndex = 125
        Me.lblNo1.Text = "SC-No1"
        Me.lblNo1.Visible = False
        '
        'lblNo2
        '
        Me.lblNo2.AutoSize = True
        Me.lblNo2.BackColor = System.Drawing.Color.Green
        Me.lblNo2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo2.ForeColor = System.Drawing.Color.Yellow
        Me.lblNo2.Location = New System.Drawing.Point(477, 85)
        Me.lblNo2.Name = "lblNo2"
        Me.lblNo2.Size = New System.Drawing.Size(60, 15)
        Me.lblNo2.TabIndex = 126
        Me.lblNo2.Text = "SC-No2"
        Me.lblNo2.Visible = False
        '
        'lblNo3
        '
        Me.lblNo3.AutoSize = True
        Me.lblNo3.BackColor = System.Drawing.Color.Teal
        Me.lblNo3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo3.ForeColor = System.Drawing.Color.Yellow
        Me.lblNo3.Location = New System.Drawing.Point(477, 115)
        Me.lblNo3.Name = "lblNo3"
        Me.lblNo3.Size = New System.Drawing.Size(60, 15)
        Me.lblNo3.TabIndex = 127
        Me.lblNo3.Text = "SC-No3"
        Me.lblNo3.Visible = False
        '
        'lblNo4
        '
        Me.lblNo4.AutoSize = True
        Me.lblNo4.BackColor = System.Drawing.Color.Olive
        Me.lblNo4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo4.ForeColor = System.Drawing.Color.Yellow
        Me.lblNo4.Location = New System.Drawing.Point(477, 148)
        Me.lblNo4.Name = "lblNo4"
        Me.lblNo4.Size = New System.Drawing.Size(60, 15)
        Me.lblNo4.TabIndex = 128
        Me.lblNo4.Text = "SC-No4"
        Me.lblNo4.Visible = False
        '
        'lblNo5
        '
        Me.lblNo5.AutoSize = True
        Me.lblNo5.BackColor = System.Drawing.Color.Olive
        Me.lblNo5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo5.ForeColor = System.Drawing.Color.Yellow
        Me.lblNo5.Location = New System.Drawing.Point(477, 184)
        Me.lblNo5.Name = "lblNo5"
        Me.lblNo5.Size = New System.Drawing.Size(60, 15)
        Me.lblNo5.TabIndex = 129
        Me.lblNo5.Text = "SC-No5"
        Me.lblNo5.Visible = False
        '
        'lblNo6
        '
        Me.lblNo6.AutoSize = True
        Me.lblNo6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNo6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo6.ForeColor = System.Drawing.Color.Yellow
        Me.lblNo6.Location = New System.Drawing.Point(477, 218)
        Me.lblNo6.Name = "lblNo6"
        Me.lblNo6.Size = New System.Drawing.Size(60, 15)
        Me.lblNo6.TabIndex = 130
        Me.lblNo6.Text = "SC-No6"
        Me.lblNo6.Visible = False
        '
        'lblNo7
        '
        Me.lblNo7.AutoSize = True
        Me.lblNo7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNo7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo7.ForeColor = System.Drawing.Color.Yellow
        Me.lblNo7.Location = New System.Drawing.Point(477, 251)
        Me.lblNo7.Name = "lblNo7"
        Me.lblNo7.Size = New System.Drawing.Size(60, 15)
        Me.lblNo7.TabIndex = 131
        Me.lblNo7.Text = "SC-No7"
        Me.lblNo7.Visible = False
        '
        'lblNo8
        '
        Me.lblNo8.AutoSize = True
        Me.lblNo8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNo8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNo8.ForeColor = System.Drawing.Color.Yellow
        Me.lblNo8.Location = New System.Drawing.Point(477, 286)
        Me.lblNo8.Name = "lblNo8"
        Me.lblNo8.Size = New System.Drawing.Size(60, 15)
        Me.lblNo8.TabIndex = 132
        Me.lblNo8.Text = "SC-No8"
        Me.lblNo8.Visible = False
        '
        'txtNo1
        '
        Me.txtNo1.BackColor = System.Drawing.Color.Blue
        Me.txtNo1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNo1.ForeColor = System.Drawing.Color.Yellow
        Me.txtNo1.Location = New System.Drawing.Point(545, 52)
        Me.txtNo1.Name = "txtNo1"
        Me.txtNo1.Size = New System.Drawing.Size(93, 22)
        Me.txtNo1.TabIndex = 133
        Me.txtNo1.Text = "0"
        Me.txtNo1.Visible = False
        '
        'txtNo2
        '
        Me.txtNo2.BackColor = System.Drawing.Color.Blue
        Me.txtNo2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNo2.ForeColor = System.Drawing.Color.Yellow
        Me.txtNo2.Location = New System.Drawing.Point(546, 85)
        Me.txtNo2.Name = "txtNo2"
        Me.txtNo2.Size = New System.Drawing.Size(92, 22)
        Me.txtNo2.TabIndex = 134
        Me.txtNo2.Text = "0"
        Me.txtNo2.Visible = False
        '
        'txtNo3
        '
        Me.txtNo3.BackColor = System.Drawing.Color.Blue
        Me.txtNo3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNo3.ForeColor = System.Drawing.Color.Yellow
        Me.txtNo3.Location = New System.Drawing.Point(546, 117)
        Me.txtNo3.Name = "txtNo3"
        Me.txtNo3.Size = New System.Drawing.Size(92, 22)
        Me.txtNo3.TabIndex = 135
        Me.txtNo3.Text = "0"
        Me.txtNo3.Visible = False
        '
        'txtNo4
        '
        Me.txtNo4.BackColor = System.Drawing.Color.Blue
        Me.txtNo4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNo4.ForeColor = System.Drawing.Color.Yellow
        Me.txtNo4.Location = New System.Drawing.Point(547, 149)
        Me.txtNo4.Name = "txtNo4"
        Me.txtNo4.Size = New System.Drawing.Size(91, 22)
        Me.txtNo4.TabIndex = 136
        Me.txtNo4.Text = "0"
        Me.txtNo4.Visible = False
        '
        'txtNo5
        '
        Me.txtNo5.BackColor = System.Drawing.Color.Blue
        Me.txtNo5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNo5.ForeColor = System.Drawing.Color.Yellow
        Me.txtNo5.Location = New System.Drawing.Point(547, 184)
        Me.txtNo5.Name = "txtNo5"
        Me.txtNo5.Size = New System.Drawing.Size(91, 22)
        Me.txtNo5.TabIndex = 137
        Me.txtNo5.Text = "0"
        Me.txtNo5.Visible = False
        '
        'txtNo6
        '
        Me.txtNo6.BackColor = System.Drawing.Color.Blue
        Me.txtNo6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNo6.ForeColor = System.Drawing.Color.Yellow
        Me.txtNo6.Location = New System.Drawing.Point(547, 218)
        Me.txtNo6.Name = "txtNo6"
        Me.txtNo6.Size = New System.Drawing.Size(91, 22)
        Me.txtNo6.TabIndex = 138
        Me.txtNo6.Text = "0"
        Me.txtNo6.Visible = False
        '
        'txtNo7
        '
        Me.txtNo7.BackColor = System.Drawing.Color.Blue
        Me.txtNo7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNo7.ForeColor = System.Drawing.Color.Yellow
        Me.txtNo7.Location = New System.Drawing.Point(547, 251)
        Me.txtNo7.Name = "txtNo7"
        Me.txtNo7.Size = New System.Drawing.Size(91, 22)
        Me.txtNo7.TabIndex = 139
        Me.txtNo7.Text = "0"
        Me.txtNo7.Visible = False
        '
        'txtNo8
        '
        Me.txtNo8.BackColor = System.Drawing.Color.Blue
        Me.txtNo8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtNo8.ForeColor = System.Drawing.Color.Yellow
        Me.txtNo8.Location = New System.Drawing.Point(548, 283)
        Me.txtNo8.Name = "txtNo8"
        Me.txtNo8.Size = New System.Drawing.Size(90, 22)
        Me.txtNo8.TabIndex = 140
        Me.txtNo8.Text = "0"
        Me.txtNo8.Visible = False
        '
        'txtScore
        '
        Me.txtScore.BackColor = System.Drawing.Color.Blue
        Me.txtScore.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtScore.ForeColor = System.Drawing.Color.Yellow
        Me.txtScore.Location = New System.Drawing.Point(0, 24)
        Me.txtScore.Name = "txtScore"
        Me.txtScore.ReadOnly = True
        Me.txtScore.Size = New System.Drawing.Size(100, 19)
        Me.txtScore.TabIndex = 141
        Me.txtScore.Text = "0"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.ClientSize = New System.Drawing.Size(638, 334)
        Me.Controls.Add(Me.txtScore)
        Me.Controls.Add(Me.txtNo8)
        Me.Controls.Add(Me.txtNo7)
        Me.Controls.Add(Me.txtNo6)
        Me.Controls.Add(Me.txtNo5)
        Me.Controls.Add(Me.txtNo4)
        Me.Controls.Add(Me.txtNo3)
        Me.Controls.Add(Me.txtNo2)
        Me.Controls.Add(Me.txtNo1)
        Me.Controls.Add(Me.lblNo8)
        Me.Controls.Add(Me.lblNo7)
        Me.Controls.Add(Me.lblNo6)
        Me.Controls.Add(Me.lblNo5)
        Me.Controls.Add(Me.lblNo4)
        Me.Controls.Add(Me.lblNo3)
        Me.Controls.Add(Me.lblNo2)
        Me.Controls.Add(Me.lblNo1)
        Me.Controls.Add(Me.lblScoreRanking)
        Me.Controls.Add(Me.picLock1_3)
        Me.Controls.Add(Me.picLock1_2)
        Me.Controls.Add(Me.picLock1_1)
        Me.Controls.Add(Me.picSbf1)
        Me.Controls.Add(Me.picBack4)
        Me.Controls.Add(Me.picBoss5)
        Me.Controls.Add(Me.picBoss4)
        Me.Controls.Add(Me.picBoss3)
        Me.Controls.Add(Me.picZayBon3)
        Me.Controls.Add(Me.picCoin1_1)
        Me.Controls.Add(Me.picFlyer1_op1)
        Me.Controls.Add(Me.picTitle3)
        Me.Controls.Add(Me.picTitle2)
        Me.Controls.Add(Me.picTray1_4)
        Me.Controls.Add(Me.picTray1_3)
        Me.Controls.Add(Me.picTray1_2)
        Me.Controls.Add(Me.picTray1_1)
        Me.Controls.Add(Me.picTray1_0)
        Me.Controls.Add(Me.picBoss2)
        Me.Controls.Add(Me.picBack3)
        Me.Controls.Add(Me.picTitle1)
        Me.Controls.Add(Me.picMyRay1_4)
        Me.Controls.Add(Me.picMyRay1_3)
        Me.Controls.Add(Me.picMyRay1_2)
        Me.Controls.Add(Me.picMyRay1_1)
        Me.Controls.Add(Me.picMyRay1_0)
        Me.Controls.Add(Me.picBack2)
        Me.Controls.Add(Me.picBee2t)
        Me.Controls.Add(Me.picBee1t)
        Me.Controls.Add(Me.picMyRay1)
        Me.Controls.Add(Me.picTitle0)
        Me.Controls.Add(Me.picVall1)
        Me.Controls.Add(Me.picBack1)
        Me.Controls.Add(Me.picBoss1)
        Me.Controls.Add(Me.picVal24)
        Me.Controls.Add(Me.picVal23)
        Me.Controls.Add(Me.picVal22)
        Me.Controls.Add(Me.picVal21)
        Me.Controls.Add(Me.picVal20)
        Me.Controls.Add(Me.picVal19)
        Me.Controls.Add(Me.picVal18)
        Me.Controls.Add(Me.picVal17)
        Me.Controls.Add(Me.picVal16)
        Me.Controls.Add(Me.picVal15)
        Me.Controls.Add(Me.picVal14)
        Me.Controls.Add(Me.picVal13)
        Me.Controls.Add(Me.picVal12)
        Me.Controls.Add(Me.picVal11)
        Me.Controls.Add(Me.picVal10)
        Me.Controls.Add(Me.picVal9)
        Me.Controls.Add(Me.picVal8)
        Me.Controls.Add(Me.picVal7)
        Me.Controls.Add(Me.picVal6)
        Me.Controls.Add(Me.picVal5)
        Me.Controls.Add(Me.picVal4)
        Me.Controls.Add(Me.picVal3)
        Me.Controls.Add(Me.picVal2)
        Me.Controls.Add(Me.picVal1)
        Me.Controls.Add(Me.picBon10)
        Me.Controls.Add(Me.picBon9)
        Me.Controls.Add(Me.picBon8)
        Me.Controls.Add(Me.picBon7)
        Me.Controls.Add(Me.picBon6)
        Me.Controls.Add(Me.picBon5)
        Me.Controls.Add(Me.picBon4)
        Me.Controls.Add(Me.picBon3)
        Me.Controls.Add(Me.picBon2)
        Me.Controls.Add(Me.picBon1)
        Me.Controls.Add(Me.picBack0)
        Me.Controls.Add(Me.picGame)
        Me.Controls.Add(Me.picWork)
        Me.Controls.Add(Me.picFlyer)
        Me.Controls.Add(Me.picBee1)
        Me.Controls.Add(Me.picShot1)
        Me.Controls.Add(Me.txtHiscore)
        Me.Controls.Add(Me.txtLife)
        Me.Controls.Add(Me.lblLife)
        Me.Controls.Add(Me.lblScore)
        Me.Controls.Add(Me.lblScorebk)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(10, 29)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LAYER RAY SF SHOOTING GAME VB2017"
        CType(Me.picBee1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFlyer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWork, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBon7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBon8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBon9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBon10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVal24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBoss1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.picVall1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyRay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBee1t, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBee2t, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyRay1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyRay1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyRay1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyRay1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyRay1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBoss2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTray1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTray1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTray1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTray1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTray1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitle3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFlyer1_op1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCoin1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZayBon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBoss3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBoss4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBoss5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSbf1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLock1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLock1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLock1_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
