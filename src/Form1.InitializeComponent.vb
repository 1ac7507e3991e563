Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabControl = New System.Windows.Forms.TabControl()
        Me.tabPage5 = New System.Windows.Forms.TabPage()
        Me.groupBoxHiddenSkills = New System.Windows.Forms.GroupBox()
        Me.checkBoxSpecialCurling = New System.Windows.Forms.CheckBox()
        Me.checkBoxDribling = New System.Windows.Forms.CheckBox()
        Me.checkBoxPlaymaking = New System.Windows.Forms.CheckBox()
        Me.checkBoxTacticDribling = New System.Windows.Forms.CheckBox()
        Me.checkBoxPositioning = New System.Windows.Forms.CheckBox()
        Me.checkBoxSide = New System.Windows.Forms.CheckBox()
        Me.checkBoxScoring = New System.Windows.Forms.CheckBox()
        Me.checkBoxPostPlayer = New System.Windows.Forms.CheckBox()
        Me.checkBoxMidleShooting = New System.Windows.Forms.CheckBox()
        Me.checkBoxCentre = New System.Windows.Forms.CheckBox()
        Me.checkBoxLines = New System.Windows.Forms.CheckBox()
        Me.GroupBoxPCards = New System.Windows.Forms.GroupBox()
        Me.checkBoxfoxintheBox = New System.Windows.Forms.CheckBox()
        Me.chackBoxtalisman = New System.Windows.Forms.CheckBox()
        Me.checkBoxchasingBack = New System.Windows.Forms.CheckBox()
        Me.checkBoxextraAttacker = New System.Windows.Forms.CheckBox()
        Me.checkBoxfreeRoaming = New System.Windows.Forms.CheckBox()
        Me.checkBoxdummyRun = New System.Windows.Forms.CheckBox()
        Me.checkBoxcoalPoacer = New System.Windows.Forms.CheckBox()
        Me.checkBoxenforcer = New System.Windows.Forms.CheckBox()
        Me.checkBoxlongRanger = New System.Windows.Forms.CheckBox()
        Me.checkBoxincisiveRun = New System.Windows.Forms.CheckBox()
        Me.checkBoxcutBackPass = New System.Windows.Forms.CheckBox()
        Me.checkBoxBoxtoBox = New System.Windows.Forms.CheckBox()
        Me.checkBoxearlyCross = New System.Windows.Forms.CheckBox()
        Me.checkBoxpinpointPass = New System.Windows.Forms.CheckBox()
        Me.checkboxmazingRun = New System.Windows.Forms.CheckBox()
        Me.checkBoxspeedMerchant = New System.Windows.Forms.CheckBox()
        Me.checkBoxtrickster = New System.Windows.Forms.CheckBox()
        Me.checkBoxanchorMan = New System.Windows.Forms.CheckBox()
        Me.checkBoxclassic = New System.Windows.Forms.CheckBox()
        Me.checkBoxdeepCover = New System.Windows.Forms.CheckBox()
        Me.checkBoxoverlapping = New System.Windows.Forms.CheckBox()
        Me.groupBoxposition = New System.Windows.Forms.GroupBox()
        Me.checkBoxPosAM = New System.Windows.Forms.CheckBox()
        Me.checkBoxPosDM = New System.Windows.Forms.CheckBox()
        Me.checkBoxPosCF = New System.Windows.Forms.CheckBox()
        Me.checkBoxPosSM = New System.Windows.Forms.CheckBox()
        Me.checkBoxPosSB = New System.Windows.Forms.CheckBox()
        Me.labelRegPos = New System.Windows.Forms.Label()
        Me.comboBoxRegPosition = New System.Windows.Forms.ComboBox()
        Me.checkBoxPosSS = New System.Windows.Forms.CheckBox()
        Me.checkBoxPosCM = New System.Windows.Forms.CheckBox()
        Me.checkBoxPosCB = New System.Windows.Forms.CheckBox()
        Me.checkBoxPosWF = New System.Windows.Forms.CheckBox()
        Me.checkBoxPosWB = New System.Windows.Forms.CheckBox()
        Me.checkBoxPosSW = New System.Windows.Forms.CheckBox()
        Me.checkBoxPosGK = New System.Windows.Forms.CheckBox()
        Me.groupBoxSpecial = New System.Windows.Forms.GroupBox()
        Me.checkBoxSuperSub = New System.Windows.Forms.CheckBox()
        Me.checkBoxScooping = New System.Windows.Forms.CheckBox()
        Me.checkBoxScissorsDribble = New System.Windows.Forms.CheckBox()
        Me.checkBoxCrossOverTurn = New System.Windows.Forms.CheckBox()
        Me.checkBoxElastico = New System.Windows.Forms.CheckBox()
        Me.checkBoxFootRoulette = New System.Windows.Forms.CheckBox()
        Me.checkBoxMRoulette = New System.Windows.Forms.CheckBox()
        Me.checkBoxQuickTurn = New System.Windows.Forms.CheckBox()
        Me.checkBox1on1Stopper = New System.Windows.Forms.CheckBox()
        Me.checkBoxPenaltyStopper = New System.Windows.Forms.CheckBox()
        Me.checkBoxDLineControl = New System.Windows.Forms.CheckBox()
        Me.checkBoxCovering = New System.Windows.Forms.CheckBox()
        Me.checkBoxSliding = New System.Windows.Forms.CheckBox()
        Me.checkBoxMarking = New System.Windows.Forms.CheckBox()
        Me.checkBoxOutside = New System.Windows.Forms.CheckBox()
        Me.checkBox1TouchPass = New System.Windows.Forms.CheckBox()
        Me.checkBoxPenalties = New System.Windows.Forms.CheckBox()
        Me.checkBoxLongThrow = New System.Windows.Forms.CheckBox()
        Me.checkBox1on1Scoring = New System.Windows.Forms.CheckBox()
        Me.checkBoxPassing = New System.Windows.Forms.CheckBox()
        Me.checkBoxReaction = New System.Windows.Forms.CheckBox()
        Me.groupBoxAbilities = New System.Windows.Forms.GroupBox()
        Me.labelTeamWork = New System.Windows.Forms.Label()
        Me.labelGKSkill = New System.Windows.Forms.Label()
        Me.labelMentality = New System.Windows.Forms.Label()
        Me.labelAgression = New System.Windows.Forms.Label()
        Me.labelTechnique = New System.Windows.Forms.Label()
        Me.labelJump = New System.Windows.Forms.Label()
        Me.labelHeading = New System.Windows.Forms.Label()
        Me.labelCurlingSwerve = New System.Windows.Forms.Label()
        Me.labelFreeKickAcc = New System.Windows.Forms.Label()
        Me.labelShotTech = New System.Windows.Forms.Label()
        Me.labelShotPower = New System.Windows.Forms.Label()
        Me.labelShotAcc = New System.Windows.Forms.Label()
        Me.labelLongPassSpeed = New System.Windows.Forms.Label()
        Me.labelLongPassAcc = New System.Windows.Forms.Label()
        Me.labelShortPassSpeed = New System.Windows.Forms.Label()
        Me.labelShortPassAcc = New System.Windows.Forms.Label()
        Me.labelDribleSpeed = New System.Windows.Forms.Label()
        Me.labelDribleAcc = New System.Windows.Forms.Label()
        Me.labelAgility = New System.Windows.Forms.Label()
        Me.labelResponse = New System.Windows.Forms.Label()
        Me.labelAcceleration = New System.Windows.Forms.Label()
        Me.labelSpeed = New System.Windows.Forms.Label()
        Me.labelStamina = New System.Windows.Forms.Label()
        Me.labelBalance = New System.Windows.Forms.Label()
        Me.labelDefence = New System.Windows.Forms.Label()
        Me.textBoxTeamWork = New System.Windows.Forms.TextBox()
        Me.textBoxGKSkill = New System.Windows.Forms.TextBox()
        Me.textBoxMentality = New System.Windows.Forms.TextBox()
        Me.textBoxAgression = New System.Windows.Forms.TextBox()
        Me.textBoxTechnique = New System.Windows.Forms.TextBox()
        Me.textBoxJump = New System.Windows.Forms.TextBox()
        Me.textBoxHeading = New System.Windows.Forms.TextBox()
        Me.textBoxSwerveCurving = New System.Windows.Forms.TextBox()
        Me.textBoxFKAcc = New System.Windows.Forms.TextBox()
        Me.textBoxShotTech = New System.Windows.Forms.TextBox()
        Me.textBoxShotPwr = New System.Windows.Forms.TextBox()
        Me.textBoxShotAcc = New System.Windows.Forms.TextBox()
        Me.textBoxLongPassSpd = New System.Windows.Forms.TextBox()
        Me.textBoxLongPassAcc = New System.Windows.Forms.TextBox()
        Me.textBoxShortPassSpd = New System.Windows.Forms.TextBox()
        Me.textBoxShortPassAcc = New System.Windows.Forms.TextBox()
        Me.textBoxDribleSpd = New System.Windows.Forms.TextBox()
        Me.textBoxDribleAcc = New System.Windows.Forms.TextBox()
        Me.textBoxAgility = New System.Windows.Forms.TextBox()
        Me.textBoxResponse = New System.Windows.Forms.TextBox()
        Me.textBoxAcc = New System.Windows.Forms.TextBox()
        Me.labelAttack = New System.Windows.Forms.Label()
        Me.textBoxSpeed = New System.Windows.Forms.TextBox()
        Me.textBoxStamina = New System.Windows.Forms.TextBox()
        Me.textBoxBalance = New System.Windows.Forms.TextBox()
        Me.textBoxDefence = New System.Windows.Forms.TextBox()
        Me.textBoxAttack = New System.Windows.Forms.TextBox()
        Me.groupBoxBasicSettings = New System.Windows.Forms.GroupBox()
        Me.textBoxHeight = New System.Windows.Forms.TextBox()
        Me.textBoxWeight = New System.Windows.Forms.TextBox()
        Me.labelCommentary = New System.Windows.Forms.Label()
        Me.labelInjuryTolerancy = New System.Windows.Forms.Label()
        Me.textBoxCommentary = New System.Windows.Forms.TextBox()
        Me.labelCondition = New System.Windows.Forms.Label()
        Me.comboBoxInjuryTolerancy = New System.Windows.Forms.ComboBox()
        Me.comboBoxCondition = New System.Windows.Forms.ComboBox()
        Me.labelConsistency = New System.Windows.Forms.Label()
        Me.comboBoxConsistency = New System.Windows.Forms.ComboBox()
        Me.labelWeakFootFreq = New System.Windows.Forms.Label()
        Me.labelWeight = New System.Windows.Forms.Label()
        Me.labelWeakFootAcc = New System.Windows.Forms.Label()
        Me.textBoxPlayerID = New System.Windows.Forms.TextBox()
        Me.labelHeight = New System.Windows.Forms.Label()
        Me.comboBoxWeakFootFreq = New System.Windows.Forms.ComboBox()
        Me.comboBoxWeakFootAcc = New System.Windows.Forms.ComboBox()
        Me.labelSide = New System.Windows.Forms.Label()
        Me.comboBoxFavSide = New System.Windows.Forms.ComboBox()
        Me.labelNationality = New System.Windows.Forms.Label()
        Me.comboBoxNationality = New System.Windows.Forms.ComboBox()
        Me.labelFoot = New System.Windows.Forms.Label()
        Me.labelAge = New System.Windows.Forms.Label()
        Me.comboBoxFoot = New System.Windows.Forms.ComboBox()
        Me.textBoxAge = New System.Windows.Forms.TextBox()
        Me.labelPlayerID = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.textBoxPlayerName = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.textBoxPlayerShirtName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textBoxPlayerSpacing = New System.Windows.Forms.TextBox()
        Me.groupBoxMotion = New System.Windows.Forms.GroupBox()
        Me.comboBoxGoalCeleb2 = New System.Windows.Forms.ComboBox()
        Me.comboBoxGoalCeleb1 = New System.Windows.Forms.ComboBox()
        Me.labelGoalCeleb1 = New System.Windows.Forms.Label()
        Me.labelDropKickStyle = New System.Windows.Forms.Label()
        Me.labelGoalCelebration2 = New System.Windows.Forms.Label()
        Me.labelPenaltyStyle = New System.Windows.Forms.Label()
        Me.labelDribbleStyle = New System.Windows.Forms.Label()
        Me.comboBoxDKStyle = New System.Windows.Forms.ComboBox()
        Me.comboBoxDribbleStyle = New System.Windows.Forms.ComboBox()
        Me.labelFKStyle = New System.Windows.Forms.Label()
        Me.comboBoxFKStyle = New System.Windows.Forms.ComboBox()
        Me.comboBoxPKStyle = New System.Windows.Forms.ComboBox()
        Me.groupBoxErweitert = New System.Windows.Forms.GroupBox()
        Me.comboBoxHair = New System.Windows.Forms.ComboBox()
        Me.comboBoxFaces = New System.Windows.Forms.ComboBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.lableHair = New System.Windows.Forms.Label()
        Me.lablefaces = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ButtonSaveTeamOF = New System.Windows.Forms.Button()
        Me.GroupBoxTeamInfo = New System.Windows.Forms.GroupBox()
        Me.groupBoxHomeStadium = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.comboBoxHomeStadium = New System.Windows.Forms.ComboBox()
        Me.groupBoxRadarColor = New System.Windows.Forms.GroupBox()
        Me.ColorHome = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ColorAway = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ButtonChangeColor = New System.Windows.Forms.Button()
        Me.labelTeamLanguage = New System.Windows.Forms.Label()
        Me.GroupBoxSelectTeamLanguage = New System.Windows.Forms.GroupBox()
        Me.CheckBoxSaveAll = New System.Windows.Forms.CheckBox()
        Me.ButtonRefreshTeams = New System.Windows.Forms.Button()
        Me.checkBoxSelectPortugal = New System.Windows.Forms.CheckBox()
        Me.checkBoxSelectSpain = New System.Windows.Forms.CheckBox()
        Me.checkBoxSelectItaly = New System.Windows.Forms.CheckBox()
        Me.checkBoxSelectGerman = New System.Windows.Forms.CheckBox()
        Me.checkBoxSelectFrance = New System.Windows.Forms.CheckBox()
        Me.checkBoxSelectEnglish = New System.Windows.Forms.CheckBox()
        Me.groupBoxTeamSaveOnline = New System.Windows.Forms.GroupBox()
        Me.ButtonSave1975 = New System.Windows.Forms.Button()
        Me.ButtonSave1973 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ButtonSaveRadarDB = New System.Windows.Forms.Button()
        Me.ButtonSaveTeamDB = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.labelTeamName = New System.Windows.Forms.Label()
        Me.labelTeamNameShort = New System.Windows.Forms.Label()
        Me.textBoxTeamID = New System.Windows.Forms.TextBox()
        Me.labelTeamID = New System.Windows.Forms.Label()
        Me.textBoxTeamsRename = New System.Windows.Forms.TextBox()
        Me.textBoxTeamsShortRename = New System.Windows.Forms.TextBox()
        Me.listBoxTeamList = New System.Windows.Forms.ListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.groupBoxLeagues = New System.Windows.Forms.GroupBox()
        Me.labelLeagues3 = New System.Windows.Forms.Label()
        Me.labelLeagues2 = New System.Windows.Forms.Label()
        Me.labelLeagues1 = New System.Windows.Forms.Label()
        Me.listboxLeague1 = New System.Windows.Forms.ListBox()
        Me.textBoxLeagues = New System.Windows.Forms.TextBox()
        Me.listBoxLeagues = New System.Windows.Forms.ListBox()
        Me.buttonSaveLeagues = New System.Windows.Forms.Button()
        Me.groupBoxStadiums = New System.Windows.Forms.GroupBox()
        Me.ButtonStadium = New System.Windows.Forms.Button()
        Me.labelstadium2 = New System.Windows.Forms.Label()
        Me.listBoxStadium = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.labelStadium = New System.Windows.Forms.Label()
        Me.textBoxStadium = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.groupBoxBoots = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ButtonSaveBoots1971 = New System.Windows.Forms.Button()
        Me.ButtonSaveBoots = New System.Windows.Forms.Button()
        Me.ButtonLoadBoots = New System.Windows.Forms.Button()
        Me.textBoxBoots = New System.Windows.Forms.TextBox()
        Me.labelBoot = New System.Windows.Forms.Label()
        Me.listBoxBoot = New System.Windows.Forms.ListBox()
        Me.labelLoadBoots = New System.Windows.Forms.Label()
        Me.groupBoxBalls = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ButtonSaveBalls1964 = New System.Windows.Forms.Button()
        Me.textBoxBalls = New System.Windows.Forms.TextBox()
        Me.labelBalls = New System.Windows.Forms.Label()
        Me.listBoxBalls = New System.Windows.Forms.ListBox()
        Me.ButtonSaveBalls = New System.Windows.Forms.Button()
        Me.ButtonLoadBalls = New System.Windows.Forms.Button()
        Me.labelLoadBalls = New System.Windows.Forms.Label()
        Me.groupBoxRelinkChant = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ButtonSaveChants1973 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ButtonRelinkSound = New System.Windows.Forms.Button()
        Me.labelLoadSound = New System.Windows.Forms.Label()
        Me.GroupBoxRelinkKits = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ButtonRelinkKitsdt0f = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.labelLoadKits = New System.Windows.Forms.Label()
        Me.ButtonRelinkKits = New System.Windows.Forms.Button()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.groupBoxBannerRelink = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ButtonSaveBanner_1973 = New System.Windows.Forms.Button()
        Me.ButtonSaveBanner_11 = New System.Windows.Forms.Button()
        Me.ComboBoxBannerRelink = New System.Windows.Forms.ComboBox()
        Me.listBoxTeams2 = New System.Windows.Forms.ListBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.UnpackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompressToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TextBoxHomeStadium = New System.Windows.Forms.TextBox()
        Me.CheckBoxBannerRelink4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBannerRelink18 = New System.Windows.Forms.CheckBox()
        Me.labelBoots = New System.Windows.Forms.Label()
        Me.comboBoxBoots = New System.Windows.Forms.ComboBox()
        Me.ListBoxLoadChants = New System.Windows.Forms.ListBox()
        Me.ButtonSavePlayerOF = New System.Windows.Forms.Button()
        Me.ButtonSavePlayerOnlineDB = New System.Windows.Forms.Button()
        Me.ButtonLoadRadarunnamed_13 = New System.Windows.Forms.Button()
        Me.loadTeamsButton = New System.Windows.Forms.Button()
        Me.listBoxSortetAlphaPlayer = New System.Windows.Forms.ListBox()
        Me.listBoxFaces = New System.Windows.Forms.ListBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.searchPlayer = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.listBoxPlayerList = New System.Windows.Forms.ListBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OFLadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenOFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveOFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OFLadenNEWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PES2010OnlineDBSaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToCSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportTeamsToCSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportStadiumToCSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadMeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BannerRelinkTutorialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GermanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZLiBRegToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.PesonlinedeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModdingwaycomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesconernetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.comboBoxPlayers = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.listBoxHomeStadium = New System.Windows.Forms.ListBox()
        Me.textBoxPfadunnamed_1967 = New System.Windows.Forms.TextBox()
        Me.textBoxPfadunnamed_1964 = New System.Windows.Forms.TextBox()
        Me.textBoxPfadunnamed_1971 = New System.Windows.Forms.TextBox()
        Me.textBoxPfadunnamed_1973 = New System.Windows.Forms.TextBox()
        Me.textBoxPfadunnamed_1975 = New System.Windows.Forms.TextBox()
        Me.textBoxPfadunnamed_9 = New System.Windows.Forms.TextBox()
        Me.textBoxPfadunnamed_1 = New System.Windows.Forms.TextBox()
        Me.textBoxPfadunnamed_4 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.textBoxPfadunnamed_11_unzlib = New System.Windows.Forms.TextBox()
        Me.listBoxPlayerAge = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerID = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerTeamWork = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerGoalkeeperSkill = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerMentality = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerAggression = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerTech = New System.Windows.Forms.ListBox()
        Me.ListBoxPlayerJump = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerHeading = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerCurving = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerFreeKick = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerShootTech = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerShootPower = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerShootAcc = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerLongPassSpeed = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerLongPassAcc = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerShortPassSpeed = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerShortPassAcc = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerDribSpeed = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerDribbAcc = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerAgility = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerResponse = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerAccerlation = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerSpeed = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerStamina = New System.Windows.Forms.ListBox()
        Me.listBoxPlayerAttack = New System.Windows.Forms.ListBox()
        Me.listBoxPLayerDefence = New System.Windows.Forms.ListBox()
        Me.listBoxPLayerBalance = New System.Windows.Forms.ListBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.comboBoxTeams = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.textBoxPfadunnamed_11 = New System.Windows.Forms.TextBox()
        Me.textBoxColor1 = New System.Windows.Forms.TextBox()
        Me.textBoxColor = New System.Windows.Forms.TextBox()
        Me.textBoxPfadunnamed_13 = New System.Windows.Forms.TextBox()
        Me.comboBoxRadarAway = New System.Windows.Forms.ComboBox()
        Me.comboBoxRadarHome = New System.Windows.Forms.ComboBox()
        Me.listBoxTeamsShort = New System.Windows.Forms.ListBox()
        Me.listBoxTeamID = New System.Windows.Forms.ListBox()
        Me.checkBoxStadium = New System.Windows.Forms.CheckBox()
        Me.textBoxPfadEXE = New System.Windows.Forms.TextBox()
        Me.listBoxBoots = New System.Windows.Forms.ListBox()
        Me.checkBoxHair = New System.Windows.Forms.CheckBox()
        Me.checkBoxFaces = New System.Windows.Forms.CheckBox()
        Me.listBoxHair = New System.Windows.Forms.ListBox()
        Me.labelInfo2 = New System.Windows.Forms.Label()
        Me.textBoxPfad_PES2010_OF = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtboxof = New System.Windows.Forms.TextBox()
        Me.OFlabel = New System.Windows.Forms.Label()
        Me.txtboxpesversion = New System.Windows.Forms.TextBox()
        Me.pesLabel = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.comboBoxPlayerAuswahl = New System.Windows.Forms.ComboBox()
        Me.labelDB = New System.Windows.Forms.Label()
        Me.textBoxOnlineDB = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.labelloadof = New System.Windows.Forms.Label()
        Me.ButtonSaveOFNew = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.CheckBoxEng = New System.Windows.Forms.CheckBox()
        Me.CheckBoxGer = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFra = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIta = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSpa = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPor = New System.Windows.Forms.CheckBox()
        Me.tabControl.SuspendLayout()
        Me.tabPage5.SuspendLayout()
        Me.groupBoxHiddenSkills.SuspendLayout()
        Me.GroupBoxPCards.SuspendLayout()
        Me.groupBoxposition.SuspendLayout()
        Me.groupBoxSpecial.SuspendLayout()
        Me.groupBoxAbilities.SuspendLayout()
        Me.groupBoxBasicSettings.SuspendLayout()
        Me.groupBoxMotion.SuspendLayout()
        Me.groupBoxErweitert.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxTeamInfo.SuspendLayout()
        Me.groupBoxHomeStadium.SuspendLayout()
        Me.groupBoxRadarColor.SuspendLayout()
        Me.GroupBoxSelectTeamLanguage.SuspendLayout()
        Me.groupBoxTeamSaveOnline.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.groupBoxLeagues.SuspendLayout()
        Me.groupBoxStadiums.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.groupBoxBoots.SuspendLayout()
        Me.groupBoxBalls.SuspendLayout()
        Me.groupBoxRelinkChant.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxRelinkKits.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        Me.groupBoxBannerRelink.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.tabPage5)
        Me.tabControl.Controls.Add(Me.TabPage2)
        Me.tabControl.Controls.Add(Me.TabPage3)
        Me.tabControl.Controls.Add(Me.TabPage4)
        Me.tabControl.Controls.Add(Me.TabPage11)
        Me.tabControl.Location = New System.Drawing.Point(228, 32)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(682, 661)
        Me.tabControl.TabIndex = 17
        '
        'tabPage5
        '
        Me.tabPage5.Controls.Add(Me.groupBoxHiddenSkills)
        Me.tabPage5.Controls.Add(Me.GroupBoxPCards)
        Me.tabPage5.Controls.Add(Me.groupBoxposition)
        Me.tabPage5.Controls.Add(Me.groupBoxSpecial)
        Me.tabPage5.Controls.Add(Me.groupBoxAbilities)
        Me.tabPage5.Controls.Add(Me.groupBoxBasicSettings)
        Me.tabPage5.Controls.Add(Me.groupBoxMotion)
        Me.tabPage5.Controls.Add(Me.groupBoxErweitert)
        Me.tabPage5.Location = New System.Drawing.Point(4, 22)
        Me.tabPage5.Name = "tabPage5"
        Me.tabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage5.Size = New System.Drawing.Size(674, 635)
        Me.tabPage5.TabIndex = 0
        Me.tabPage5.Text = "Player"
        Me.tabPage5.UseVisualStyleBackColor = True
        '
        'groupBoxHiddenSkills
        '
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxSpecialCurling)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxDribling)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxPlaymaking)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxTacticDribling)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxPositioning)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxSide)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxScoring)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxPostPlayer)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxMidleShooting)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxCentre)
        Me.groupBoxHiddenSkills.Controls.Add(Me.checkBoxLines)
        Me.groupBoxHiddenSkills.Location = New System.Drawing.Point(369, 397)
        Me.groupBoxHiddenSkills.Name = "groupBoxHiddenSkills"
        Me.groupBoxHiddenSkills.Size = New System.Drawing.Size(298, 127)
        Me.groupBoxHiddenSkills.TabIndex = 230
        Me.groupBoxHiddenSkills.TabStop = False
        Me.groupBoxHiddenSkills.Text = "Hidden Skills"
        '
        'checkBoxSpecialCurling
        '
        Me.checkBoxSpecialCurling.AutoSize = True
        Me.checkBoxSpecialCurling.Location = New System.Drawing.Point(147, 16)
        Me.checkBoxSpecialCurling.Name = "checkBoxSpecialCurling"
        Me.checkBoxSpecialCurling.Size = New System.Drawing.Size(96, 17)
        Me.checkBoxSpecialCurling.TabIndex = 13
        Me.checkBoxSpecialCurling.Text = "Special Curling"
        Me.checkBoxSpecialCurling.UseVisualStyleBackColor = True
        '
        'checkBoxDribling
        '
        Me.checkBoxDribling.AutoSize = True
        Me.checkBoxDribling.Location = New System.Drawing.Point(10, 16)
        Me.checkBoxDribling.Name = "checkBoxDribling"
        Me.checkBoxDribling.Size = New System.Drawing.Size(61, 17)
        Me.checkBoxDribling.TabIndex = 0
        Me.checkBoxDribling.Text = "Dribling"
        Me.checkBoxDribling.UseVisualStyleBackColor = True
        '
        'checkBoxPlaymaking
        '
        Me.checkBoxPlaymaking.AutoSize = True
        Me.checkBoxPlaymaking.Location = New System.Drawing.Point(10, 67)
        Me.checkBoxPlaymaking.Name = "checkBoxPlaymaking"
        Me.checkBoxPlaymaking.Size = New System.Drawing.Size(80, 17)
        Me.checkBoxPlaymaking.TabIndex = 4
        Me.checkBoxPlaymaking.Text = "Playmaking"
        Me.checkBoxPlaymaking.UseVisualStyleBackColor = True
        '
        'checkBoxTacticDribling
        '
        Me.checkBoxTacticDribling.AutoSize = True
        Me.checkBoxTacticDribling.Location = New System.Drawing.Point(10, 33)
        Me.checkBoxTacticDribling.Name = "checkBoxTacticDribling"
        Me.checkBoxTacticDribling.Size = New System.Drawing.Size(98, 17)
        Me.checkBoxTacticDribling.TabIndex = 1
        Me.checkBoxTacticDribling.Text = "Tactical dribble"
        Me.checkBoxTacticDribling.UseVisualStyleBackColor = True
        '
        'checkBoxPositioning
        '
        Me.checkBoxPositioning.AutoSize = True
        Me.checkBoxPositioning.Location = New System.Drawing.Point(10, 50)
        Me.checkBoxPositioning.Name = "checkBoxPositioning"
        Me.checkBoxPositioning.Size = New System.Drawing.Size(77, 17)
        Me.checkBoxPositioning.TabIndex = 2
        Me.checkBoxPositioning.Text = "Positioning"
        Me.checkBoxPositioning.UseVisualStyleBackColor = True
        '
        'checkBoxSide
        '
        Me.checkBoxSide.AutoSize = True
        Me.checkBoxSide.Location = New System.Drawing.Point(10, 84)
        Me.checkBoxSide.Name = "checkBoxSide"
        Me.checkBoxSide.Size = New System.Drawing.Size(47, 17)
        Me.checkBoxSide.TabIndex = 11
        Me.checkBoxSide.Text = "Side"
        Me.checkBoxSide.UseVisualStyleBackColor = True
        '
        'checkBoxScoring
        '
        Me.checkBoxScoring.AutoSize = True
        Me.checkBoxScoring.Location = New System.Drawing.Point(10, 101)
        Me.checkBoxScoring.Name = "checkBoxScoring"
        Me.checkBoxScoring.Size = New System.Drawing.Size(62, 17)
        Me.checkBoxScoring.TabIndex = 6
        Me.checkBoxScoring.Text = "Scoring"
        Me.checkBoxScoring.UseVisualStyleBackColor = True
        '
        'checkBoxPostPlayer
        '
        Me.checkBoxPostPlayer.AutoSize = True
        Me.checkBoxPostPlayer.Location = New System.Drawing.Point(147, 33)
        Me.checkBoxPostPlayer.Name = "checkBoxPostPlayer"
        Me.checkBoxPostPlayer.Size = New System.Drawing.Size(79, 17)
        Me.checkBoxPostPlayer.TabIndex = 8
        Me.checkBoxPostPlayer.Text = "Post Player"
        Me.checkBoxPostPlayer.UseVisualStyleBackColor = True
        '
        'checkBoxMidleShooting
        '
        Me.checkBoxMidleShooting.AutoSize = True
        Me.checkBoxMidleShooting.Location = New System.Drawing.Point(147, 67)
        Me.checkBoxMidleShooting.Name = "checkBoxMidleShooting"
        Me.checkBoxMidleShooting.Size = New System.Drawing.Size(102, 17)
        Me.checkBoxMidleShooting.TabIndex = 10
        Me.checkBoxMidleShooting.Text = "Middle Shooting"
        Me.checkBoxMidleShooting.UseVisualStyleBackColor = True
        '
        'checkBoxCentre
        '
        Me.checkBoxCentre.AutoSize = True
        Me.checkBoxCentre.Location = New System.Drawing.Point(147, 84)
        Me.checkBoxCentre.Name = "checkBoxCentre"
        Me.checkBoxCentre.Size = New System.Drawing.Size(57, 17)
        Me.checkBoxCentre.TabIndex = 12
        Me.checkBoxCentre.Text = "Centre"
        Me.checkBoxCentre.UseVisualStyleBackColor = True
        '
        'checkBoxLines
        '
        Me.checkBoxLines.AutoSize = True
        Me.checkBoxLines.Location = New System.Drawing.Point(147, 50)
        Me.checkBoxLines.Name = "checkBoxLines"
        Me.checkBoxLines.Size = New System.Drawing.Size(100, 17)
        Me.checkBoxLines.TabIndex = 9
        Me.checkBoxLines.Text = "DF Positionning"
        Me.checkBoxLines.UseVisualStyleBackColor = True
        '
        'GroupBoxPCards
        '
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxfoxintheBox)
        Me.GroupBoxPCards.Controls.Add(Me.chackBoxtalisman)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxchasingBack)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxextraAttacker)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxfreeRoaming)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxdummyRun)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxcoalPoacer)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxenforcer)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxlongRanger)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxincisiveRun)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxcutBackPass)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxBoxtoBox)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxearlyCross)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxpinpointPass)
        Me.GroupBoxPCards.Controls.Add(Me.checkboxmazingRun)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxspeedMerchant)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxtrickster)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxanchorMan)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxclassic)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxdeepCover)
        Me.GroupBoxPCards.Controls.Add(Me.checkBoxoverlapping)
        Me.GroupBoxPCards.Location = New System.Drawing.Point(510, 6)
        Me.GroupBoxPCards.Name = "GroupBoxPCards"
        Me.GroupBoxPCards.Size = New System.Drawing.Size(157, 388)
        Me.GroupBoxPCards.TabIndex = 229
        Me.GroupBoxPCards.TabStop = False
        Me.GroupBoxPCards.Text = "Style Cards"
        '
        'checkBoxfoxintheBox
        '
        Me.checkBoxfoxintheBox.AutoSize = True
        Me.checkBoxfoxintheBox.Location = New System.Drawing.Point(6, 360)
        Me.checkBoxfoxintheBox.Name = "checkBoxfoxintheBox"
        Me.checkBoxfoxintheBox.Size = New System.Drawing.Size(121, 17)
        Me.checkBoxfoxintheBox.TabIndex = 20
        Me.checkBoxfoxintheBox.Text = "P21 - Fox in the Box"
        Me.checkBoxfoxintheBox.UseVisualStyleBackColor = True
        '
        'chackBoxtalisman
        '
        Me.chackBoxtalisman.AutoSize = True
        Me.chackBoxtalisman.Location = New System.Drawing.Point(6, 343)
        Me.chackBoxtalisman.Name = "chackBoxtalisman"
        Me.chackBoxtalisman.Size = New System.Drawing.Size(96, 17)
        Me.chackBoxtalisman.TabIndex = 19
        Me.chackBoxtalisman.Text = "P20 - Talisman"
        Me.chackBoxtalisman.UseVisualStyleBackColor = True
        '
        'checkBoxchasingBack
        '
        Me.checkBoxchasingBack.AutoSize = True
        Me.checkBoxchasingBack.Location = New System.Drawing.Point(6, 326)
        Me.checkBoxchasingBack.Name = "checkBoxchasingBack"
        Me.checkBoxchasingBack.Size = New System.Drawing.Size(120, 17)
        Me.checkBoxchasingBack.TabIndex = 18
        Me.checkBoxchasingBack.Text = "P19 - Chasing Back"
        Me.checkBoxchasingBack.UseVisualStyleBackColor = True
        '
        'checkBoxextraAttacker
        '
        Me.checkBoxextraAttacker.AutoSize = True
        Me.checkBoxextraAttacker.Location = New System.Drawing.Point(6, 309)
        Me.checkBoxextraAttacker.Name = "checkBoxextraAttacker"
        Me.checkBoxextraAttacker.Size = New System.Drawing.Size(121, 17)
        Me.checkBoxextraAttacker.TabIndex = 17
        Me.checkBoxextraAttacker.Text = "P18 - Extra Attacker"
        Me.checkBoxextraAttacker.UseVisualStyleBackColor = True
        '
        'checkBoxfreeRoaming
        '
        Me.checkBoxfreeRoaming.AutoSize = True
        Me.checkBoxfreeRoaming.Location = New System.Drawing.Point(6, 292)
        Me.checkBoxfreeRoaming.Name = "checkBoxfreeRoaming"
        Me.checkBoxfreeRoaming.Size = New System.Drawing.Size(120, 17)
        Me.checkBoxfreeRoaming.TabIndex = 16
        Me.checkBoxfreeRoaming.Text = "P17 - Free Roaming"
        Me.checkBoxfreeRoaming.UseVisualStyleBackColor = True
        '
        'checkBoxdummyRun
        '
        Me.checkBoxdummyRun.AutoSize = True
        Me.checkBoxdummyRun.Location = New System.Drawing.Point(6, 275)
        Me.checkBoxdummyRun.Name = "checkBoxdummyRun"
        Me.checkBoxdummyRun.Size = New System.Drawing.Size(112, 17)
        Me.checkBoxdummyRun.TabIndex = 15
        Me.checkBoxdummyRun.Text = "P16 - Dummy Run"
        Me.checkBoxdummyRun.UseVisualStyleBackColor = True
        '
        'checkBoxcoalPoacer
        '
        Me.checkBoxcoalPoacer.AutoSize = True
        Me.checkBoxcoalPoacer.Location = New System.Drawing.Point(6, 258)
        Me.checkBoxcoalPoacer.Name = "checkBoxcoalPoacer"
        Me.checkBoxcoalPoacer.Size = New System.Drawing.Size(118, 17)
        Me.checkBoxcoalPoacer.TabIndex = 14
        Me.checkBoxcoalPoacer.Text = "P15 - Coal Poacher"
        Me.checkBoxcoalPoacer.UseVisualStyleBackColor = True
        '
        'checkBoxenforcer
        '
        Me.checkBoxenforcer.AutoSize = True
        Me.checkBoxenforcer.Location = New System.Drawing.Point(6, 241)
        Me.checkBoxenforcer.Name = "checkBoxenforcer"
        Me.checkBoxenforcer.Size = New System.Drawing.Size(94, 17)
        Me.checkBoxenforcer.TabIndex = 13
        Me.checkBoxenforcer.Text = "P14 - Enforcer"
        Me.checkBoxenforcer.UseVisualStyleBackColor = True
        '
        'checkBoxlongRanger
        '
        Me.checkBoxlongRanger.AutoSize = True
        Me.checkBoxlongRanger.Location = New System.Drawing.Point(6, 224)
        Me.checkBoxlongRanger.Name = "checkBoxlongRanger"
        Me.checkBoxlongRanger.Size = New System.Drawing.Size(116, 17)
        Me.checkBoxlongRanger.TabIndex = 12
        Me.checkBoxlongRanger.Text = "P13 - Long Ranger"
        Me.checkBoxlongRanger.UseVisualStyleBackColor = True
        '
        'checkBoxincisiveRun
        '
        Me.checkBoxincisiveRun.AutoSize = True
        Me.checkBoxincisiveRun.Location = New System.Drawing.Point(6, 207)
        Me.checkBoxincisiveRun.Name = "checkBoxincisiveRun"
        Me.checkBoxincisiveRun.Size = New System.Drawing.Size(113, 17)
        Me.checkBoxincisiveRun.TabIndex = 11
        Me.checkBoxincisiveRun.Text = "P12 - Incisive Run"
        Me.checkBoxincisiveRun.UseVisualStyleBackColor = True
        '
        'checkBoxcutBackPass
        '
        Me.checkBoxcutBackPass.AutoSize = True
        Me.checkBoxcutBackPass.Location = New System.Drawing.Point(6, 190)
        Me.checkBoxcutBackPass.Name = "checkBoxcutBackPass"
        Me.checkBoxcutBackPass.Size = New System.Drawing.Size(124, 17)
        Me.checkBoxcutBackPass.TabIndex = 10
        Me.checkBoxcutBackPass.Text = "P11 - Cut Back Pass"
        Me.checkBoxcutBackPass.UseVisualStyleBackColor = True
        '
        'checkBoxBoxtoBox
        '
        Me.checkBoxBoxtoBox.AutoSize = True
        Me.checkBoxBoxtoBox.Location = New System.Drawing.Point(6, 173)
        Me.checkBoxBoxtoBox.Name = "checkBoxBoxtoBox"
        Me.checkBoxBoxtoBox.Size = New System.Drawing.Size(105, 17)
        Me.checkBoxBoxtoBox.TabIndex = 9
        Me.checkBoxBoxtoBox.Text = "P10 - Box to Box"
        Me.checkBoxBoxtoBox.UseVisualStyleBackColor = True
        '
        'checkBoxearlyCross
        '
        Me.checkBoxearlyCross.AutoSize = True
        Me.checkBoxearlyCross.Location = New System.Drawing.Point(6, 156)
        Me.checkBoxearlyCross.Name = "checkBoxearlyCross"
        Me.checkBoxearlyCross.Size = New System.Drawing.Size(106, 17)
        Me.checkBoxearlyCross.TabIndex = 8
        Me.checkBoxearlyCross.Text = "P09 - Early Cross"
        Me.checkBoxearlyCross.UseVisualStyleBackColor = True
        '
        'checkBoxpinpointPass
        '
        Me.checkBoxpinpointPass.AutoSize = True
        Me.checkBoxpinpointPass.Location = New System.Drawing.Point(6, 139)
        Me.checkBoxpinpointPass.Name = "checkBoxpinpointPass"
        Me.checkBoxpinpointPass.Size = New System.Drawing.Size(118, 17)
        Me.checkBoxpinpointPass.TabIndex = 7
        Me.checkBoxpinpointPass.Text = "P08 - Pinpoint Pass"
        Me.checkBoxpinpointPass.UseVisualStyleBackColor = True
        '
        'checkboxmazingRun
        '
        Me.checkboxmazingRun.AutoSize = True
        Me.checkboxmazingRun.Location = New System.Drawing.Point(6, 122)
        Me.checkboxmazingRun.Name = "checkboxmazingRun"
        Me.checkboxmazingRun.Size = New System.Drawing.Size(111, 17)
        Me.checkboxmazingRun.TabIndex = 6
        Me.checkboxmazingRun.Text = "P07 - Mazing Run"
        Me.checkboxmazingRun.UseVisualStyleBackColor = True
        '
        'checkBoxspeedMerchant
        '
        Me.checkBoxspeedMerchant.AutoSize = True
        Me.checkBoxspeedMerchant.Location = New System.Drawing.Point(6, 105)
        Me.checkBoxspeedMerchant.Name = "checkBoxspeedMerchant"
        Me.checkBoxspeedMerchant.Size = New System.Drawing.Size(133, 17)
        Me.checkBoxspeedMerchant.TabIndex = 5
        Me.checkBoxspeedMerchant.Text = "P06 - Speed Merchant"
        Me.checkBoxspeedMerchant.UseVisualStyleBackColor = True
        '
        'checkBoxtrickster
        '
        Me.checkBoxtrickster.AutoSize = True
        Me.checkBoxtrickster.Location = New System.Drawing.Point(6, 88)
        Me.checkBoxtrickster.Name = "checkBoxtrickster"
        Me.checkBoxtrickster.Size = New System.Drawing.Size(95, 17)
        Me.checkBoxtrickster.TabIndex = 4
        Me.checkBoxtrickster.Text = "P05 - Trickster"
        Me.checkBoxtrickster.UseVisualStyleBackColor = True
        '
        'checkBoxanchorMan
        '
        Me.checkBoxanchorMan.AutoSize = True
        Me.checkBoxanchorMan.Location = New System.Drawing.Point(6, 71)
        Me.checkBoxanchorMan.Name = "checkBoxanchorMan"
        Me.checkBoxanchorMan.Size = New System.Drawing.Size(112, 17)
        Me.checkBoxanchorMan.TabIndex = 3
        Me.checkBoxanchorMan.Text = "P04 - Anchor Man"
        Me.checkBoxanchorMan.UseVisualStyleBackColor = True
        '
        'checkBoxclassic
        '
        Me.checkBoxclassic.AutoSize = True
        Me.checkBoxclassic.Location = New System.Drawing.Point(6, 54)
        Me.checkBoxclassic.Name = "checkBoxclassic"
        Me.checkBoxclassic.Size = New System.Drawing.Size(124, 17)
        Me.checkBoxclassic.TabIndex = 2
        Me.checkBoxclassic.Text = "P03 - Classic NO. 10"
        Me.checkBoxclassic.UseVisualStyleBackColor = True
        '
        'checkBoxdeepCover
        '
        Me.checkBoxdeepCover.AutoSize = True
        Me.checkBoxdeepCover.Location = New System.Drawing.Point(6, 37)
        Me.checkBoxdeepCover.Name = "checkBoxdeepCover"
        Me.checkBoxdeepCover.Size = New System.Drawing.Size(111, 17)
        Me.checkBoxdeepCover.TabIndex = 1
        Me.checkBoxdeepCover.Text = "P02 - Deep Cover"
        Me.checkBoxdeepCover.UseVisualStyleBackColor = True
        '
        'checkBoxoverlapping
        '
        Me.checkBoxoverlapping.AutoSize = True
        Me.checkBoxoverlapping.Location = New System.Drawing.Point(6, 20)
        Me.checkBoxoverlapping.Name = "checkBoxoverlapping"
        Me.checkBoxoverlapping.Size = New System.Drawing.Size(134, 17)
        Me.checkBoxoverlapping.TabIndex = 0
        Me.checkBoxoverlapping.Text = "P01 - Overlapping Run"
        Me.checkBoxoverlapping.UseVisualStyleBackColor = True
        '
        'groupBoxposition
        '
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosAM)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosDM)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosCF)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosSM)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosSB)
        Me.groupBoxposition.Controls.Add(Me.labelRegPos)
        Me.groupBoxposition.Controls.Add(Me.comboBoxRegPosition)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosSS)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosCM)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosCB)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosWF)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosWB)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosSW)
        Me.groupBoxposition.Controls.Add(Me.checkBoxPosGK)
        Me.groupBoxposition.Location = New System.Drawing.Point(6, 400)
        Me.groupBoxposition.Name = "groupBoxposition"
        Me.groupBoxposition.Size = New System.Drawing.Size(199, 173)
        Me.groupBoxposition.TabIndex = 4
        Me.groupBoxposition.TabStop = False
        Me.groupBoxposition.Text = "Position"
        '
        'checkBoxPosAM
        '
        Me.checkBoxPosAM.AutoSize = True
        Me.checkBoxPosAM.Location = New System.Drawing.Point(140, 80)
        Me.checkBoxPosAM.Name = "checkBoxPosAM"
        Me.checkBoxPosAM.Size = New System.Drawing.Size(48, 17)
        Me.checkBoxPosAM.TabIndex = 9
        Me.checkBoxPosAM.Text = "AMF"
        Me.checkBoxPosAM.UseVisualStyleBackColor = True
        '
        'checkBoxPosDM
        '
        Me.checkBoxPosDM.AutoSize = True
        Me.checkBoxPosDM.Location = New System.Drawing.Point(140, 53)
        Me.checkBoxPosDM.Name = "checkBoxPosDM"
        Me.checkBoxPosDM.Size = New System.Drawing.Size(49, 17)
        Me.checkBoxPosDM.TabIndex = 6
        Me.checkBoxPosDM.Text = "DMF"
        Me.checkBoxPosDM.UseVisualStyleBackColor = True
        '
        'checkBoxPosCF
        '
        Me.checkBoxPosCF.AutoSize = True
        Me.checkBoxPosCF.Location = New System.Drawing.Point(140, 107)
        Me.checkBoxPosCF.Name = "checkBoxPosCF"
        Me.checkBoxPosCF.Size = New System.Drawing.Size(39, 17)
        Me.checkBoxPosCF.TabIndex = 12
        Me.checkBoxPosCF.Text = "CF"
        Me.checkBoxPosCF.UseVisualStyleBackColor = True
        '
        'checkBoxPosSM
        '
        Me.checkBoxPosSM.AutoSize = True
        Me.checkBoxPosSM.Location = New System.Drawing.Point(80, 80)
        Me.checkBoxPosSM.Name = "checkBoxPosSM"
        Me.checkBoxPosSM.Size = New System.Drawing.Size(48, 17)
        Me.checkBoxPosSM.TabIndex = 8
        Me.checkBoxPosSM.Text = "SMF"
        Me.checkBoxPosSM.UseVisualStyleBackColor = True
        '
        'checkBoxPosSB
        '
        Me.checkBoxPosSB.AutoSize = True
        Me.checkBoxPosSB.Location = New System.Drawing.Point(20, 53)
        Me.checkBoxPosSB.Name = "checkBoxPosSB"
        Me.checkBoxPosSB.Size = New System.Drawing.Size(40, 17)
        Me.checkBoxPosSB.TabIndex = 4
        Me.checkBoxPosSB.Text = "SB"
        Me.checkBoxPosSB.UseVisualStyleBackColor = True
        '
        'labelRegPos
        '
        Me.labelRegPos.AutoSize = True
        Me.labelRegPos.Location = New System.Drawing.Point(20, 140)
        Me.labelRegPos.Name = "labelRegPos"
        Me.labelRegPos.Size = New System.Drawing.Size(99, 13)
        Me.labelRegPos.TabIndex = 9
        Me.labelRegPos.Text = "Registered position"
        '
        'comboBoxRegPosition
        '
        Me.comboBoxRegPosition.FormattingEnabled = True
        Me.comboBoxRegPosition.Items.AddRange(New Object() {"GK", "SWP", "CB", "SB", "WB", "DMF", "CMF", "SMF", "AMF", "WF", "SS", "CF"})
        Me.comboBoxRegPosition.Location = New System.Drawing.Point(123, 136)
        Me.comboBoxRegPosition.Name = "comboBoxRegPosition"
        Me.comboBoxRegPosition.Size = New System.Drawing.Size(51, 21)
        Me.comboBoxRegPosition.TabIndex = 13
        '
        'checkBoxPosSS
        '
        Me.checkBoxPosSS.AutoSize = True
        Me.checkBoxPosSS.Location = New System.Drawing.Point(80, 107)
        Me.checkBoxPosSS.Name = "checkBoxPosSS"
        Me.checkBoxPosSS.Size = New System.Drawing.Size(40, 17)
        Me.checkBoxPosSS.TabIndex = 11
        Me.checkBoxPosSS.Text = "SS"
        Me.checkBoxPosSS.UseVisualStyleBackColor = True
        '
        'checkBoxPosCM
        '
        Me.checkBoxPosCM.AutoSize = True
        Me.checkBoxPosCM.Location = New System.Drawing.Point(20, 80)
        Me.checkBoxPosCM.Name = "checkBoxPosCM"
        Me.checkBoxPosCM.Size = New System.Drawing.Size(48, 17)
        Me.checkBoxPosCM.TabIndex = 7
        Me.checkBoxPosCM.Text = "CMF"
        Me.checkBoxPosCM.UseVisualStyleBackColor = True
        '
        'checkBoxPosCB
        '
        Me.checkBoxPosCB.AutoSize = True
        Me.checkBoxPosCB.Location = New System.Drawing.Point(140, 26)
        Me.checkBoxPosCB.Name = "checkBoxPosCB"
        Me.checkBoxPosCB.Size = New System.Drawing.Size(40, 17)
        Me.checkBoxPosCB.TabIndex = 3
        Me.checkBoxPosCB.Text = "CB"
        Me.checkBoxPosCB.UseVisualStyleBackColor = True
        '
        'checkBoxPosWF
        '
        Me.checkBoxPosWF.AutoSize = True
        Me.checkBoxPosWF.Location = New System.Drawing.Point(20, 107)
        Me.checkBoxPosWF.Name = "checkBoxPosWF"
        Me.checkBoxPosWF.Size = New System.Drawing.Size(43, 17)
        Me.checkBoxPosWF.TabIndex = 10
        Me.checkBoxPosWF.Text = "WF"
        Me.checkBoxPosWF.UseVisualStyleBackColor = True
        '
        'checkBoxPosWB
        '
        Me.checkBoxPosWB.AutoSize = True
        Me.checkBoxPosWB.Location = New System.Drawing.Point(80, 53)
        Me.checkBoxPosWB.Name = "checkBoxPosWB"
        Me.checkBoxPosWB.Size = New System.Drawing.Size(44, 17)
        Me.checkBoxPosWB.TabIndex = 5
        Me.checkBoxPosWB.Text = "WB"
        Me.checkBoxPosWB.UseVisualStyleBackColor = True
        '
        'checkBoxPosSW
        '
        Me.checkBoxPosSW.AutoSize = True
        Me.checkBoxPosSW.Location = New System.Drawing.Point(80, 26)
        Me.checkBoxPosSW.Name = "checkBoxPosSW"
        Me.checkBoxPosSW.Size = New System.Drawing.Size(51, 17)
        Me.checkBoxPosSW.TabIndex = 2
        Me.checkBoxPosSW.Text = "SWP"
        Me.checkBoxPosSW.UseVisualStyleBackColor = True
        '
        'checkBoxPosGK
        '
        Me.checkBoxPosGK.AutoSize = True
        Me.checkBoxPosGK.Location = New System.Drawing.Point(20, 26)
        Me.checkBoxPosGK.Name = "checkBoxPosGK"
        Me.checkBoxPosGK.Size = New System.Drawing.Size(41, 17)
        Me.checkBoxPosGK.TabIndex = 1
        Me.checkBoxPosGK.Text = "GK"
        Me.checkBoxPosGK.UseVisualStyleBackColor = True
        '
        'groupBoxSpecial
        '
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxSuperSub)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxScooping)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxScissorsDribble)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxCrossOverTurn)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxElastico)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxFootRoulette)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxMRoulette)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxQuickTurn)
        Me.groupBoxSpecial.Controls.Add(Me.checkBox1on1Stopper)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxPenaltyStopper)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxDLineControl)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxCovering)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxSliding)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxMarking)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxOutside)
        Me.groupBoxSpecial.Controls.Add(Me.checkBox1TouchPass)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxPenalties)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxLongThrow)
        Me.groupBoxSpecial.Controls.Add(Me.checkBox1on1Scoring)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxPassing)
        Me.groupBoxSpecial.Controls.Add(Me.checkBoxReaction)
        Me.groupBoxSpecial.Location = New System.Drawing.Point(369, 7)
        Me.groupBoxSpecial.Name = "groupBoxSpecial"
        Me.groupBoxSpecial.Size = New System.Drawing.Size(135, 388)
        Me.groupBoxSpecial.TabIndex = 6
        Me.groupBoxSpecial.TabStop = False
        Me.groupBoxSpecial.Text = "Skill Cards"
        '
        'checkBoxSuperSub
        '
        Me.checkBoxSuperSub.AutoSize = True
        Me.checkBoxSuperSub.Location = New System.Drawing.Point(10, 359)
        Me.checkBoxSuperSub.Name = "checkBoxSuperSub"
        Me.checkBoxSuperSub.Size = New System.Drawing.Size(104, 17)
        Me.checkBoxSuperSub.TabIndex = 31
        Me.checkBoxSuperSub.Text = "S21 - Super Sub"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
