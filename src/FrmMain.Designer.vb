Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblFront = New System.Windows.Forms.Label
        Me.LblBack = New System.Windows.Forms.Label
        Me.LblMid = New System.Windows.Forms.Label
        Me.Sky = New System.Windows.Forms.PictureBox
        Me.PBBack = New System.Windows.Forms.PictureBox
        Me.FlyOverTimer = New System.Windows.Forms.Timer
        Me.PanelExtra = New System.Windows.Forms.Panel
        Me.PanelReRead = New System.Windows.Forms.Panel
        Me.BtnReload = New System.Windows.Forms.Button
        Me.PanelContinue = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.RbtNewRound = New System.Windows.Forms.RadioButton
        Me.RbtContinueRound = New System.Windows.Forms.RadioButton
        Me.Label21 = New System.Windows.Forms.Label
        Me.PanelClubs = New System.Windows.Forms.Panel
        Me.LVClubs = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.BtnClubsOK = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.PanelMenu = New System.Windows.Forms.Panel
        Me.BtnExit = New System.Windows.Forms.LinkLabel
        Me.BtnMenuOK = New System.Windows.Forms.Button
        Me.PanelOptions = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.LblUpdate = New System.Windows.Forms.LinkLabel
        Me.CHBDemo = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnClubs = New System.Windows.Forms.LinkLabel
        Me.CBXRecord = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.CBXPause = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CBXSpeed = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CBXUnits = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CBXDists = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelUpdate = New System.Windows.Forms.Panel
        Me.PBUpdate = New System.Windows.Forms.ProgressBar
        Me.BtnUpdate = New System.Windows.Forms.Button
        Me.BtnUpdateBack = New System.Windows.Forms.Button
        Me.LblVer2 = New System.Windows.Forms.Label
        Me.LblVer1 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.PanelDownload = New System.Windows.Forms.Panel
        Me.BtnDownloadCancel = New System.Windows.Forms.Button
        Me.BtnDownloadOK = New System.Windows.Forms.Button
        Me.LabelDownload = New System.Windows.Forms.Label
        Me.BtnLogin2 = New System.Windows.Forms.LinkLabel
        Me.LVDownloads = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.PanelDownloadProgress = New System.Windows.Forms.Panel
        Me.PBDownload = New System.Windows.Forms.ProgressBar
        Me.LblInfo = New System.Windows.Forms.Label
        Me.PanelLogin = New System.Windows.Forms.Panel
        Me.EditLoginPW = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.EditLogin = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.BtnLogin = New System.Windows.Forms.Button
        Me.Label35 = New System.Windows.Forms.Label
        Me.PanelSelectCourse = New System.Windows.Forms.Panel
        Me.BtnSelectCourseCancel = New System.Windows.Forms.Button
        Me.RbtNoMark = New System.Windows.Forms.RadioButton
        Me.RbtMark = New System.Windows.Forms.RadioButton
        Me.BtnSelectCourse = New System.Windows.Forms.Button
        Me.BtnDownload = New System.Windows.Forms.LinkLabel
        Me.LVCourses = New System.Windows.Forms.ListView
        Me.SelectCourseCol = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CourseMenu = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenDelCourse = New System.Windows.Forms.MenuItem
        Me.Label24 = New System.Windows.Forms.Label
        Me.PanelReg2 = New System.Windows.Forms.Panel
        Me.BtnReg2Back = New System.Windows.Forms.Button
        Me.PanelKeyboard = New System.Windows.Forms.Panel
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.BtnCode = New System.Windows.Forms.Button
        Me.EditCode = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.LblDevID = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.BtnRegDone = New System.Windows.Forms.Button
        Me.LblCodeGood = New System.Windows.Forms.Label
        Me.PanelReg3 = New System.Windows.Forms.Panel
        Me.BtnReg3Back = New System.Windows.Forms.Button
        Me.LblBuy = New System.Windows.Forms.LinkLabel
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.BtnReg3Done = New System.Windows.Forms.Button
        Me.LblReg3Code = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.PanelLoading = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.PanelReg = New System.Windows.Forms.Panel
        Me.RbtReg3 = New System.Windows.Forms.RadioButton
        Me.RbtReg2 = New System.Windows.Forms.RadioButton
        Me.RBTReg1 = New System.Windows.Forms.RadioButton
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.BtnRegNext = New System.Windows.Forms.Button
        Me.PanelHiVis = New System.Windows.Forms.Panel
        Me.BtnMark2 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.LblHiVisShot = New System.Windows.Forms.Label
        Me.BtnHiVizBack = New System.Windows.Forms.Button
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.LblHiVisBack = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.LblHiVisMid = New System.Windows.Forms.Label
        Me.LblHiVisFront = New System.Windows.Forms.Label
        Me.PanelEndHole = New System.Windows.Forms.Panel
        Me.PanelScoreBtns = New System.Windows.Forms.Panel
        Me.BtnScore12 = New System.Windows.Forms.Button
        Me.BtnScore11 = New System.Windows.Forms.Button
        Me.BtnScore10 = New System.Windows.Forms.Button
        Me.BtnScore9 = New System.Windows.Forms.Button
        Me.BtnScore8 = New System.Windows.Forms.Button
        Me.BtnScore7 = New System.Windows.Forms.Button
        Me.BtnScore6 = New System.Windows.Forms.Button
        Me.BtnScore5 = New System.Windows.Forms.Button
        Me.BtnScore4 = New System.Windows.Forms.Button
        Me.BtnScore3 = New System.Windows.Forms.Button
        Me.BtnScore2 = New System.Windows.Forms.Button
        Me.BtnScore1 = New System.Windows.Forms.Button
        Me.BtnEndHoleCancel = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.PanelMark = New System.Windows.Forms.Panel
        Me.LBMarkClubs = New System.Windows.Forms.ListBox
        Me.RbtLie7 = New System.Windows.Forms.RadioButton
        Me.RbtLie6 = New System.Windows.Forms.RadioButton
        Me.RbtLie5 = New System.Windows.Forms.RadioButton
        Me.RbtLie4 = New System.Windows.Forms.RadioButton
        Me.RbtLie3 = New System.Windows.Forms.RadioButton
        Me.RbtLie2 = New System.Windows.Forms.RadioButton
        Me.RbtLie1 = New System.Windows.Forms.RadioButton
        Me.BtnMarkOK = New System.Windows.Forms.Button
        Me.BtnMarkBack = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.LblClubDist = New System.Windows.Forms.Label
        Me.PanelPutt = New System.Windows.Forms.Panel
        Me.CHBPuttMess = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.PanelScoreCard = New System.Windows.Forms.Panel
        Me.CBXScoreFix = New System.Windows.Forms.ComboBox
        Me.BtnScoreCardOK = New System.Windows.Forms.Button
        Me.BtnStats = New System.Windows.Forms.LinkLabel
        Me.PanelStats = New System.Windows.Forms.Panel
        Me.RbtStats = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblStatsPutts = New System.Windows.Forms.Label
        Me.LblStatsGreenTitle = New System.Windows.Forms.Label
        Me.LblStatDrives = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.LblStatFairways = New System.Windows.Forms.Label
        Me.LblStatsGreens = New System.Windows.Forms.Label
        Me.Lbl = New System.Windows.Forms.Label
        Me.LvStats = New System.Windows.Forms.ListView
        Me.Col1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.RbtClubs = New System.Windows.Forms.RadioButton
        Me.ScoreCard = New System.Windows.Forms.PictureBox
        Me.PanelFinishHole = New System.Windows.Forms.Panel
        Me.BtnScoreCancel = New System.Windows.Forms.Button
        Me.BtnScoreOK = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.StartTimer = New System.Windows.Forms.Timer
        Me.GPSTimer = New System.Windows.Forms.Timer
        Me.DistPanel = New System.Windows.Forms.Panel
        Me.TopPanel = New System.Windows.Forms.Panel
        Me.LblCourse = New System.Windows.Forms.Label
        Me.LblBat = New System.Windows.Forms.Label
        Me.BtnRight = New System.Windows.Forms.PictureBox
        Me.BtnLeft = New System.Windows.Forms.PictureBox
        Me.BtnScorecard = New System.Windows.Forms.PictureBox
        Me.BtnMenu = New System.Windows.Forms.PictureBox
        Me.LblGPS = New System.Windows.Forms.Label
        Me.LblHole = New System.Windows.Forms.Label
        Me.PanelStart = New System.Windows.Forms.Panel
        Me.LblVer = New System.Windows.Forms.Label
        Me.LblStart = New System.Windows.Forms.Label
        Me.PBStart = New System.Windows.Forms.PictureBox
        Me.ImageList24 = New System.Windows.Forms.ImageList
        Me.Btn3D = New System.Windows.Forms.PictureBox
        Me.Btn2D = New System.Windows.Forms.PictureBox
        Me.BtnMark = New System.Windows.Forms.Button
        Me.PanelScore = New System.Windows.Forms.Panel
        Me.PanelScoreInner = New System.Windows.Forms.Panel
        Me.LblScoreClub = New System.Windows.Forms.Label
        Me.LblScoreDist = New System.Windows.Forms.Label
        Me.RightPanel = New System.Windows.Forms.Panel
        Me.BtnRight2 = New System.Windows.Forms.PictureBox
        Me.BtnLeft2 = New System.Windows.Forms.PictureBox
        Me.BtnScoreCard2 = New System.Windows.Forms.PictureBox
        Me.BtnMenu2 = New System.Windows.Forms.PictureBox
        Me.LblBat2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.BtnLock = New System.Windows.Forms.PictureBox
        Me.LblCheck = New System.Windows.Forms.Label
        Me.PanelExtra.SuspendLayout()
        Me.PanelReRead.SuspendLayout()
        Me.PanelContinue.SuspendLayout()
        Me.PanelClubs.SuspendLayout()
        Me.PanelMenu.SuspendLayout()
        Me.PanelOptions.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelUpdate.SuspendLayout()
        Me.PanelDownload.SuspendLayout()
        Me.PanelDownloadProgress.SuspendLayout()
        Me.PanelLogin.SuspendLayout()
        Me.PanelSelectCourse.SuspendLayout()
        Me.PanelReg2.SuspendLayout()
        Me.PanelKeyboard.SuspendLayout()
        Me.PanelReg3.SuspendLayout()
        Me.PanelLoading.SuspendLayout()
        Me.PanelReg.SuspendLayout()
        Me.PanelHiVis.SuspendLayout()
        Me.PanelEndHole.SuspendLayout()
        Me.PanelScoreBtns.SuspendLayout()
        Me.PanelMark.SuspendLayout()
        Me.PanelPutt.SuspendLayout()
        Me.PanelScoreCard.SuspendLayout()
        Me.PanelStats.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelFinishHole.SuspendLayout()
        Me.DistPanel.SuspendLayout()
        Me.TopPanel.SuspendLayout()
        Me.PanelStart.SuspendLayout()
        Me.PanelScore.SuspendLayout()
        Me.PanelScoreInner.SuspendLayout()
        Me.RightPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.MediumTurquoise
        Me.PictureBox1.Location = New System.Drawing.Point(-14, 123)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 240)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'LblFront
        '
        Me.LblFront.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFront.BackColor = System.Drawing.Color.Yellow
        Me.LblFront.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.LblFront.Location = New System.Drawing.Point(-40, 44)
        Me.LblFront.Name = "LblFront"
        Me.LblFront.Size = New System.Drawing.Size(146, 29)
        Me.LblFront.Text = "100"
        Me.LblFront.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblBack
        '
        Me.LblBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBack.BackColor = System.Drawing.Color.LightCoral
        Me.LblBack.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.LblBack.Location = New System.Drawing.Point(-40, -4)
        Me.LblBack.Name = "LblBack"
        Me.LblBack.Size = New System.Drawing.Size(146, 29)
        Me.LblBack.Text = "100"
        Me.LblBack.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblMid
        '
        Me.LblMid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMid.BackColor = System.Drawing.Color.Turquoise
        Me.LblMid.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.LblMid.Location = New System.Drawing.Point(-40, 20)
        Me.LblMid.Name = "LblMid"
        Me.LblMid.Size = New System.Drawing.Size(146, 29)
        Me.LblMid.Text = "100"
        Me.LblMid.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Sky
        '
        Me.Sky.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Sky.Image = CType(resources.GetObject("Sky.Image"), System.Drawing.Image)
        Me.Sky.Location = New System.Drawing.Point(0, 46)
        Me.Sky.Name = "Sky"
        Me.Sky.Size = New System.Drawing.Size(240, 42)
        Me.Sky.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'PBBack
        '
        Me.PBBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PBBack.Image = CType(resources.GetObject("PBBack.Image"), System.Drawing.Image)
        Me.PBBack.Location = New System.Drawing.Point(283, 236)
        Me.PBBack.Name = "PBBack"
        Me.PBBack.Size = New System.Drawing.Size(49, 52)
        Me.PBBack.Visible = False
        '
        'FlyOverTimer
        '
        Me.FlyOverTimer.Interval = 10
        '
        'PanelExtra
        '
        Me.PanelExtra.BackColor = System.Drawing.Color.MediumVioletRed
        Me.PanelExtra.Controls.Add(Me.PanelMenu)
        Me.PanelExtra.Controls.Add(Me.PanelDownload)
        Me.PanelExtra.Controls.Add(Me.PanelSelectCourse)
        Me.PanelExtra.Controls.Add(Me.PanelHiVis)
        Me.PanelExtra.Controls.Add(Me.PanelEndHole)
        Me.PanelExtra.Controls.Add(Me.PanelMark)
        Me.PanelExtra.Controls.Add(Me.PanelScoreCard)
        Me.PanelExtra.Controls.Add(Me.PanelReRead)
        Me.PanelExtra.Controls.Add(Me.PanelClubs)
        Me.PanelExtra.Location = New System.Drawing.Point(45, 80)
        Me.PanelExtra.Name = "PanelExtra"
        Me.PanelExtra.Size = New System.Drawing.Size(234, 234)
        Me.PanelExtra.Visible = False
        '
        'PanelReRead
        '
        Me.PanelReRead.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelReRead.BackColor = System.Drawing.Color.Thistle
        Me.PanelReRead.Controls.Add(Me.BtnReload)
        Me.PanelReRead.Controls.Add(Me.PanelContinue)
        Me.PanelReRead.Location = New System.Drawing.Point(3, 3)
        Me.PanelReRead.Name = "PanelReRead"
        Me.PanelReRead.Size = New System.Drawing.Size(228, 228)
        '
        'BtnReload
        '
        Me.BtnReload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnReload.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnReload.Location = New System.Drawing.Point(160, 189)
        Me.BtnReload.Name = "BtnReload"
        Me.BtnReload.Size = New System.Drawing.Size(64, 33)
        Me.BtnReload.TabIndex = 9
        Me.BtnReload.Text = "OK"
        '
        'PanelContinue
        '
        Me.PanelContinue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelContinue.BackColor = System.Drawing.Color.SandyBrown
        Me.PanelContinue.Controls.Add(Me.Label20)
        Me.PanelContinue.Controls.Add(Me.RbtNewRound)
        Me.PanelContinue.Controls.Add(Me.RbtContinueRound)
        Me.PanelContinue.Controls.Add(Me.Label21)
        Me.PanelContinue.Location = New System.Drawing.Point(2, 2)
        Me.PanelContinue.Name = "PanelContinue"
        Me.PanelContinue.Size = New System.Drawing.Size(223, 181)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(3, 138)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(219, 42)
        Me.Label20.Text = "Starting a new round won't overwrite the previous round."
        '
        'RbtNewRound
        '
        Me.RbtNewRound.Location = New System.Drawing.Point(27, 112)
        Me.RbtNewRound.Name = "RbtNewRound"
        Me.RbtNewRound.Size = New System.Drawing.Size(173, 20)
        Me.RbtNewRound.TabIndex = 12
        Me.RbtNewRound.TabStop = False
        Me.RbtNewRound.Text = "Start a new round"
        '
        'RbtContinueRound
        '
        Me.RbtContinueRound.Checked = True
        Me.RbtContinueRound.Location = New System.Drawing.Point(27, 86)
        Me.RbtContinueRound.Name = "RbtContinueRound"
        Me.RbtContinueRound.Size = New System.Drawing.Size(100, 20)
        Me.RbtContinueRound.TabIndex = 11
        Me.RbtContinueRound.Text = "Continue"
        '
        'Label21
        '
        Me.Label21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label21.Location = New System.Drawing.Point(1, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(225, 175)
        Me.Label21.Text = "It looks like you were playing golf already today." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Would you like to continu" & _
            "e the previous round or start a new one?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PanelClubs
        '
        Me.PanelClubs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelClubs.BackColor = System.Drawing.Color.Thistle
        Me.PanelClubs.Controls.Add(Me.LVClubs)
        Me.PanelClubs.Controls.Add(Me.BtnClubsOK)
        Me.PanelClubs.Controls.Add(Me.Label10)
        Me.PanelClubs.Location = New System.Drawing.Point(3, 3)
        Me.PanelClubs.Name = "PanelClubs"
        Me.PanelClubs.Size = New System.Drawing.Size(228, 228)
        '
        'LVClubs
        '
        Me.LVClubs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVClubs.CheckBoxes = True
        Me.LVClubs.Columns.Add(Me.ColumnHeader2)
        Me.LVClubs.FullRowSelect = True
        Me.LVClubs.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem1.ImageIndex = 0
        ListViewItem1.Text = "Driver"
        ListViewItem2.ImageIndex = 0
        ListViewItem2.Text = "3 Wood"
        ListViewItem3.ImageIndex = 0
        ListViewItem3.Text = "4 Wood"
        ListViewItem4.ImageIndex = 0
        ListViewItem4.Text = "5 Wood"
        ListViewItem5.ImageIndex = 0
        ListViewItem5.Text = "6 Wood"
        ListViewItem6.ImageIndex = 0
        ListViewItem6.Text = "7 Wood"
        ListViewItem7.ImageIndex = 0
        ListViewItem7.Text = "Rescue wood"
        ListViewItem8.ImageIndex = 1
        ListViewItem8.Text = "1 Iron"
        ListViewItem9.ImageIndex = 1
        ListViewItem9.Text = "2 Iron"
        ListViewItem10.ImageIndex = 1
        ListViewItem10.Text = "3 Iron"
        ListViewItem11.ImageIndex = 1
        ListViewItem11.Text = "4 Iron"
        ListViewItem12.ImageIndex = 1
        ListViewItem12.Text = "5 Iron"
        ListViewItem13.ImageIndex = 1
        ListViewItem13.Text = "6 Iron"
        ListViewItem14.ImageIndex = 1
        ListViewItem14.Text = "7 Iron"
        ListViewItem15.ImageIndex = 1
        ListViewItem15.Text = "8 Iron"
        ListViewItem16.ImageIndex = 1
        ListViewItem16.Text = "9 Iron"
        ListViewItem17.ImageIndex = 1
        ListViewItem17.Text = "Pitching Wedge"
        ListViewItem18.ImageIndex = 1
        ListViewItem18.Text = "Sand Wedge"
        ListViewItem19.ImageIndex = 1
        ListViewItem19.Text = "Lob Wedge"
        ListViewItem20.ImageIndex = 1
        ListViewItem20.Text = "Lob wedge #2"
        Me.LVClubs.Items.Add(ListViewItem1)
        Me.LVClubs.Items.Add(ListViewItem2)
        Me.LVClubs.Items.Add(ListViewItem3)
        Me.LVClubs.Items.Add(ListViewItem4)
        Me.LVClubs.Items.Add(ListViewItem5)
        Me.LVClubs.Items.Add(ListViewItem6)
        Me.LVClubs.Items.Add(ListViewItem7)
        Me.LVClubs.Items.Add(ListViewItem8)
        Me.LVClubs.Items.Add(ListViewItem9)
        Me.LVClubs.Items.Add(ListViewItem10)
        Me.LVClubs.Items.Add(ListViewItem11)
        Me.LVClubs.Items.Add(ListViewItem12)
        Me.LVClubs.Items.Add(ListViewItem13)
        Me.LVClubs.Items.Add(ListViewItem14)
        Me.LVClubs.Items.Add(ListViewItem15)
        Me.LVClubs.Items.Add(ListViewItem16)
        Me.LVClubs.Items.Add(ListViewItem17)
        Me.LVClubs.Items.Add(ListViewItem18)
        Me.LVClubs.Items.Add(ListViewItem19)
        Me.LVClubs.Items.Add(ListViewItem20)
        Me.LVClubs.Location = New System.Drawing.Point(5, 18)
        Me.LVClubs.Name = "LVClubs"
        Me.LVClubs.Size = New System.Drawing.Size(219, 165)
        Me.LVClubs.TabIndex = 0
        Me.LVClubs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Select clubs that you are carrying:"
        Me.ColumnHeader2.Width = 201
        '
        'BtnClubsOK
        '
        Me.BtnClubsOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClubsOK.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnClubsOK.Location = New System.Drawing.Point(160, 189)
        Me.BtnClubsOK.Name = "BtnClubsOK"
        Me.BtnClubsOK.Size = New System.Drawing.Size(64, 33)
        Me.BtnClubsOK.TabIndex = 9
        Me.BtnClubsOK.Text = "OK"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(4, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(225, 16)
        Me.Label10.Text = "Select which clubs you are carrying:"
        '
        'PanelMenu
        '
        Me.PanelMenu.BackColor = System.Drawing.Color.Thistle
        Me.PanelMenu.Controls.Add(Me.BtnExit)
        Me.PanelMenu.Controls.Add(Me.BtnMenuOK)
        Me.PanelMenu.Controls.Add(Me.PanelOptions)
        Me.PanelMenu.Controls.Add(Me.PanelUpdate)
        Me.PanelMenu.Location = New System.Drawing.Point(3, 3)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(228, 228)
        '
        'BtnExit
        '
        Me.BtnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnExit.Location = New System.Drawing.Point(3, 212)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(131, 20)
        Me.BtnExit.TabIndex = 11
        Me.BtnExit.Text = "Exit garlelia..."
        '
        'BtnMenuOK
        '
        Me.BtnMenuOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnMenuOK.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnMenuOK.Location = New System.Drawing.Point(160, 189)
        Me.BtnMenuOK.Name = "BtnMenuOK"
        Me.BtnMenuOK.Size = New System.Drawing.Size(64, 33)
        Me.BtnMenuOK.TabIndex = 9
        Me.BtnMenuOK.Text = "OK"
        '
        'PanelOptions
        '
        Me.PanelOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelOptions.AutoScroll = True
        Me.PanelOptions.BackColor = System.Drawing.Color.White
        Me.PanelOptions.Controls.Add(Me.Panel5)
        Me.PanelOptions.Controls.Add(Me.Panel3)
        Me.PanelOptions.Controls.Add(Me.Panel4)
        Me.PanelOptions.Location = New System.Drawing.Point(5, 3)
        Me.PanelOptions.Name = "PanelOptions"
        Me.PanelOptions.Size = New System.Drawing.Size(219, 180)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.SandyBrown
        Me.Panel5.Controls.Add(Me.LblUpdate)
        Me.Panel5.Controls.Add(Me.CHBDemo)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Location = New System.Drawing.Point(3, 203)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(196, 55)
        '
        'LblUpdate
        '
        Me.LblUpdate.Location = New System.Drawing.Point(6, 34)
        Me.LblUpdate.Name = "LblUpdate"
        Me.LblUpdate.Size = New System.Drawing.Size(188, 18)
        Me.LblUpdate.TabIndex = 36
        Me.LblUpdate.Text = "Check for software update..."
        '
        'CHBDemo
        '
        Me.CHBDemo.Location = New System.Drawing.Point(105, 16)
        Me.CHBDemo.Name = "CHBDemo"
        Me.CHBDemo.Size = New System.Drawing.Size(32, 20)
        Me.CHBDemo.TabIndex = 32
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(7, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 15)
        Me.Label13.Text = "Run demo:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 16)
        Me.Label15.Text = "Advanced"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SandyBrown
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.BtnClubs)
        Me.Panel3.Controls.Add(Me.CBXRecord)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Location = New System.Drawing.Point(3, 130)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(196, 66)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 15)
        Me.Label1.Text = "Use clubs:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BtnClubs
        '
        Me.BtnClubs.Location = New System.Drawing.Point(104, 43)
        Me.BtnClubs.Name = "BtnClubs"
        Me.BtnClubs.Size = New System.Drawing.Size(116, 18)
        Me.BtnClubs.TabIndex = 29
        Me.BtnClubs.Text = "Select clubs..."
        '
        'CBXRecord
        '
        Me.CBXRecord.Items.Add("No")
        Me.CBXRecord.Items.Add("Yes")
        Me.CBXRecord.Location = New System.Drawing.Point(104, 17)
        Me.CBXRecord.Name = "CBXRecord"
        Me.CBXRecord.Size = New System.Drawing.Size(89, 22)
        Me.CBXRecord.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(-7, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 15)
        Me.Label4.Text = "Record shots:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 16)
        Me.Label14.Text = "Recording"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SandyBrown
        Me.Panel4.Controls.Add(Me.CBXPause)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.CBXSpeed)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.CBXUnits)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.CBXDists)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(196, 121)
        '
        'CBXPause
        '
        Me.CBXPause.Items.Add("Yes")
        Me.CBXPause.Items.Add("No")
        Me.CBXPause.Location = New System.Drawing.Point(105, 92)
        Me.CBXPause.Name = "CBXPause"
        Me.CBXPause.Size = New System.Drawing.Size(89, 22)
        Me.CBXPause.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(-21, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 15)
        Me.Label9.Text = "Pause in flyover:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CBXSpeed
        '
        Me.CBXSpeed.Items.Add("Fastest")
        Me.CBXSpeed.Items.Add("Normal")
        Me.CBXSpeed.Items.Add("Slow")
        Me.CBXSpeed.Location = New System.Drawing.Point(105, 66)
        Me.CBXSpeed.Name = "CBXSpeed"
        Me.CBXSpeed.Size = New System.Drawing.Size(89, 22)
        Me.CBXSpeed.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(-11, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 15)
        Me.Label8.Text = "Flyover speed:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CBXUnits
        '
        Me.CBXUnits.Items.Add("Yards")
        Me.CBXUnits.Items.Add("Metres")
        Me.CBXUnits.Location = New System.Drawing.Point(105, 40)
        Me.CBXUnits.Name = "CBXUnits"
        Me.CBXUnits.Size = New System.Drawing.Size(89, 22)
        Me.CBXUnits.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(-21, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 15)
        Me.Label5.Text = "Units of distance:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CBXDists
        '
        Me.CBXDists.Items.Add("All")
        Me.CBXDists.Items.Add("Just green")
        Me.CBXDists.Items.Add("None")
        Me.CBXDists.Location = New System.Drawing.Point(105, 14)
        Me.CBXDists.Name = "CBXDists"
        Me.CBXDists.Size = New System.Drawing.Size(89, 22)
        Me.CBXDists.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(-21, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 15)
        Me.Label3.Text = "Show distances:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.Text = "Display Options"
        '
        'PanelUpdate
        '
        Me.PanelUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelUpdate.AutoScroll = True
        Me.PanelUpdate.BackColor = System.Drawing.Color.White
        Me.PanelUpdate.Controls.Add(Me.PBUpdate)
        Me.PanelUpdate.Controls.Add(Me.BtnUpdate)
        Me.PanelUpdate.Controls.Add(Me.BtnUpdateBack)
        Me.PanelUpdate.Controls.Add(Me.LblVer2)
        Me.PanelUpdate.Controls.Add(Me.LblVer1)
        Me.PanelUpdate.Controls.Add(Me.Label22)
        Me.PanelUpdate.Controls.Add(Me.Label17)
        Me.PanelUpdate.Location = New System.Drawing.Point(5, 3)
        Me.PanelUpdate.Name = "PanelUpdate"
        Me.PanelUpdate.Size = New System.Drawing.Size(219, 180)
        Me.PanelUpdate.Visible = False
        '
        'PBUpdate
        '
        Me.PBUpdate.Location = New System.Drawing.Point(86, 78)
        Me.PBUpdate.Name = "PBUpdate"
        Me.PBUpdate.Size = New System.Drawing.Size(123, 13)
        '
        'BtnUpdate
        '
        Me.BtnUpdate.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnUpdate.Location = New System.Drawing.Point(14, 72)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(64, 26)
        Me.BtnUpdate.TabIndex = 11
        Me.BtnUpdate.Text = "Update!"
        '
        'BtnUpdateBack
        '
        Me.BtnUpdateBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnUpdateBack.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnUpdateBack.Location = New System.Drawing.Point(3, 151)
        Me.BtnUpdateBack.Name = "BtnUpdateBack"
        Me.BtnUpdateBack.Size = New System.Drawing.Size(64, 26)
        Me.BtnUpdateBack.TabIndex = 10
        Me.BtnUpdateBack.Text = "< Back"
        '
        'LblVer2
        '
        Me.LblVer2.Location = New System.Drawing.Point(117, 31)
        Me.LblVer2.Name = "LblVer2"
        Me.LblVer2.Size = New System.Drawing.Size(100, 20)
        Me.LblVer2.Text = "2.00"
        '
        'LblVer1
        '
        Me.LblVer1.Location = New System.Drawing.Point(116, 9)
        Me.LblVer1.Name = "LblVer1"
        Me.LblVer1.Size = New System.Drawing.Size(100, 20)
        Me.LblVer1.Text = "2.00"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(6, 31)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 20)
        Me.Label22.Text = "Latest version:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(6, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 20)
        Me.Label17.Text = "Your version:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelDownload
        '
        Me.PanelDownload.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelDownload.BackColor = System.Drawing.Color.Thistle
        Me.PanelDownload.Controls.Add(Me.BtnDownloadCancel)
        Me.PanelDownload.Controls.Add(Me.BtnDownloadOK)
        Me.PanelDownload.Controls.Add(Me.LabelDownload)
        Me.PanelDownload.Controls.Add(Me.BtnLogin2)
        Me.PanelDownload.Controls.Add(Me.LVDownloads)
        Me.PanelDownload.Controls.Add(Me.PanelDownloadProgress)
        Me.PanelDownload.Controls.Add(Me.PanelLogin)
        Me.PanelDownload.Location = New System.Drawing.Point(3, 3)
        Me.PanelDownload.Name = "PanelDownload"
        Me.PanelDownload.Size = New System.Drawing.Size(228, 228)
        '
        'BtnDownloadCancel
        '
        Me.BtnDownloadCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnDownloadCancel.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnDownloadCancel.Location = New System.Drawing.Point(4, 190)
        Me.BtnDownloadCancel.Name = "BtnDownloadCancel"
        Me.BtnDownloadCancel.Size = New System.Drawing.Size(64, 33)
        Me.BtnDownloadCancel.TabIndex = 9
        Me.BtnDownloadCancel.Text = "Cancel"
        '
        'BtnDownloadOK
        '
        Me.BtnDownloadOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDownloadOK.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnDownloadOK.Location = New System.Drawing.Point(154, 190)
        Me.BtnDownloadOK.Name = "BtnDownloadOK"
        Me.BtnDownloadOK.Size = New System.Drawing.Size(64, 33)
        Me.BtnDownloadOK.TabIndex = 5
        Me.BtnDownloadOK.Text = "OK"
        '
        'LabelDownload
        '
        Me.LabelDownload.Location = New System.Drawing.Point(0, 0)
        Me.LabelDownload.Name = "LabelDownload"
        Me.LabelDownload.Size = New System.Drawing.Size(297, 15)
        Me.LabelDownload.Text = "Available downloads:"
        '
        'BtnLogin2
        '
        Me.BtnLogin2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnLogin2.Location = New System.Drawing.Point(66, 199)
        Me.BtnLogin2.Name = "BtnLogin2"
        Me.BtnLogin2.Size = New System.Drawing.Size(88, 20)
        Me.BtnLogin2.TabIndex = 12
        Me.BtnLogin2.Text = "Log in..."
        Me.BtnLogin2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LVDownloads
        '
        Me.LVDownloads.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVDownloads.Columns.Add(Me.ColumnHeader3)
        Me.LVDownloads.Columns.Add(Me.ColumnHeader4)
        Me.LVDownloads.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LVDownloads.FullRowSelect = True
        Me.LVDownloads.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem21.Text = "Test download"
        ListViewItem21.SubItems.Add("37 kb")
        Me.LVDownloads.Items.Add(ListViewItem21)
        Me.LVDownloads.Location = New System.Drawing.Point(4, 18)
        Me.LVDownloads.Name = "LVDownloads"
        Me.LVDownloads.Size = New System.Drawing.Size(213, 169)
        Me.LVDownloads.TabIndex = 7
        Me.LVDownloads.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Course"
        Me.ColumnHeader3.Width = 130
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "ColumnHeader"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 65
        '
        'PanelDownloadProgress
        '
        Me.PanelDownloadProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelDownloadProgress.BackColor = System.Drawing.Color.LightSalmon
        Me.PanelDownloadProgress.Controls.Add(Me.PBDownload)
        Me.PanelDownloadProgress.Controls.Add(Me.LblInfo)
        Me.PanelDownloadProgress.Location = New System.Drawing.Point(26, 90)
        Me.PanelDownloadProgress.Name = "PanelDownloadProgress"
        Me.PanelDownloadProgress.Size = New System.Drawing.Size(170, 57)
        Me.PanelDownloadProgress.Visible = False
        '
        'PBDownload
        '
        Me.PBDownload.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBDownload.Location = New System.Drawing.Point(9, 31)
        Me.PBDownload.Name = "PBDownload"
        Me.PBDownload.Size = New System.Drawing.Size(155, 20)
        '
        'LblInfo
        '
        Me.LblInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInfo.Location = New System.Drawing.Point(5, 1)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(165, 36)
        Me.LblInfo.Text = "Downloading list..."
        '
        'PanelLogin
        '
        Me.PanelLogin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelLogin.BackColor = System.Drawing.Color.Chocolate
        Me.PanelLogin.Controls.Add(Me.EditLoginPW)
        Me.PanelLogin.Controls.Add(Me.Label37)
        Me.PanelLogin.Controls.Add(Me.EditLogin)
        Me.PanelLogin.Controls.Add(Me.Label36)
        Me.PanelLogin.Controls.Add(Me.BtnLogin)
        Me.PanelLogin.Controls.Add(Me.Label35)
        Me.PanelLogin.Location = New System.Drawing.Point(4, 17)
        Me.PanelLogin.Name = "PanelLogin"
        Me.PanelLogin.Size = New System.Drawing.Size(214, 170)
        '
        'EditLoginPW
        '
        Me.EditLoginPW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditLoginPW.Location = New System.Drawing.Point(75, 27)
        Me.EditLoginPW.Name = "EditLoginPW"
        Me.EditLoginPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EditLoginPW.Size = New System.Drawing.Size(81, 21)
        Me.EditLoginPW.TabIndex = 11
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(-29, 29)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 20)
        Me.Label37.Text = "Password:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLogin
        '
        Me.EditLogin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditLogin.Location = New System.Drawing.Point(75, 4)
        Me.EditLogin.Name = "EditLogin"
        Me.EditLogin.Size = New System.Drawing.Size(81, 21)
        Me.EditLogin.TabIndex = 9
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(-29, 6)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 20)
        Me.Label36.Text = "Username:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BtnLogin
        '
        Me.BtnLogin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnLogin.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnLogin.Location = New System.Drawing.Point(161, 14)
        Me.BtnLogin.Name = "BtnLogin"
        Me.BtnLogin.Size = New System.Drawing.Size(48, 27)
        Me.BtnLogin.TabIndex = 6
        Me.BtnLogin.Text = "OK"
        '
        'Label35
        '
        Me.Label35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label35.Location = New System.Drawing.Point(0, 48)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(213, 117)
        Me.Label35.Text = resources.GetString("Label35.Text")
        '
        'PanelSelectCourse
        '
        Me.PanelSelectCourse.BackColor = System.Drawing.Color.Thistle
        Me.PanelSelectCourse.Controls.Add(Me.BtnSelectCourseCancel)
        Me.PanelSelectCourse.Controls.Add(Me.RbtNoMark)
        Me.PanelSelectCourse.Controls.Add(Me.RbtMark)
        Me.PanelSelectCourse.Controls.Add(Me.BtnSelectCourse)
        Me.PanelSelectCourse.Controls.Add(Me.BtnDownload)
        Me.PanelSelectCourse.Controls.Add(Me.LVCourses)
        Me.PanelSelectCourse.Controls.Add(Me.Label24)
        Me.PanelSelectCourse.Controls.Add(Me.PanelReg3)
        Me.PanelSelectCourse.Controls.Add(Me.PanelLoading)
        Me.PanelSelectCourse.Controls.Add(Me.PanelReg)
        Me.PanelSelectCourse.Controls.Add(Me.PanelReg2)
        Me.PanelSelectCourse.Location = New System.Drawing.Point(2, 2)
        Me.PanelSelectCourse.Name = "PanelSelectCourse"
        Me.PanelSelectCourse.Size = New System.Drawing.Size(228, 228)
        '
        'BtnSelectCourseCancel
        '
        Me.BtnSelectCourseCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnSelectCourseCancel.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnSelectCourseCancel.Location = New System.Drawing.Point(4, 190)
        Me.BtnSelectCourseCancel.Name = "BtnSelectCourseCancel"
        Me.BtnSelectCourseCancel.Size = New System.Drawing.Size(64, 33)
        Me.BtnSelectCourseCancel.TabIndex = 9
        Me.BtnSelectCourseCancel.Text = "Cancel"
        '
        'RbtNoMark
        '
        Me.RbtNoMark.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RbtNoMark.Location = New System.Drawing.Point(3, 170)
        Me.RbtNoMark.Name = "RbtNoMark"
        Me.RbtNoMark.Size = New System.Drawing.Size(229, 20)
        Me.RbtNoMark.TabIndex = 12
        Me.RbtNoMark.TabStop = False
        Me.RbtNoMark.Text = "No recording, I just want distances"
        '
        'RbtMark
        '
        Me.RbtMark.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RbtMark.Checked = True
        Me.RbtMark.Location = New System.Drawing.Point(3, 150)
        Me.RbtMark.Name = "RbtMark"
        Me.RbtMark.Size = New System.Drawing.Size(174, 20)
        Me.RbtMark.TabIndex = 11
        Me.RbtMark.Text = "Record my shots"
        '
        'BtnSelectCourse
        '
        Me.BtnSelectCourse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSelectCourse.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnSelectCourse.Location = New System.Drawing.Point(154, 190)
        Me.BtnSelectCourse.Name = "BtnSelectCourse"
        Me.BtnSelectCourse.Size = New System.Drawing.Size(64, 33)
        Me.BtnSelectCourse.TabIndex = 5
        Me.BtnSelectCourse.Text = "OK"
        '
        'BtnDownload
        '
        Me.BtnDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDownload.Location = New System.Drawing.Point(113, 1)
        Me.BtnDownload.Name = "BtnDownload"
        Me.BtnDownload.Size = New System.Drawing.Size(153, 17)
        Me.BtnDownload.TabIndex = 14
        Me.BtnDownload.Text = "Download couse..."
        '
        'LVCourses
        '
        Me.LVCourses.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LVCourses.Columns.Add(Me.SelectCourseCol)
        Me.LVCourses.ContextMenu = Me.CourseMenu
        Me.LVCourses.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular)
        Me.LVCourses.FullRowSelect = True
        Me.LVCourses.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem22.Text = "Loading..."
        Me.LVCourses.Items.Add(ListViewItem22)
        Me.LVCourses.Location = New System.Drawing.Point(2, 18)
        Me.LVCourses.Name = "LVCourses"
        Me.LVCourses.Size = New System.Drawing.Size(222, 129)
        Me.LVCourses.TabIndex = 7
        Me.LVCourses.View = System.Windows.Forms.View.Details
        '
        'SelectCourseCol
        '
        Me.SelectCourseCol.Text = "Course"
        Me.SelectCourseCol.Width = 190
        '
        'CourseMenu
        '
        Me.CourseMenu.MenuItems.Add(Me.MenuItem1)
        Me.CourseMenu.MenuItems.Add(Me.MenuItem3)
        Me.CourseMenu.MenuItems.Add(Me.MenDelCourse)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Select"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "-"
        '
        'MenDelCourse
        '
        Me.MenDelCourse.Text = "Delete"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(297, 15)
        Me.Label24.Text = "Select course"
        '
        'PanelReg2
        '
        Me.PanelReg2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelReg2.BackColor = System.Drawing.Color.Coral
        Me.PanelReg2.Controls.Add(Me.LblCheck)
        Me.PanelReg2.Controls.Add(Me.BtnReg2Back)
        Me.PanelReg2.Controls.Add(Me.PanelKeyboard)
        Me.PanelReg2.Controls.Add(Me.BtnCode)
        Me.PanelReg2.Controls.Add(Me.EditCode)
        Me.PanelReg2.Controls.Add(Me.Label29)
        Me.PanelReg2.Controls.Add(Me.LblDevID)
        Me.PanelReg2.Controls.Add(Me.Label31)
        Me.PanelReg2.Controls.Add(Me.Label32)
        Me.PanelReg2.Controls.Add(Me.Label33)
        Me.PanelReg2.Controls.Add(Me.BtnRegDone)
        Me.PanelReg2.Controls.Add(Me.LblCodeGood)
        Me.PanelReg2.Location = New System.Drawing.Point(3, 3)
        Me.PanelReg2.Name = "PanelReg2"
        Me.PanelReg2.Size = New System.Drawing.Size(222, 221)
        Me.PanelReg2.Visible = False
        '
        'BtnReg2Back
        '
        Me.BtnReg2Back.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnReg2Back.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnReg2Back.Location = New System.Drawing.Point(4, 192)
        Me.BtnReg2Back.Name = "BtnReg2Back"
        Me.BtnReg2Back.Size = New System.Drawing.Size(64, 25)
        Me.BtnReg2Back.TabIndex = 37
        Me.BtnReg2Back.Text = "< Back"
        '
        'PanelKeyboard
        '
        Me.PanelKeyboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelKeyboard.Controls.Add(Me.Button9)
        Me.PanelKeyboard.Controls.Add(Me.Button10)
        Me.PanelKeyboard.Controls.Add(Me.Button11)
        Me.PanelKeyboard.Controls.Add(Me.Button12)
        Me.PanelKeyboard.Controls.Add(Me.Button13)
        Me.PanelKeyboard.Controls.Add(Me.Button14)
        Me.PanelKeyboard.Controls.Add(Me.Button15)
        Me.PanelKeyboard.Controls.Add(Me.Button16)
        Me.PanelKeyboard.Controls.Add(Me.Button5)
        Me.PanelKeyboard.Controls.Add(Me.Button6)
        Me.PanelKeyboard.Controls.Add(Me.Button7)
        Me.PanelKeyboard.Controls.Add(Me.Button8)
        Me.PanelKeyboard.Controls.Add(Me.Button3)
        Me.PanelKeyboard.Controls.Add(Me.Button4)
        Me.PanelKeyboard.Controls.Add(Me.Button2)
        Me.PanelKeyboard.Controls.Add(Me.Button1)
        Me.PanelKeyboard.Location = New System.Drawing.Point(12, 108)
        Me.PanelKeyboard.Name = "PanelKeyboard"
        Me.PanelKeyboard.Size = New System.Drawing.Size(198, 55)
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.PowderBlue
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(172, 29)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(22, 22)
        Me.Button9.TabIndex = 21
        Me.Button9.Text = "F"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.PowderBlue
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(148, 29)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(22, 22)
        Me.Button10.TabIndex = 20
        Me.Button10.Text = "E"
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.PowderBlue
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(124, 29)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(22, 22)
        Me.Button11.TabIndex = 19
        Me.Button11.Text = "D"
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.PowderBlue
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(100, 29)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(22, 22)
        Me.Button12.TabIndex = 18
        Me.Button12.Text = "C"
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.PowderBlue
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Location = New System.Drawing.Point(76, 29)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(22, 22)
        Me.Button13.TabIndex = 17
        Me.Button13.Text = "B"
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.PowderBlue
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Button14.Location = New System.Drawing.Point(52, 29)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(22, 22)
        Me.Button14.TabIndex = 16
        Me.Button14.Text = "A"
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.PowderBlue
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Location = New System.Drawing.Point(28, 29)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(22, 22)
        Me.Button15.TabIndex = 15
        Me.Button15.Text = "9"
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.PowderBlue
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(4, 29)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(22, 22)
        Me.Button16.TabIndex = 14
        Me.Button16.Text = "8"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.PowderBlue
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(172, 5)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(22, 22)
        Me.Button5.TabIndex = 13
        Me.Button5.Text = "7"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.PowderBlue
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(148, 5)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(22, 22)
        Me.Button6.TabIndex = 12
        Me.Button6.Text = "6"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.PowderBlue
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(124, 5)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(22, 22)
        Me.Button7.TabIndex = 11
        Me.Button7.Text = "5"
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.PowderBlue
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(100, 5)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(22, 22)
        Me.Button8.TabIndex = 10
        Me.Button8.Text = "4"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.PowderBlue
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(76, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(22, 22)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "3"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.PowderBlue
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(52, 5)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(22, 22)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "2"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.PowderBlue
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(28, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 22)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "1"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.PowderBlue
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 22)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "0"
        '
        'BtnCode
        '
        Me.BtnCode.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnCode.Location = New System.Drawing.Point(178, 73)
        Me.BtnCode.Name = "BtnCode"
        Me.BtnCode.Size = New System.Drawing.Size(35, 21)
        Me.BtnCode.TabIndex = 26
        Me.BtnCode.Text = "OK"
        '
        'EditCode
        '
        Me.EditCode.Location = New System.Drawing.Point(112, 73)
        Me.EditCode.Name = "EditCode"
        Me.EditCode.Size = New System.Drawing.Size(64, 21)
        Me.EditCode.TabIndex = 20
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(-31, 75)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(137, 16)
        Me.Label29.Text = "Activation code:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblDevID
        '
        Me.LblDevID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblDevID.Location = New System.Drawing.Point(111, 57)
        Me.LblDevID.Name = "LblDevID"
        Me.LblDevID.Size = New System.Drawing.Size(100, 20)
        Me.LblDevID.Text = "000000"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(15, 57)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(91, 16)
        Me.Label31.Text = "Device ID:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label32
        '
        Me.Label32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.Location = New System.Drawing.Point(7, 19)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(210, 42)
        Me.Label32.Text = "Please enter your activation code:"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label33.Location = New System.Drawing.Point(4, 4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(217, 20)
        Me.Label33.Text = "GarleLia demo version"
        '
        'BtnRegDone
        '
        Me.BtnRegDone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRegDone.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnRegDone.Location = New System.Drawing.Point(164, 192)
        Me.BtnRegDone.Name = "BtnRegDone"
        Me.BtnRegDone.Size = New System.Drawing.Size(54, 25)
        Me.BtnRegDone.TabIndex = 13
        Me.BtnRegDone.Text = "Done!"
        '
        'LblCodeGood
        '
        Me.LblCodeGood.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblCodeGood.Location = New System.Drawing.Point(24, 120)
        Me.LblCodeGood.Name = "LblCodeGood"
        Me.LblCodeGood.Size = New System.Drawing.Size(179, 32)
        Me.LblCodeGood.Text = "Code accepted, thankyou very much!"
        Me.LblCodeGood.Visible = False
        '
        'PanelReg3
        '
        Me.PanelReg3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelReg3.BackColor = System.Drawing.Color.Coral
        Me.PanelReg3.Controls.Add(Me.BtnReg3Back)
        Me.PanelReg3.Controls.Add(Me.LblBuy)
        Me.PanelReg3.Controls.Add(Me.Label27)
        Me.PanelReg3.Controls.Add(Me.Label28)
        Me.PanelReg3.Controls.Add(Me.BtnReg3Done)
        Me.PanelReg3.Controls.Add(Me.LblReg3Code)
        Me.PanelReg3.Controls.Add(Me.Label34)
        Me.PanelReg3.Location = New System.Drawing.Point(3, 4)
        Me.PanelReg3.Name = "PanelReg3"
        Me.PanelReg3.Size = New System.Drawing.Size(222, 221)
        Me.PanelReg3.Visible = False
        '
        'BtnReg3Back
        '
        Me.BtnReg3Back.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnReg3Back.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnReg3Back.Location = New System.Drawing.Point(6, 192)
        Me.BtnReg3Back.Name = "BtnReg3Back"
        Me.BtnReg3Back.Size = New System.Drawing.Size(64, 25)
        Me.BtnReg3Back.TabIndex = 36
        Me.BtnReg3Back.Text = "< Back"
        '
        'LblBuy
        '
        Me.LblBuy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblBuy.Location = New System.Drawing.Point(2, 151)
        Me.LblBuy.Name = "LblBuy"
        Me.LblBuy.Size = New System.Drawing.Size(215, 20)
        Me.LblBuy.TabIndex = 31
        Me.LblBuy.Text = "www.golfshop.example/buy"
        Me.LblBuy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label27
        '
        Me.Label27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.Location = New System.Drawing.Point(7, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(210, 115)
        Me.Label27.Text = resources.GetString("Label27.Text")
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label28.Location = New System.Drawing.Point(4, 4)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(217, 20)
        Me.Label28.Text = "Buy an activation code:"
        '
        'BtnReg3Done
        '
        Me.BtnReg3Done.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnReg3Done.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnReg3Done.Location = New System.Drawing.Point(152, 192)
        Me.BtnReg3Done.Name = "BtnReg3Done"
        Me.BtnReg3Done.Size = New System.Drawing.Size(64, 25)
        Me.BtnReg3Done.TabIndex = 13
        Me.BtnReg3Done.Text = "OK"
        '
        'LblReg3Code
        '
        Me.LblReg3Code.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblReg3Code.Location = New System.Drawing.Point(106, 171)
        Me.LblReg3Code.Name = "LblReg3Code"
        Me.LblReg3Code.Size = New System.Drawing.Size(100, 20)
        Me.LblReg3Code.Text = "000000"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(10, 171)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(91, 16)
        Me.Label34.Text = "Device ID:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelLoading
        '
        Me.PanelLoading.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelLoading.BackColor = System.Drawing.Color.Coral
        Me.PanelLoading.Controls.Add(Me.Label7)
        Me.PanelLoading.Controls.Add(Me.ProgressBar1)
        Me.PanelLoading.Location = New System.Drawing.Point(2, 150)
        Me.PanelLoading.Name = "PanelLoading"
        Me.PanelLoading.Size = New System.Drawing.Size(222, 75)
        Me.PanelLoading.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.Text = "Loading course:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(5, 29)
        Me.ProgressBar1.Maximum = 1
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 20)
        '
        'PanelReg
        '
        Me.PanelReg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelReg.BackColor = System.Drawing.Color.Coral
        Me.PanelReg.Controls.Add(Me.RbtReg3)
        Me.PanelReg.Controls.Add(Me.RbtReg2)
        Me.PanelReg.Controls.Add(Me.RBTReg1)
        Me.PanelReg.Controls.Add(Me.Label26)
        Me.PanelReg.Controls.Add(Me.Label25)
        Me.PanelReg.Controls.Add(Me.BtnRegNext)
        Me.PanelReg.Location = New System.Drawing.Point(3, 3)
        Me.PanelReg.Name = "PanelReg"
        Me.PanelReg.Size = New System.Drawing.Size(222, 221)
        Me.PanelReg.Visible = False
        '
        'RbtReg3
        '
        Me.RbtReg3.Checked = True
        Me.RbtReg3.Location = New System.Drawing.Point(6, 171)
        Me.RbtReg3.Name = "RbtReg3"
        Me.RbtReg3.Size = New System.Drawing.Size(223, 20)
        Me.RbtReg3.TabIndex = 28
        Me.RbtReg3.Text = "I want to try the free demo"
        '
        'RbtReg2
        '
        Me.RbtReg2.Location = New System.Drawing.Point(6, 147)
        Me.RbtReg2.Name = "RbtReg2"
        Me.RbtReg2.Size = New System.Drawing.Size(223, 20)
        Me.RbtReg2.TabIndex = 27
        Me.RbtReg2.TabStop = False
        Me.RbtReg2.Text = "I have an activation code..."
        '
        'RBTReg1
        '
        Me.RBTReg1.Location = New System.Drawing.Point(6, 124)
        Me.RBTReg1.Name = "RBTReg1"
        Me.RBTReg1.Size = New System.Drawing.Size(223, 20)
        Me.RBTReg1.TabIndex = 26
        Me.RBTReg1.TabStop = False
        Me.RBTReg1.Text = "I would like an activation code..."
        '
        'Label26
        '
        Me.Label26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.Location = New System.Drawing.Point(7, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(210, 112)
        Me.Label26.Text = "This is the free demo version of GarleLia, limited to the first three holes.  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you" & _
            " would like to use GarleLia for more than three holes you will need an activ" & _
            "ation code."
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label25.Location = New System.Drawing.Point(4, 4)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(217, 20)
        Me.Label25.Text = "GarleLia demo version"
        '
        'BtnRegNext
        '
        Me.BtnRegNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRegNext.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnRegNext.Location = New System.Drawing.Point(152, 192)
        Me.BtnRegNext.Name = "BtnRegNext"
        Me.BtnRegNext.Size = New System.Drawing.Size(64, 25)
        Me.BtnRegNext.TabIndex = 13
        Me.BtnRegNext.Text = "Next >"
        '
        'PanelHiVis
        '
        Me.PanelHiVis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelHiVis.BackColor = System.Drawing.Color.Black
        Me.PanelHiVis.Controls.Add(Me.BtnMark2)
        Me.PanelHiVis.Controls.Add(Me.Label30)
        Me.PanelHiVis.Controls.Add(Me.LblHiVisShot)
        Me.PanelHiVis.Controls.Add(Me.BtnHiVizBack)
        Me.PanelHiVis.Controls.Add(Me.Label61)
        Me.PanelHiVis.Controls.Add(Me.Label60)
        Me.PanelHiVis.Controls.Add(Me.LblHiVisBack)
        Me.PanelHiVis.Controls.Add(Me.Label59)
        Me.PanelHiVis.Controls.Add(Me.LblHiVisMid)
        Me.PanelHiVis.Controls.Add(Me.LblHiVisFront)
        Me.PanelHiVis.Location = New System.Drawing.Point(3, 3)
        Me.PanelHiVis.Name = "PanelHiVis"
        Me.PanelHiVis.Size = New System.Drawing.Size(228, 228)
        Me.PanelHiVis.Visible = False
        '
        'BtnMark2
        '
        Me.BtnMark2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnMark2.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnMark2.Location = New System.Drawing.Point(153, 195)
        Me.BtnMark2.Name = "BtnMark2"
        Me.BtnMark2.Size = New System.Drawing.Size(72, 29)
        Me.BtnMark2.TabIndex = 21
        Me.BtnMark2.Text = "Mark shot"
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(297, 15)
        Me.Label30.Text = "Hi visibility screen:"
        '
        'LblHiVisShot
        '
        Me.LblHiVisShot.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblHiVisShot.ForeColor = System.Drawing.Color.White
        Me.LblHiVisShot.Location = New System.Drawing.Point(81, 208)
        Me.LblHiVisShot.Name = "LblHiVisShot"
        Me.LblHiVisShot.Size = New System.Drawing.Size(168, 16)
        Me.LblHiVisShot.Text = "---"
        Me.LblHiVisShot.Visible = False
        '
        'BtnHiVizBack
        '
        Me.BtnHiVizBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnHiVizBack.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnHiVizBack.Location = New System.Drawing.Point(4, 196)
        Me.BtnHiVizBack.Name = "BtnHiVizBack"
        Me.BtnHiVizBack.Size = New System.Drawing.Size(72, 29)
        Me.BtnHiVizBack.TabIndex = 5
        Me.BtnHiVizBack.Text = "< Back"
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(-118, 22)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(196, 43)
        Me.Label61.Text = "B:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(-118, 87)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(196, 43)
        Me.Label60.Text = "M:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblHiVisBack
        '
        Me.LblHiVisBack.Font = New System.Drawing.Font("Tahoma", 48.0!, System.Drawing.FontStyle.Bold)
        Me.LblHiVisBack.ForeColor = System.Drawing.Color.White
        Me.LblHiVisBack.Location = New System.Drawing.Point(84, 3)
        Me.LblHiVisBack.Name = "LblHiVisBack"
        Me.LblHiVisBack.Size = New System.Drawing.Size(236, 76)
        Me.LblHiVisBack.Text = "000"
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 26.0!, System.Drawing.FontStyle.Bold)
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(-56, 150)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(134, 43)
        Me.Label59.Text = "F:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblHiVisMid
        '
        Me.LblHiVisMid.Font = New System.Drawing.Font("Tahoma", 48.0!, System.Drawing.FontStyle.Bold)
        Me.LblHiVisMid.ForeColor = System.Drawing.Color.White
        Me.LblHiVisMid.Location = New System.Drawing.Point(84, 65)
        Me.LblHiVisMid.Name = "LblHiVisMid"
        Me.LblHiVisMid.Size = New System.Drawing.Size(236, 76)
        Me.LblHiVisMid.Text = "000"
        '
        'LblHiVisFront
        '
        Me.LblHiVisFront.Font = New System.Drawing.Font("Tahoma", 48.0!, System.Drawing.FontStyle.Bold)
        Me.LblHiVisFront.ForeColor = System.Drawing.Color.White
        Me.LblHiVisFront.Location = New System.Drawing.Point(84, 131)
        Me.LblHiVisFront.Name = "LblHiVisFront"
        Me.LblHiVisFront.Size = New System.Drawing.Size(236, 76)
        Me.LblHiVisFront.Text = "000"
        '
        'PanelEndHole
        '
        Me.PanelEndHole.BackColor = System.Drawing.Color.Thistle
        Me.PanelEndHole.Controls.Add(Me.PanelScoreBtns)
        Me.PanelEndHole.Controls.Add(Me.BtnEndHoleCancel)
        Me.PanelEndHole.Controls.Add(Me.Label19)
        Me.PanelEndHole.Location = New System.Drawing.Point(3, 3)
        Me.PanelEndHole.Name = "PanelEndHole"
        Me.PanelEndHole.Size = New System.Drawing.Size(228, 228)
        Me.PanelEndHole.Visible = False
        '
        'PanelScoreBtns
        '
        Me.PanelScoreBtns.BackColor = System.Drawing.Color.SandyBrown
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore12)
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore11)
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore10)
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore9)
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore8)
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore7)
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore6)
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore5)
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore4)
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore3)
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore2)
        Me.PanelScoreBtns.Controls.Add(Me.BtnScore1)
        Me.PanelScoreBtns.Location = New System.Drawing.Point(2, 20)
        Me.PanelScoreBtns.Name = "PanelScoreBtns"
        Me.PanelScoreBtns.Size = New System.Drawing.Size(224, 135)
        '
        'BtnScore12
        '
        Me.BtnScore12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnScore12.Location = New System.Drawing.Point(177, 98)
        Me.BtnScore12.Name = "BtnScore12"
        Me.BtnScore12.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore12.TabIndex = 29
        Me.BtnScore12.Text = "12"
        '
        'BtnScore11
        '
        Me.BtnScore11.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnScore11.Location = New System.Drawing.Point(119, 98)
        Me.BtnScore11.Name = "BtnScore11"
        Me.BtnScore11.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore11.TabIndex = 28
        Me.BtnScore11.Text = "11"
        '
        'BtnScore10
        '
        Me.BtnScore10.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnScore10.Location = New System.Drawing.Point(61, 98)
        Me.BtnScore10.Name = "BtnScore10"
        Me.BtnScore10.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore10.TabIndex = 27
        Me.BtnScore10.Text = "10"
        '
        'BtnScore9
        '
        Me.BtnScore9.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnScore9.Location = New System.Drawing.Point(3, 98)
        Me.BtnScore9.Name = "BtnScore9"
        Me.BtnScore9.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore9.TabIndex = 26
        Me.BtnScore9.Text = "9"
        '
        'BtnScore8
        '
        Me.BtnScore8.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnScore8.Location = New System.Drawing.Point(177, 52)
        Me.BtnScore8.Name = "BtnScore8"
        Me.BtnScore8.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore8.TabIndex = 25
        Me.BtnScore8.Text = "8"
        '
        'BtnScore7
        '
        Me.BtnScore7.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnScore7.Location = New System.Drawing.Point(119, 52)
        Me.BtnScore7.Name = "BtnScore7"
        Me.BtnScore7.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore7.TabIndex = 24
        Me.BtnScore7.Text = "7"
        '
        'BtnScore6
        '
        Me.BtnScore6.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnScore6.Location = New System.Drawing.Point(61, 52)
        Me.BtnScore6.Name = "BtnScore6"
        Me.BtnScore6.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore6.TabIndex = 23
        Me.BtnScore6.Text = "6"
        '
        'BtnScore5
        '
        Me.BtnScore5.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnScore5.Location = New System.Drawing.Point(3, 52)
        Me.BtnScore5.Name = "BtnScore5"
        Me.BtnScore5.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore5.TabIndex = 22
        Me.BtnScore5.Text = "5"
        '
        'BtnScore4
        '
        Me.BtnScore4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnScore4.Location = New System.Drawing.Point(177, 5)
        Me.BtnScore4.Name = "BtnScore4"
        Me.BtnScore4.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore4.TabIndex = 21
        Me.BtnScore4.Text = "4"
        '
        'BtnScore3
        '
        Me.BtnScore3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnScore3.Location = New System.Drawing.Point(119, 5)
        Me.BtnScore3.Name = "BtnScore3"
        Me.BtnScore3.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore3.TabIndex = 20
        Me.BtnScore3.Text = "3"
        '
        'BtnScore2
        '
        Me.BtnScore2.BackColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnScore2.Location = New System.Drawing.Point(61, 5)
        Me.BtnScore2.Name = "BtnScore2"
        Me.BtnScore2.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore2.TabIndex = 19
        Me.BtnScore2.Text = "2"
        '
        'BtnScore1
        '
        Me.BtnScore1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnScore1.Location = New System.Drawing.Point(3, 5)
        Me.BtnScore1.Name = "BtnScore1"
        Me.BtnScore1.Size = New System.Drawing.Size(45, 33)
        Me.BtnScore1.TabIndex = 7
        Me.BtnScore1.Text = "1"
        '
        'BtnEndHoleCancel
        '
        Me.BtnEndHoleCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnEndHoleCancel.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnEndHoleCancel.Location = New System.Drawing.Point(6, 189)
        Me.BtnEndHoleCancel.Name = "BtnEndHoleCancel"
        Me.BtnEndHoleCancel.Size = New System.Drawing.Size(72, 33)
        Me.BtnEndHoleCancel.TabIndex = 5
        Me.BtnEndHoleCancel.Text = "Cancel"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(297, 15)
        Me.Label19.Text = "What did you score on that hole:"
        '
        'PanelMark
        '
        Me.PanelMark.BackColor = System.Drawing.Color.Thistle
        Me.PanelMark.Controls.Add(Me.LBMarkClubs)
        Me.PanelMark.Controls.Add(Me.RbtLie7)
        Me.PanelMark.Controls.Add(Me.RbtLie6)
        Me.PanelMark.Controls.Add(Me.RbtLie5)
        Me.PanelMark.Controls.Add(Me.RbtLie4)
        Me.PanelMark.Controls.Add(Me.RbtLie3)
        Me.PanelMark.Controls.Add(Me.RbtLie2)
        Me.PanelMark.Controls.Add(Me.RbtLie1)
        Me.PanelMark.Controls.Add(Me.BtnMarkOK)
        Me.PanelMark.Controls.Add(Me.BtnMarkBack)
        Me.PanelMark.Controls.Add(Me.Label12)
        Me.PanelMark.Controls.Add(Me.LblClubDist)
        Me.PanelMark.Controls.Add(Me.PanelPutt)
        Me.PanelMark.Location = New System.Drawing.Point(3, 3)
        Me.PanelMark.Name = "PanelMark"
        Me.PanelMark.Size = New System.Drawing.Size(228, 228)
        '
        'LBMarkClubs
        '
        Me.LBMarkClubs.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LBMarkClubs.Items.Add("efeew")
        Me.LBMarkClubs.Items.Add("f")
        Me.LBMarkClubs.Items.Add("we")
        Me.LBMarkClubs.Items.Add("wef")
        Me.LBMarkClubs.Items.Add("we")
        Me.LBMarkClubs.Items.Add("wfe")
        Me.LBMarkClubs.Location = New System.Drawing.Point(5, 22)
        Me.LBMarkClubs.Name = "LBMarkClubs"
        Me.LBMarkClubs.Size = New System.Drawing.Size(127, 130)
        Me.LBMarkClubs.TabIndex = 17
        '
        'RbtLie7
        '
        Me.RbtLie7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbtLie7.Location = New System.Drawing.Point(135, 154)
        Me.RbtLie7.Name = "RbtLie7"
        Me.RbtLie7.Size = New System.Drawing.Size(91, 20)
        Me.RbtLie7.TabIndex = 16
        Me.RbtLie7.TabStop = False
        Me.RbtLie7.Text = "Green"
        '
        'RbtLie6
        '
        Me.RbtLie6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbtLie6.Location = New System.Drawing.Point(135, 132)
        Me.RbtLie6.Name = "RbtLie6"
        Me.RbtLie6.Size = New System.Drawing.Size(91, 20)
        Me.RbtLie6.TabIndex = 15
        Me.RbtLie6.TabStop = False
        Me.RbtLie6.Text = "Fringe"
        '
        'RbtLie5
        '
        Me.RbtLie5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbtLie5.Location = New System.Drawing.Point(135, 110)
        Me.RbtLie5.Name = "RbtLie5"
        Me.RbtLie5.Size = New System.Drawing.Size(91, 20)
        Me.RbtLie5.TabIndex = 14
        Me.RbtLie5.TabStop = False
        Me.RbtLie5.Text = "Bunker"
        '
        'RbtLie4
        '
        Me.RbtLie4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbtLie4.Location = New System.Drawing.Point(135, 88)
        Me.RbtLie4.Name = "RbtLie4"
        Me.RbtLie4.Size = New System.Drawing.Size(122, 20)
        Me.RbtLie4.TabIndex = 13
        Me.RbtLie4.TabStop = False
        Me.RbtLie4.Text = "Heavy rough"
        '
        'RbtLie3
        '
        Me.RbtLie3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbtLie3.Location = New System.Drawing.Point(135, 66)
        Me.RbtLie3.Name = "RbtLie3"
        Me.RbtLie3.Size = New System.Drawing.Size(91, 20)
        Me.RbtLie3.TabIndex = 12
        Me.RbtLie3.TabStop = False
        Me.RbtLie3.Text = "Rough"
        '
        'RbtLie2
        '
        Me.RbtLie2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbtLie2.Location = New System.Drawing.Point(135, 44)
        Me.RbtLie2.Name = "RbtLie2"
        Me.RbtLie2.Size = New System.Drawing.Size(91, 20)
        Me.RbtLie2.TabIndex = 11
        Me.RbtLie2.TabStop = False
        Me.RbtLie2.Text = "Fairway"
        '
        'RbtLie1
        '
        Me.RbtLie1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RbtLie1.Checked = True
        Me.RbtLie1.Location = New System.Drawing.Point(135, 22)
        Me.RbtLie1.Name = "RbtLie1"
        Me.RbtLie1.Size = New System.Drawing.Size(91, 20)
        Me.RbtLie1.TabIndex = 10
        Me.RbtLie1.Text = "Tee"
        '
        'BtnMarkOK
        '
        Me.BtnMarkOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnMarkOK.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnMarkOK.Location = New System.Drawing.Point(147, 189)
        Me.BtnMarkOK.Name = "BtnMarkOK"
        Me.BtnMarkOK.Size = New System.Drawing.Size(72, 33)
        Me.BtnMarkOK.TabIndex = 7
        Me.BtnMarkOK.Text = "OK"
        '
        'BtnMarkBack
        '
        Me.BtnMarkBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnMarkBack.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnMarkBack.Location = New System.Drawing.Point(6, 189)
        Me.BtnMarkBack.Name = "BtnMarkBack"
        Me.BtnMarkBack.Size = New System.Drawing.Size(72, 33)
        Me.BtnMarkBack.TabIndex = 5
        Me.BtnMarkBack.Text = "Cancel"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(297, 15)
        Me.Label12.Text = "Select club/lie you are about to play:"
        '
        'LblClubDist
        '
        Me.LblClubDist.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblClubDist.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LblClubDist.Location = New System.Drawing.Point(4, 170)
        Me.LblClubDist.Name = "LblClubDist"
        Me.LblClubDist.Size = New System.Drawing.Size(308, 20)
        Me.LblClubDist.Text = "Dist to F/M/B: 100/100/100"
        '
        'PanelPutt
        '
        Me.PanelPutt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelPutt.BackColor = System.Drawing.Color.White
        Me.PanelPutt.Controls.Add(Me.CHBPuttMess)
        Me.PanelPutt.Controls.Add(Me.Label16)
        Me.PanelPutt.Controls.Add(Me.Label11)
        Me.PanelPutt.Location = New System.Drawing.Point(1, 2)
        Me.PanelPutt.Name = "PanelPutt"
        Me.PanelPutt.Size = New System.Drawing.Size(227, 185)
        Me.PanelPutt.Visible = False
        '
        'CHBPuttMess
        '
        Me.CHBPuttMess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CHBPuttMess.Location = New System.Drawing.Point(6, 165)
        Me.CHBPuttMess.Name = "CHBPuttMess"
        Me.CHBPuttMess.Size = New System.Drawing.Size(216, 17)
        Me.CHBPuttMess.TabIndex = 2
        Me.CHBPuttMess.Text = "Don't show this message again"
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.Location = New System.Drawing.Point(8, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(210, 138)
        Me.Label16.Text = "You are now on or close to the green, so no more shot recording is necessary unti" & _
            "l the next hole. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Once you are finished th" & _
            "is hole press the ""Next Hole"" button to record your score and move on."
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(3, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.Text = "Putting"
        '
        'PanelScoreCard
        '
        Me.PanelScoreCard.BackColor = System.Drawing.Color.Thistle
        Me.PanelScoreCard.Controls.Add(Me.CBXScoreFix)
        Me.PanelScoreCard.Controls.Add(Me.BtnScoreCardOK)
        Me.PanelScoreCard.Controls.Add(Me.BtnStats)
        Me.PanelScoreCard.Controls.Add(Me.PanelStats)
        Me.PanelScoreCard.Controls.Add(Me.ScoreCard)
        Me.PanelScoreCard.Location = New System.Drawing.Point(3, 3)
        Me.PanelScoreCard.Name = "PanelScoreCard"
        Me.PanelScoreCard.Size = New System.Drawing.Size(228, 228)
        '
        'CBXScoreFix
        '
        Me.CBXScoreFix.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CBXScoreFix.Items.Add("")
        Me.CBXScoreFix.Items.Add("1")
        Me.CBXScoreFix.Items.Add("2")
        Me.CBXScoreFix.Items.Add("3")
        Me.CBXScoreFix.Items.Add("4")
        Me.CBXScoreFix.Items.Add("5")
        Me.CBXScoreFix.Items.Add("6")
        Me.CBXScoreFix.Items.Add("7")
        Me.CBXScoreFix.Items.Add("8")
        Me.CBXScoreFix.Items.Add("9")
        Me.CBXScoreFix.Items.Add("10")
        Me.CBXScoreFix.Items.Add("11")
        Me.CBXScoreFix.Items.Add("12")
        Me.CBXScoreFix.Location = New System.Drawing.Point(103, 195)
        Me.CBXScoreFix.Name = "CBXScoreFix"
        Me.CBXScoreFix.Size = New System.Drawing.Size(51, 27)
        Me.CBXScoreFix.TabIndex = 8
        '
        'BtnScoreCardOK
        '
        Me.BtnScoreCardOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnScoreCardOK.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnScoreCardOK.Location = New System.Drawing.Point(164, 191)
        Me.BtnScoreCardOK.Name = "BtnScoreCardOK"
        Me.BtnScoreCardOK.Size = New System.Drawing.Size(61, 33)
        Me.BtnScoreCardOK.TabIndex = 5
        Me.BtnScoreCardOK.Text = "OK"
        '
        'BtnStats
        '
        Me.BtnStats.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnStats.Location = New System.Drawing.Point(4, 200)
        Me.BtnStats.Name = "BtnStats"
        Me.BtnStats.Size = New System.Drawing.Size(120, 20)
        Me.BtnStats.TabIndex = 7
        Me.BtnStats.Text = "Stats/Analysis"
        '
        'PanelStats
        '
        Me.PanelStats.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelStats.BackColor = System.Drawing.Color.White
        Me.PanelStats.Controls.Add(Me.RbtStats)
        Me.PanelStats.Controls.Add(Me.Panel1)
        Me.PanelStats.Controls.Add(Me.LvStats)
        Me.PanelStats.Controls.Add(Me.RbtClubs)
        Me.PanelStats.Location = New System.Drawing.Point(1, 1)
        Me.PanelStats.Name = "PanelStats"
        Me.PanelStats.Size = New System.Drawing.Size(225, 190)
        Me.PanelStats.Visible = False
        '
        'RbtStats
        '
        Me.RbtStats.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RbtStats.Checked = True
        Me.RbtStats.Location = New System.Drawing.Point(3, 166)
        Me.RbtStats.Name = "RbtStats"
        Me.RbtStats.Size = New System.Drawing.Size(100, 20)
        Me.RbtStats.TabIndex = 9
        Me.RbtStats.Text = "Stats"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Tan
        Me.Panel1.Controls.Add(Me.LblStatsPutts)
        Me.Panel1.Controls.Add(Me.LblStatsGreenTitle)
        Me.Panel1.Controls.Add(Me.LblStatDrives)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.LblStatFairways)
        Me.Panel1.Controls.Add(Me.LblStatsGreens)
        Me.Panel1.Controls.Add(Me.Lbl)
        Me.Panel1.Location = New System.Drawing.Point(11, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(205, 113)
        '
        'LblStatsPutts
        '
        Me.LblStatsPutts.Location = New System.Drawing.Point(100, 76)
        Me.LblStatsPutts.Name = "LblStatsPutts"
        Me.LblStatsPutts.Size = New System.Drawing.Size(100, 15)
        Me.LblStatsPutts.Text = "0/0"
        '
        'LblStatsGreenTitle
        '
        Me.LblStatsGreenTitle.Location = New System.Drawing.Point(-2, 56)
        Me.LblStatsGreenTitle.Name = "LblStatsGreenTitle"
        Me.LblStatsGreenTitle.Size = New System.Drawing.Size(100, 15)
        Me.LblStatsGreenTitle.Text = "Greens in reg:"
        Me.LblStatsGreenTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblStatDrives
        '
        Me.LblStatDrives.Location = New System.Drawing.Point(100, 36)
        Me.LblStatDrives.Name = "LblStatDrives"
        Me.LblStatDrives.Size = New System.Drawing.Size(100, 15)
        Me.LblStatDrives.Text = "0/0"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(-2, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 15)
        Me.Label6.Text = "Fairways hit:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(-2, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 15)
        Me.Label18.Text = "Total putts:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblStatFairways
        '
        Me.LblStatFairways.Location = New System.Drawing.Point(100, 16)
        Me.LblStatFairways.Name = "LblStatFairways"
        Me.LblStatFairways.Size = New System.Drawing.Size(100, 15)
        Me.LblStatFairways.Text = "0/0"
        '
        'LblStatsGreens
        '
        Me.LblStatsGreens.Location = New System.Drawing.Point(100, 56)
        Me.LblStatsGreens.Name = "LblStatsGreens"
        Me.LblStatsGreens.Size = New System.Drawing.Size(100, 15)
        Me.LblStatsGreens.Text = "0/0"
        '
        'Lbl
        '
        Me.Lbl.Location = New System.Drawing.Point(-2, 36)
        Me.Lbl.Name = "Lbl"
        Me.Lbl.Size = New System.Drawing.Size(100, 15)
        Me.Lbl.Text = "Long/Avg drive:"
        Me.Lbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LvStats
        '
        Me.LvStats.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LvStats.Columns.Add(Me.Col1)
        Me.LvStats.Columns.Add(Me.Col2)
        Me.LvStats.Columns.Add(Me.Col3)
        Me.LvStats.Columns.Add(Me.Col4)
        Me.LvStats.FullRowSelect = True
        Me.LvStats.Location = New System.Drawing.Point(2, 5)
        Me.LvStats.Name = "LvStats"
        Me.LvStats.Size = New System.Drawing.Size(219, 156)
        Me.LvStats.TabIndex = 7
        Me.LvStats.View = System.Windows.Forms.View.Details
        Me.LvStats.Visible = False
        '
        'Col1
        '
        Me.Col1.Text = "Club"
        Me.Col1.Width = 66
        '
        'Col2
        '
        Me.Col2.Text = "Uses"
        Me.Col2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col2.Width = 37
        '
        'Col3
        '
        Me.Col3.Text = "Avg"
        Me.Col3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col3.Width = 41
        '
        'Col4
        '
        Me.Col4.Text = "Long"
        Me.Col4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col4.Width = 44
        '
        'RbtClubs
        '
        Me.RbtClubs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RbtClubs.Location = New System.Drawing.Point(119, 165)
        Me.RbtClubs.Name = "RbtClubs"
        Me.RbtClubs.Size = New System.Drawing.Size(100, 20)
        Me.RbtClubs.TabIndex = 10
        Me.RbtClubs.TabStop = False
        Me.RbtClubs.Text = "Clubs"
        '
        'ScoreCard
        '
        Me.ScoreCard.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ScoreCard.BackColor = System.Drawing.Color.Thistle
        Me.ScoreCard.Location = New System.Drawing.Point(2, 2)
        Me.ScoreCard.Name = "ScoreCard"
        Me.ScoreCard.Size = New System.Drawing.Size(223, 185)
        '
        'PanelFinishHole
        '
        Me.PanelFinishHole.BackColor = System.Drawing.Color.Thistle
        Me.PanelFinishHole.Controls.Add(Me.BtnScoreCancel)
        Me.PanelFinishHole.Controls.Add(Me.BtnScoreOK)
        Me.PanelFinishHole.Controls.Add(Me.Label23)
        Me.PanelFinishHole.Location = New System.Drawing.Point(123, 319)
        Me.PanelFinishHole.Name = "PanelFinishHole"
        Me.PanelFinishHole.Size = New System.Drawing.Size(310, 228)
        '
        'BtnScoreCancel
        '
        Me.BtnScoreCancel.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnScoreCancel.Location = New System.Drawing.Point(6, 184)
        Me.BtnScoreCancel.Name = "BtnScoreCancel"
        Me.BtnScoreCancel.Size = New System.Drawing.Size(64, 33)
        Me.BtnScoreCancel.TabIndex = 7
        Me.BtnScoreCancel.Text = "Cancel"
        '
        'BtnScoreOK
        '
        Me.BtnScoreOK.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnScoreOK.Location = New System.Drawing.Point(230, 184)
        Me.BtnScoreOK.Name = "BtnScoreOK"
        Me.BtnScoreOK.Size = New System.Drawing.Size(64, 33)
        Me.BtnScoreOK.TabIndex = 5
        Me.BtnScoreOK.Text = "OK"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(297, 15)
        Me.Label23.Text = "Finished hole"
        '
        'StartTimer
        '
        Me.StartTimer.Interval = 1500
        '
        'GPSTimer
        '
        Me.GPSTimer.Interval = 600
        '
        'DistPanel
        '
        Me.DistPanel.Controls.Add(Me.LblBack)
        Me.DistPanel.Controls.Add(Me.LblMid)
        Me.DistPanel.Controls.Add(Me.LblFront)
        Me.DistPanel.Location = New System.Drawing.Point(169, 2)
        Me.DistPanel.Name = "DistPanel"
        Me.DistPanel.Size = New System.Drawing.Size(106, 72)
        '
        'TopPanel
        '
        Me.TopPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TopPanel.Controls.Add(Me.LblCourse)
        Me.TopPanel.Controls.Add(Me.LblBat)
        Me.TopPanel.Controls.Add(Me.BtnRight)
        Me.TopPanel.Controls.Add(Me.BtnLeft)
        Me.TopPanel.Controls.Add(Me.BtnScorecard)
        Me.TopPanel.Controls.Add(Me.BtnMenu)
        Me.TopPanel.Controls.Add(Me.LblGPS)
        Me.TopPanel.Controls.Add(Me.LblHole)
        Me.TopPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(127, 72)
        Me.TopPanel.Tag = "2"
        '
        'LblCourse
        '
        Me.LblCourse.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblCourse.Location = New System.Drawing.Point(0, 14)
        Me.LblCourse.Name = "LblCourse"
        Me.LblCourse.Size = New System.Drawing.Size(145, 15)
        Me.LblCourse.Text = "Loading course..."
        '
        'LblBat
        '
        Me.LblBat.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblBat.Location = New System.Drawing.Point(72, 0)
        Me.LblBat.Name = "LblBat"
        Me.LblBat.Size = New System.Drawing.Size(73, 18)
        Me.LblBat.Text = "Bat 99%"
        '
        'BtnRight
        '
        Me.BtnRight.Image = CType(resources.GetObject("BtnRight.Image"), System.Drawing.Image)
        Me.BtnRight.Location = New System.Drawing.Point(99, 46)
        Me.BtnRight.Name = "BtnRight"
        Me.BtnRight.Size = New System.Drawing.Size(24, 24)
        Me.BtnRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BtnRight.Tag = "6"
        '
        'BtnLeft
        '
        Me.BtnLeft.Image = CType(resources.GetObject("BtnLeft.Image"), System.Drawing.Image)
        Me.BtnLeft.Location = New System.Drawing.Point(3, 46)
        Me.BtnLeft.Name = "BtnLeft"
        Me.BtnLeft.Size = New System.Drawing.Size(24, 24)
        Me.BtnLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BtnLeft.Tag = "4"
        '
        'BtnScorecard
        '
        Me.BtnScorecard.Image = CType(resources.GetObject("BtnScorecard.Image"), System.Drawing.Image)
        Me.BtnScorecard.Location = New System.Drawing.Point(67, 46)
        Me.BtnScorecard.Name = "BtnScorecard"
        Me.BtnScorecard.Size = New System.Drawing.Size(24, 24)
        Me.BtnScorecard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'BtnMenu
        '
        Me.BtnMenu.Image = CType(resources.GetObject("BtnMenu.Image"), System.Drawing.Image)
        Me.BtnMenu.Location = New System.Drawing.Point(35, 46)
        Me.BtnMenu.Name = "BtnMenu"
        Me.BtnMenu.Size = New System.Drawing.Size(24, 24)
        Me.BtnMenu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BtnMenu.Tag = "2"
        '
        'LblGPS
        '
        Me.LblGPS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblGPS.ForeColor = System.Drawing.Color.DarkRed
        Me.LblGPS.Location = New System.Drawing.Point(0, 0)
        Me.LblGPS.Name = "LblGPS"
        Me.LblGPS.Size = New System.Drawing.Size(93, 16)
        Me.LblGPS.Text = "GPS 99%"
        '
        'LblHole
        '
        Me.LblHole.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblHole.Location = New System.Drawing.Point(0, 28)
        Me.LblHole.Name = "LblHole"
        Me.LblHole.Size = New System.Drawing.Size(158, 42)
        Me.LblHole.Text = "Hole 1"
        '
        'PanelStart
        '
        Me.PanelStart.Controls.Add(Me.LblVer)
        Me.PanelStart.Controls.Add(Me.LblStart)
        Me.PanelStart.Controls.Add(Me.PBStart)
        Me.PanelStart.Location = New System.Drawing.Point(5, 92)
        Me.PanelStart.Name = "PanelStart"
        Me.PanelStart.Size = New System.Drawing.Size(320, 320)
        '
        'LblVer
        '
        Me.LblVer.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LblVer.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblVer.Location = New System.Drawing.Point(76, 17)
        Me.LblVer.Name = "LblVer"
        Me.LblVer.Size = New System.Drawing.Size(238, 13)
        Me.LblVer.Text = "Starting GPS..."
        '
        'LblStart
        '
        Me.LblStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LblStart.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LblStart.Location = New System.Drawing.Point(76, 4)
        Me.LblStart.Name = "LblStart"
        Me.LblStart.Size = New System.Drawing.Size(238, 13)
        Me.LblStart.Text = "Starting GPS..."
        '
        'PBStart
        '
        Me.PBStart.Image = CType(resources.GetObject("PBStart.Image"), System.Drawing.Image)
        Me.PBStart.Location = New System.Drawing.Point(0, 0)
        Me.PBStart.Name = "PBStart"
        Me.PBStart.Size = New System.Drawing.Size(320, 320)
        Me.PBStart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'ImageList24
        '
        Me.ImageList24.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageList24.Images.Clear()
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource4"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource5"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource6"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource7"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource8"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource9"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource10"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource11"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource12"), System.Drawing.Image))
        Me.ImageList24.Images.Add(CType(resources.GetObject("resource13"), System.Drawing.Image))
        '
        'Btn3D
        '
        Me.Btn3D.Image = CType(resources.GetObject("Btn3D.Image"), System.Drawing.Image)
        Me.Btn3D.Location = New System.Drawing.Point(253, 186)
        Me.Btn3D.Name = "Btn3D"
        Me.Btn3D.Size = New System.Drawing.Size(24, 24)
        Me.Btn3D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Btn3D.Tag = "1"
        '
        'Btn2D
        '
        Me.Btn2D.Image = CType(resources.GetObject("Btn2D.Image"), System.Drawing.Image)
        Me.Btn2D.Location = New System.Drawing.Point(283, 186)
        Me.Btn2D.Name = "Btn2D"
        Me.Btn2D.Size = New System.Drawing.Size(24, 24)
        Me.Btn2D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'BtnMark
        '
        Me.BtnMark.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BtnMark.Location = New System.Drawing.Point(295, 77)
        Me.BtnMark.Name = "BtnMark"
        Me.BtnMark.Size = New System.Drawing.Size(71, 25)
        Me.BtnMark.TabIndex = 11
        Me.BtnMark.Text = "Mark shot"
        '
        'PanelScore
        '
        Me.PanelScore.BackColor = System.Drawing.Color.Black
        Me.PanelScore.Controls.Add(Me.PanelScoreInner)
        Me.PanelScore.Location = New System.Drawing.Point(-62, 123)
        Me.PanelScore.Name = "PanelScore"
        Me.PanelScore.Size = New System.Drawing.Size(100, 30)
        Me.PanelScore.Visible = False
        '
        'PanelScoreInner
        '
        Me.PanelScoreInner.BackColor = System.Drawing.Color.PaleTurquoise
        Me.PanelScoreInner.Controls.Add(Me.LblScoreClub)
        Me.PanelScoreInner.Controls.Add(Me.LblScoreDist)
        Me.PanelScoreInner.Location = New System.Drawing.Point(1, 1)
        Me.PanelScoreInner.Name = "PanelScoreInner"
        Me.PanelScoreInner.Size = New System.Drawing.Size(98, 28)
        '
        'LblScoreClub
        '
        Me.LblScoreClub.Location = New System.Drawing.Point(61, 0)
        Me.LblScoreClub.Name = "LblScoreClub"
        Me.LblScoreClub.Size = New System.Drawing.Size(100, 15)
        Me.LblScoreClub.Text = "1: PW"
        '
        'LblScoreDist
        '
        Me.LblScoreDist.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblScoreDist.Location = New System.Drawing.Point(66, 13)
        Me.LblScoreDist.Name = "LblScoreDist"
        Me.LblScoreDist.Size = New System.Drawing.Size(30, 14)
        Me.LblScoreDist.Text = "100"
        Me.LblScoreDist.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RightPanel
        '
        Me.RightPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RightPanel.Controls.Add(Me.BtnRight2)
        Me.RightPanel.Controls.Add(Me.BtnLeft2)
        Me.RightPanel.Controls.Add(Me.BtnScoreCard2)
        Me.RightPanel.Controls.Add(Me.BtnMenu2)
        Me.RightPanel.Controls.Add(Me.LblBat2)
        Me.RightPanel.Location = New System.Drawing.Point(372, 74)
        Me.RightPanel.Name = "RightPanel"
        Me.RightPanel.Size = New System.Drawing.Size(80, 168)
        Me.RightPanel.Tag = "2"
        '
        'BtnRight2
        '
        Me.BtnRight2.Image = CType(resources.GetObject("BtnRight2.Image"), System.Drawing.Image)
        Me.BtnRight2.Location = New System.Drawing.Point(54, 58)
        Me.BtnRight2.Name = "BtnRight2"
        Me.BtnRight2.Size = New System.Drawing.Size(24, 24)
        Me.BtnRight2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BtnRight2.Tag = "6"
        '
        'BtnLeft2
        '
        Me.BtnLeft2.Image = CType(resources.GetObject("BtnLeft2.Image"), System.Drawing.Image)
        Me.BtnLeft2.Location = New System.Drawing.Point(3, 58)
        Me.BtnLeft2.Name = "BtnLeft2"
        Me.BtnLeft2.Size = New System.Drawing.Size(24, 24)
        Me.BtnLeft2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BtnLeft2.Tag = "4"
        '
        'BtnScoreCard2
        '
        Me.BtnScoreCard2.Image = CType(resources.GetObject("BtnScoreCard2.Image"), System.Drawing.Image)
        Me.BtnScoreCard2.Location = New System.Drawing.Point(0, 127)
        Me.BtnScoreCard2.Name = "BtnScoreCard2"
        Me.BtnScoreCard2.Size = New System.Drawing.Size(24, 24)
        Me.BtnScoreCard2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'BtnMenu2
        '
        Me.BtnMenu2.Image = CType(resources.GetObject("BtnMenu2.Image"), System.Drawing.Image)
        Me.BtnMenu2.Location = New System.Drawing.Point(53, 127)
        Me.BtnMenu2.Name = "BtnMenu2"
        Me.BtnMenu2.Size = New System.Drawing.Size(24, 24)
        Me.BtnMenu2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BtnMenu2.Tag = "2"
        '
        'LblBat2
        '
        Me.LblBat2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LblBat2.Location = New System.Drawing.Point(0, 153)
        Me.LblBat2.Name = "LblBat2"
        Me.LblBat2.Size = New System.Drawing.Size(73, 18)
        Me.LblBat2.Text = "Bat 99%"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(488, 176)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(110, 119)
        '
        'BtnLock
        '
        Me.BtnLock.Image = CType(resources.GetObject("BtnLock.Image"), System.Drawing.Image)
        Me.BtnLock.Location = New System.Drawing.Point(308, 148)
        Me.BtnLock.Name = "BtnLock"
        Me.BtnLock.Size = New System.Drawing.Size(24, 24)
        Me.BtnLock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'LblCheck
        '
        Me.LblCheck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCheck.Location = New System.Drawing.Point(3, 170)
        Me.LblCheck.Name = "LblCheck"
        Me.LblCheck.Size = New System.Drawing.Size(219, 16)
        Me.LblCheck.Text = " "
        Me.LblCheck.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(640, 320)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnLock)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.RightPanel)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.PanelScore)
        Me.Controls.Add(Me.BtnMark)
        Me.Controls.Add(Me.PanelExtra)
        Me.Controls.Add(Me.PBBack)
        Me.Controls.Add(Me.Btn2D)
        Me.Controls.Add(Me.Btn3D)
        Me.Controls.Add(Me.PanelFinishHole)
        Me.Controls.Add(Me.DistPanel)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Sky)
        Me.Controls.Add(Me.PanelStart)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 0)
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.Text = "GarleLia"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelExtra.ResumeLayout(False)
        Me.PanelReRead.ResumeLayout(False)
        Me.PanelContinue.ResumeLayout(False)
        Me.PanelClubs.ResumeLayout(False)
        Me.PanelMenu.ResumeLayout(False)
        Me.PanelOptions.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.PanelUpdate.ResumeLayout(False)
        Me.PanelDownload.ResumeLayout(False)
        Me.PanelDownloadProgress.ResumeLayout(False)
        Me.PanelLogin.ResumeLayout(False)
        Me.PanelSelectCourse.ResumeLayout(False)
        Me.PanelReg2.ResumeLayout(False)
        Me.PanelKeyboard.ResumeLayout(False)
        Me.PanelReg3.ResumeLayout(False)
        Me.PanelLoading.ResumeLayout(False)
        Me.PanelReg.ResumeLayout(False)
        Me.PanelHiVis.ResumeLayout(False)
        Me.PanelEndHole.ResumeLayout(False)
        Me.PanelScoreBtns.ResumeLayout(False)
        Me.PanelMark.ResumeLayout(False)
        Me.PanelPutt.ResumeLayout(False)
        Me.PanelScoreCard.ResumeLayout(False)
        Me.PanelStats.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelFinishHole.ResumeLayout(False)
        Me.DistPanel.ResumeLayout(False)
        Me.TopPanel.ResumeLayout(False)
        Me.PanelStart.ResumeLayout(False)
        Me.PanelScore.ResumeLayout(False)
        Me.PanelScoreInner.ResumeLayout(False)
        Me.RightPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
