Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ExportTeamsToCSVToolStripMenuItem.Size = New System.Drawing.Size(216, 38)
        Me.ExportTeamsToCSVToolStripMenuItem.Text = "Export Teams to CSV"
        Me.ExportStadiumToCSVToolStripMenuItem.Image = CType(resources.GetObject("ExportStadiumToCSVToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportStadiumToCSVToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExportStadiumToCSVToolStripMenuItem.Name = "ExportStadiumToCSVToolStripMenuItem"
        Me.ExportStadiumToCSVToolStripMenuItem.Size = New System.Drawing.Size(216, 38)
        Me.ExportStadiumToCSVToolStripMenuItem.Text = "Export Stadium to CSV"
        Me.ReadMeToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadMeToolStripMenuItem.Name = "ReadMeToolStripMenuItem"
        Me.ReadMeToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.ReadMeToolStripMenuItem.Text = "ReadMe"
        Me.BannerRelinkTutorialToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GermanToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.BannerRelinkTutorialToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BannerRelinkTutorialToolStripMenuItem.Name = "BannerRelinkTutorialToolStripMenuItem"
        Me.BannerRelinkTutorialToolStripMenuItem.Size = New System.Drawing.Size(137, 20)
        Me.BannerRelinkTutorialToolStripMenuItem.Text = "Banner Relink Tutorial"
        Me.BannerRelinkTutorialToolStripMenuItem.Visible = False
        Me.GermanToolStripMenuItem.Image = CType(resources.GetObject("GermanToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GermanToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GermanToolStripMenuItem.Name = "GermanToolStripMenuItem"
        Me.GermanToolStripMenuItem.Size = New System.Drawing.Size(132, 38)
        Me.GermanToolStripMenuItem.Text = "German"
        Me.EnglishToolStripMenuItem.Image = CType(resources.GetObject("EnglishToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnglishToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(132, 38)
        Me.EnglishToolStripMenuItem.Text = "English"
        Me.ZLiBRegToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZLiBRegToolStripMenuItem.Name = "ZLiBRegToolStripMenuItem"
        Me.ZLiBRegToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.ZLiBRegToolStripMenuItem.Text = "ZLiB reg.."
        Me.ZLiBRegToolStripMenuItem.Visible = False
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.CheckForUpdateToolStripMenuItem, Me.ToolStripSeparator6, Me.PesonlinedeToolStripMenuItem, Me.ModdingwaycomToolStripMenuItem, Me.PesconernetToolStripMenuItem})
        Me.HelpToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.AboutToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(186, 38)
        Me.AboutToolStripMenuItem.Text = "About"
        Me.CheckForUpdateToolStripMenuItem.Image = CType(resources.GetObject("CheckForUpdateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CheckForUpdateToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CheckForUpdateToolStripMenuItem.Name = "CheckForUpdateToolStripMenuItem"
        Me.CheckForUpdateToolStripMenuItem.Size = New System.Drawing.Size(186, 38)
        Me.CheckForUpdateToolStripMenuItem.Text = "Check for Update"
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(183, 6)
        Me.PesonlinedeToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PesonlinedeToolStripMenuItem.Image = CType(resources.GetObject("PesonlinedeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PesonlinedeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PesonlinedeToolStripMenuItem.Name = "PesonlinedeToolStripMenuItem"
        Me.PesonlinedeToolStripMenuItem.Size = New System.Drawing.Size(186, 38)
        Me.PesonlinedeToolStripMenuItem.Text = "pes-online.de"
        Me.ModdingwaycomToolStripMenuItem.Image = CType(resources.GetObject("ModdingwaycomToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ModdingwaycomToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ModdingwaycomToolStripMenuItem.Name = "ModdingwaycomToolStripMenuItem"
        Me.ModdingwaycomToolStripMenuItem.Size = New System.Drawing.Size(186, 38)
        Me.ModdingwaycomToolStripMenuItem.Text = "moddingway.com"
        Me.PesconernetToolStripMenuItem.Image = CType(resources.GetObject("PesconernetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PesconernetToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PesconernetToolStripMenuItem.Name = "PesconernetToolStripMenuItem"
        Me.PesconernetToolStripMenuItem.Size = New System.Drawing.Size(186, 38)
        Me.PesconernetToolStripMenuItem.Text = "pesconer.net"
        Me.SaveToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.SaveToolStripMenuItem.Text = "Save..."
        Me.SaveToolStripMenuItem.Visible = False
        Me.comboBoxPlayers.FormattingEnabled = True
        Me.comboBoxPlayers.Location = New System.Drawing.Point(305, 13)
        Me.comboBoxPlayers.Name = "comboBoxPlayers"
        Me.comboBoxPlayers.Size = New System.Drawing.Size(118, 21)
        Me.comboBoxPlayers.TabIndex = 20
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(171, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Label1"
        Me.TextBox2.Location = New System.Drawing.Point(8, 20)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(24, 21)
        Me.TextBox2.TabIndex = 24
        Me.Button6.Location = New System.Drawing.Point(174, 43)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(198, 25)
        Me.Button6.TabIndex = 30
        Me.Button6.Text = "Export to CSV"
        Me.Button6.UseVisualStyleBackColor = True
        Me.GroupBox1.Controls.Add(Me.CheckBoxBannerRelink4)
        Me.GroupBox1.Controls.Add(Me.listBoxHomeStadium)
        Me.GroupBox1.Controls.Add(Me.textBoxPfadunnamed_1967)
        Me.GroupBox1.Controls.Add(Me.textBoxPfadunnamed_1964)
        Me.GroupBox1.Controls.Add(Me.textBoxPfadunnamed_1971)
        Me.GroupBox1.Controls.Add(Me.ListBoxLoadChants)
        Me.GroupBox1.Controls.Add(Me.CheckBoxBannerRelink18)
        Me.GroupBox1.Controls.Add(Me.textBoxPfadunnamed_1973)
        Me.GroupBox1.Controls.Add(Me.textBoxPfadunnamed_1975)
        Me.GroupBox1.Controls.Add(Me.textBoxPfadunnamed_9)
        Me.GroupBox1.Controls.Add(Me.textBoxPfadunnamed_1)
        Me.GroupBox1.Controls.Add(Me.textBoxPfadunnamed_4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.comboBoxTeams)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.ButtonLoadRadarunnamed_13)
        Me.GroupBox1.Controls.Add(Me.textBoxPfadunnamed_11)
        Me.GroupBox1.Controls.Add(Me.ButtonSavePlayerOnlineDB)
        Me.GroupBox1.Controls.Add(Me.textBoxColor1)
        Me.GroupBox1.Controls.Add(Me.textBoxColor)
        Me.GroupBox1.Controls.Add(Me.ButtonSavePlayerOF)
        Me.GroupBox1.Controls.Add(Me.loadTeamsButton)
        Me.GroupBox1.Controls.Add(Me.textBoxPfadunnamed_13)
        Me.GroupBox1.Controls.Add(Me.comboBoxRadarAway)
        Me.GroupBox1.Controls.Add(Me.comboBoxRadarHome)
        Me.GroupBox1.Controls.Add(Me.listBoxTeamsShort)
        Me.GroupBox1.Controls.Add(Me.listBoxTeamID)
        Me.GroupBox1.Controls.Add(Me.checkBoxStadium)
        Me.GroupBox1.Controls.Add(Me.textBoxPfadEXE)
        Me.GroupBox1.Controls.Add(Me.listBoxBoots)
        Me.GroupBox1.Controls.Add(Me.listBoxFaces)
        Me.GroupBox1.Controls.Add(Me.listBoxSortetAlphaPlayer)
        Me.GroupBox1.Controls.Add(Me.checkBoxHair)
        Me.GroupBox1.Controls.Add(Me.checkBoxFaces)
        Me.GroupBox1.Controls.Add(Me.listBoxHair)
        Me.GroupBox1.Controls.Add(Me.labelInfo2)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.textBoxPfad_PES2010_OF)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.comboBoxPlayers)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 805)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(863, 150)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "dummy"
        Me.GroupBox1.Visible = False
        Me.listBoxHomeStadium.FormattingEnabled = True
        Me.listBoxHomeStadium.Location = New System.Drawing.Point(456, 127)
        Me.listBoxHomeStadium.Name = "listBoxHomeStadium"
        Me.listBoxHomeStadium.Size = New System.Drawing.Size(117, 17)
        Me.listBoxHomeStadium.TabIndex = 230
        Me.textBoxPfadunnamed_1967.Location = New System.Drawing.Point(429, 21)
        Me.textBoxPfadunnamed_1967.Name = "textBoxPfadunnamed_1967"
        Me.textBoxPfadunnamed_1967.Size = New System.Drawing.Size(19, 21)
        Me.textBoxPfadunnamed_1967.TabIndex = 253
        Me.textBoxPfadunnamed_1964.Location = New System.Drawing.Point(145, 52)
        Me.textBoxPfadunnamed_1964.Name = "textBoxPfadunnamed_1964"
        Me.textBoxPfadunnamed_1964.Size = New System.Drawing.Size(21, 21)
        Me.textBoxPfadunnamed_1964.TabIndex = 252
        Me.textBoxPfadunnamed_1971.Location = New System.Drawing.Point(129, 20)
        Me.textBoxPfadunnamed_1971.Name = "textBoxPfadunnamed_1971"
        Me.textBoxPfadunnamed_1971.Size = New System.Drawing.Size(37, 21)
        Me.textBoxPfadunnamed_1971.TabIndex = 251
        Me.textBoxPfadunnamed_1973.Location = New System.Drawing.Point(94, 53)
        Me.textBoxPfadunnamed_1973.Name = "textBoxPfadunnamed_1973"
        Me.textBoxPfadunnamed_1973.Size = New System.Drawing.Size(43, 21)
        Me.textBoxPfadunnamed_1973.TabIndex = 250
        Me.textBoxPfadunnamed_1975.Location = New System.Drawing.Point(84, 23)
        Me.textBoxPfadunnamed_1975.Name = "textBoxPfadunnamed_1975"
        Me.textBoxPfadunnamed_1975.Size = New System.Drawing.Size(36, 21)
        Me.textBoxPfadunnamed_1975.TabIndex = 249
        Me.textBoxPfadunnamed_9.Location = New System.Drawing.Point(707, 61)
        Me.textBoxPfadunnamed_9.Name = "textBoxPfadunnamed_9"
        Me.textBoxPfadunnamed_9.Size = New System.Drawing.Size(46, 21)
        Me.textBoxPfadunnamed_9.TabIndex = 248
        Me.textBoxPfadunnamed_1.Location = New System.Drawing.Point(388, 49)
        Me.textBoxPfadunnamed_1.Name = "textBoxPfadunnamed_1"
        Me.textBoxPfadunnamed_1.Size = New System.Drawing.Size(34, 21)
        Me.textBoxPfadunnamed_1.TabIndex = 247
        Me.textBoxPfadunnamed_4.Location = New System.Drawing.Point(213, 18)
        Me.textBoxPfadunnamed_4.Name = "textBoxPfadunnamed_4"
        Me.textBoxPfadunnamed_4.Size = New System.Drawing.Size(39, 21)
        Me.textBoxPfadunnamed_4.TabIndex = 246
        Me.GroupBox3.Controls.Add(Me.textBoxPfadunnamed_11_unzlib)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerAge)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerID)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerTeamWork)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerGoalkeeperSkill)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerMentality)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerAggression)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerTech)
        Me.GroupBox3.Controls.Add(Me.ListBoxPlayerJump)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerHeading)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerCurving)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerFreeKick)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerShootTech)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerShootPower)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerShootAcc)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerLongPassSpeed)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerLongPassAcc)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerShortPassSpeed)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerShortPassAcc)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerDribSpeed)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerDribbAcc)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerAgility)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerResponse)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerAccerlation)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerSpeed)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerStamina)
        Me.GroupBox3.Controls.Add(Me.listBoxPlayerAttack)
        Me.GroupBox3.Controls.Add(Me.listBoxPLayerDefence)
        Me.GroupBox3.Controls.Add(Me.listBoxPLayerBalance)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 15)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(120, 134)
        Me.GroupBox3.TabIndex = 242
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Einlesen Spieler data"
        Me.GroupBox3.Visible = False
        Me.textBoxPfadunnamed_11_unzlib.Location = New System.Drawing.Point(527, 89)
        Me.textBoxPfadunnamed_11_unzlib.Name = "textBoxPfadunnamed_11_unzlib"
        Me.textBoxPfadunnamed_11_unzlib.Size = New System.Drawing.Size(107, 21)
        Me.textBoxPfadunnamed_11_unzlib.TabIndex = 266
        Me.listBoxPlayerAge.FormattingEnabled = True
        Me.listBoxPlayerAge.Location = New System.Drawing.Point(521, 68)
        Me.listBoxPlayerAge.Name = "listBoxPlayerAge"
        Me.listBoxPlayerAge.Size = New System.Drawing.Size(91, 17)
        Me.listBoxPlayerAge.TabIndex = 265
        Me.listBoxPlayerID.FormattingEnabled = True
        Me.listBoxPlayerID.Location = New System.Drawing.Point(520, 43)
        Me.listBoxPlayerID.Name = "listBoxPlayerID"
        Me.listBoxPlayerID.Size = New System.Drawing.Size(92, 17)
        Me.listBoxPlayerID.TabIndex = 264
        Me.listBoxPlayerTeamWork.FormattingEnabled = True
        Me.listBoxPlayerTeamWork.Location = New System.Drawing.Point(521, 20)
        Me.listBoxPlayerTeamWork.Name = "listBoxPlayerTeamWork"
        Me.listBoxPlayerTeamWork.Size = New System.Drawing.Size(91, 17)
        Me.listBoxPlayerTeamWork.TabIndex = 263
        Me.listBoxPlayerGoalkeeperSkill.FormattingEnabled = True
        Me.listBoxPlayerGoalkeeperSkill.Location = New System.Drawing.Point(419, 111)
        Me.listBoxPlayerGoalkeeperSkill.Name = "listBoxPlayerGoalkeeperSkill"
        Me.listBoxPlayerGoalkeeperSkill.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerGoalkeeperSkill.TabIndex = 262
        Me.listBoxPlayerMentality.FormattingEnabled = True
        Me.listBoxPlayerMentality.Location = New System.Drawing.Point(419, 89)
        Me.listBoxPlayerMentality.Name = "listBoxPlayerMentality"
        Me.listBoxPlayerMentality.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerMentality.TabIndex = 261
        Me.listBoxPlayerAggression.FormattingEnabled = True
        Me.listBoxPlayerAggression.Location = New System.Drawing.Point(419, 66)
        Me.listBoxPlayerAggression.Name = "listBoxPlayerAggression"
        Me.listBoxPlayerAggression.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerAggression.TabIndex = 260
        Me.listBoxPlayerTech.FormattingEnabled = True
        Me.listBoxPlayerTech.Location = New System.Drawing.Point(420, 43)
        Me.listBoxPlayerTech.Name = "listBoxPlayerTech"
        Me.listBoxPlayerTech.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerTech.TabIndex = 259
        Me.ListBoxPlayerJump.FormattingEnabled = True
        Me.ListBoxPlayerJump.Location = New System.Drawing.Point(420, 20)
        Me.ListBoxPlayerJump.Name = "ListBoxPlayerJump"
        Me.ListBoxPlayerJump.Size = New System.Drawing.Size(95, 17)
        Me.ListBoxPlayerJump.TabIndex = 258
        Me.listBoxPlayerHeading.FormattingEnabled = True
        Me.listBoxPlayerHeading.Location = New System.Drawing.Point(309, 111)
        Me.listBoxPlayerHeading.Name = "listBoxPlayerHeading"
        Me.listBoxPlayerHeading.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerHeading.TabIndex = 257
        Me.listBoxPlayerCurving.FormattingEnabled = True
        Me.listBoxPlayerCurving.Location = New System.Drawing.Point(309, 89)
        Me.listBoxPlayerCurving.Name = "listBoxPlayerCurving"
        Me.listBoxPlayerCurving.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerCurving.TabIndex = 256
        Me.listBoxPlayerFreeKick.FormattingEnabled = True
        Me.listBoxPlayerFreeKick.Location = New System.Drawing.Point(309, 66)
        Me.listBoxPlayerFreeKick.Name = "listBoxPlayerFreeKick"
        Me.listBoxPlayerFreeKick.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerFreeKick.TabIndex = 255
        Me.listBoxPlayerShootTech.FormattingEnabled = True
        Me.listBoxPlayerShootTech.Location = New System.Drawing.Point(310, 43)
        Me.listBoxPlayerShootTech.Name = "listBoxPlayerShootTech"
        Me.listBoxPlayerShootTech.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerShootTech.TabIndex = 254
        Me.listBoxPlayerShootPower.FormattingEnabled = True
        Me.listBoxPlayerShootPower.Location = New System.Drawing.Point(310, 20)
        Me.listBoxPlayerShootPower.Name = "listBoxPlayerShootPower"
        Me.listBoxPlayerShootPower.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerShootPower.TabIndex = 253
        Me.listBoxPlayerShootAcc.FormattingEnabled = True
        Me.listBoxPlayerShootAcc.Location = New System.Drawing.Point(207, 111)
        Me.listBoxPlayerShootAcc.Name = "listBoxPlayerShootAcc"
        Me.listBoxPlayerShootAcc.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerShootAcc.TabIndex = 252
        Me.listBoxPlayerLongPassSpeed.FormattingEnabled = True
        Me.listBoxPlayerLongPassSpeed.Location = New System.Drawing.Point(207, 89)
        Me.listBoxPlayerLongPassSpeed.Name = "listBoxPlayerLongPassSpeed"
        Me.listBoxPlayerLongPassSpeed.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerLongPassSpeed.TabIndex = 251
        Me.listBoxPlayerLongPassAcc.FormattingEnabled = True
        Me.listBoxPlayerLongPassAcc.Location = New System.Drawing.Point(207, 66)
        Me.listBoxPlayerLongPassAcc.Name = "listBoxPlayerLongPassAcc"
        Me.listBoxPlayerLongPassAcc.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerLongPassAcc.TabIndex = 250
        Me.listBoxPlayerShortPassSpeed.FormattingEnabled = True
        Me.listBoxPlayerShortPassSpeed.Location = New System.Drawing.Point(208, 43)
        Me.listBoxPlayerShortPassSpeed.Name = "listBoxPlayerShortPassSpeed"
        Me.listBoxPlayerShortPassSpeed.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerShortPassSpeed.TabIndex = 249
        Me.listBoxPlayerShortPassAcc.FormattingEnabled = True
        Me.listBoxPlayerShortPassAcc.Location = New System.Drawing.Point(208, 20)
        Me.listBoxPlayerShortPassAcc.Name = "listBoxPlayerShortPassAcc"
        Me.listBoxPlayerShortPassAcc.Size = New System.Drawing.Size(95, 17)
        Me.listBoxPlayerShortPassAcc.TabIndex = 248
        Me.listBoxPlayerDribSpeed.FormattingEnabled = True
        Me.listBoxPlayerDribSpeed.Location = New System.Drawing.Point(109, 111)
        Me.listBoxPlayerDribSpeed.Name = "listBoxPlayerDribSpeed"
        Me.listBoxPlayerDribSpeed.Size = New System.Drawing.Size(85, 17)
        Me.listBoxPlayerDribSpeed.TabIndex = 247
        Me.listBoxPlayerDribbAcc.FormattingEnabled = True
        Me.listBoxPlayerDribbAcc.Location = New System.Drawing.Point(109, 89)
        Me.listBoxPlayerDribbAcc.Name = "listBoxPlayerDribbAcc"
        Me.listBoxPlayerDribbAcc.Size = New System.Drawing.Size(85, 17)
        Me.listBoxPlayerDribbAcc.TabIndex = 246
        Me.listBoxPlayerAgility.FormattingEnabled = True
        Me.listBoxPlayerAgility.Location = New System.Drawing.Point(109, 66)
        Me.listBoxPlayerAgility.Name = "listBoxPlayerAgility"
        Me.listBoxPlayerAgility.Size = New System.Drawing.Size(86, 17)
        Me.listBoxPlayerAgility.TabIndex = 245
        Me.listBoxPlayerResponse.FormattingEnabled = True
        Me.listBoxPlayerResponse.Location = New System.Drawing.Point(109, 43)
        Me.listBoxPlayerResponse.Name = "listBoxPlayerResponse"
        Me.listBoxPlayerResponse.Size = New System.Drawing.Size(87, 17)
        Me.listBoxPlayerResponse.TabIndex = 244
        Me.listBoxPlayerAccerlation.FormattingEnabled = True
        Me.listBoxPlayerAccerlation.Location = New System.Drawing.Point(109, 20)
        Me.listBoxPlayerAccerlation.Name = "listBoxPlayerAccerlation"
        Me.listBoxPlayerAccerlation.Size = New System.Drawing.Size(90, 17)
        Me.listBoxPlayerAccerlation.TabIndex = 243
        Me.listBoxPlayerSpeed.FormattingEnabled = True
        Me.listBoxPlayerSpeed.Location = New System.Drawing.Point(10, 112)
        Me.listBoxPlayerSpeed.Name = "listBoxPlayerSpeed"
        Me.listBoxPlayerSpeed.Size = New System.Drawing.Size(92, 17)
        Me.listBoxPlayerSpeed.TabIndex = 242
        Me.listBoxPlayerStamina.FormattingEnabled = True
        Me.listBoxPlayerStamina.Location = New System.Drawing.Point(10, 89)
        Me.listBoxPlayerStamina.Name = "listBoxPlayerStamina"
        Me.listBoxPlayerStamina.Size = New System.Drawing.Size(93, 17)
        Me.listBoxPlayerStamina.TabIndex = 241
        Me.listBoxPlayerAttack.FormattingEnabled = True
        Me.listBoxPlayerAttack.Location = New System.Drawing.Point(10, 20)
        Me.listBoxPlayerAttack.Name = "listBoxPlayerAttack"
        Me.listBoxPlayerAttack.Size = New System.Drawing.Size(93, 17)
        Me.listBoxPlayerAttack.TabIndex = 238
        Me.listBoxPLayerDefence.FormattingEnabled = True
        Me.listBoxPLayerDefence.Location = New System.Drawing.Point(10, 43)
        Me.listBoxPLayerDefence.Name = "listBoxPLayerDefence"
        Me.listBoxPLayerDefence.Size = New System.Drawing.Size(93, 17)
        Me.listBoxPLayerDefence.TabIndex = 239
        Me.listBoxPLayerBalance.FormattingEnabled = True
        Me.listBoxPLayerBalance.Location = New System.Drawing.Point(10, 66)
        Me.listBoxPLayerBalance.Name = "listBoxPLayerBalance"
        Me.listBoxPLayerBalance.Size = New System.Drawing.Size(93, 17)
        Me.listBoxPLayerBalance.TabIndex = 240
        Me.Button7.Location = New System.Drawing.Point(649, 109)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(189, 25)
        Me.Button7.TabIndex = 245
        Me.Button7.Text = "Save Radar Color 13 alter code"
        Me.Button7.UseVisualStyleBackColor = True
        Me.comboBoxTeams.Enabled = False
        Me.comboBoxTeams.FormattingEnabled = True
        Me.comboBoxTeams.Location = New System.Drawing.Point(274, 109)
        Me.comboBoxTeams.Name = "comboBoxTeams"
        Me.comboBoxTeams.Size = New System.Drawing.Size(160, 21)
        Me.comboBoxTeams.TabIndex = 230
        Me.Button5.Location = New System.Drawing.Point(457, 109)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(185, 25)
        Me.Button5.TabIndex = 244
        Me.Button5.Text = "Save Teams Online 11 DB alter code"
        Me.Button5.UseVisualStyleBackColor = True
        Me.textBoxPfadunnamed_11.Location = New System.Drawing.Point(184, 109)
        Me.textBoxPfadunnamed_11.Name = "textBoxPfadunnamed_11"
        Me.textBoxPfadunnamed_11.Size = New System.Drawing.Size(72, 21)
        Me.textBoxPfadunnamed_11.TabIndex = 242
        Me.textBoxColor1.Location = New System.Drawing.Point(227, 79)
        Me.textBoxColor1.Name = "textBoxColor1"
        Me.textBoxColor1.Size = New System.Drawing.Size(42, 21)
        Me.textBoxColor1.TabIndex = 241
        Me.textBoxColor.Location = New System.Drawing.Point(176, 79)
        Me.textBoxColor.Name = "textBoxColor"
        Me.textBoxColor.Size = New System.Drawing.Size(45, 21)
        Me.textBoxColor.TabIndex = 240
        Me.textBoxPfadunnamed_13.Location = New System.Drawing.Point(97, 73)
        Me.textBoxPfadunnamed_13.Name = "textBoxPfadunnamed_13"
        Me.textBoxPfadunnamed_13.Size = New System.Drawing.Size(53, 21)
        Me.textBoxPfadunnamed_13.TabIndex = 239
        Me.comboBoxRadarAway.FormattingEnabled = True
        Me.comboBoxRadarAway.Location = New System.Drawing.Point(97, 103)
        Me.comboBoxRadarAway.Name = "comboBoxRadarAway"
        Me.comboBoxRadarAway.Size = New System.Drawing.Size(70, 21)
        Me.comboBoxRadarAway.TabIndex = 238
        Me.comboBoxRadarHome.FormattingEnabled = True
        Me.comboBoxRadarHome.Location = New System.Drawing.Point(11, 103)
        Me.comboBoxRadarHome.Name = "comboBoxRadarHome"
        Me.comboBoxRadarHome.Size = New System.Drawing.Size(70, 21)
        Me.comboBoxRadarHome.TabIndex = 237
        Me.listBoxTeamsShort.FormattingEnabled = True
        Me.listBoxTeamsShort.Location = New System.Drawing.Point(456, 59)
        Me.listBoxTeamsShort.Name = "listBoxTeamsShort"
        Me.listBoxTeamsShort.Size = New System.Drawing.Size(97, 17)
        Me.listBoxTeamsShort.TabIndex = 236
        Me.listBoxTeamID.FormattingEnabled = True
        Me.listBoxTeamID.Location = New System.Drawing.Point(537, 36)
        Me.listBoxTeamID.Name = "listBoxTeamID"
        Me.listBoxTeamID.Size = New System.Drawing.Size(83, 17)
        Me.listBoxTeamID.TabIndex = 9
        Me.checkBoxStadium.AutoSize = True
        Me.checkBoxStadium.Location = New System.Drawing.Point(626, 38)
        Me.checkBoxStadium.Name = "checkBoxStadium"
        Me.checkBoxStadium.Size = New System.Drawing.Size(112, 17)
        Me.checkBoxStadium.TabIndex = 235
        Me.checkBoxStadium.Text = "checkBoxStadium"
        Me.checkBoxStadium.UseVisualStyleBackColor = True
        Me.textBoxPfadEXE.Location = New System.Drawing.Point(8, 73)
        Me.textBoxPfadEXE.Name = "textBoxPfadEXE"
        Me.textBoxPfadEXE.Size = New System.Drawing.Size(74, 21)
        Me.textBoxPfadEXE.TabIndex = 234
        Me.listBoxBoots.FormattingEnabled = True
        Me.listBoxBoots.Location = New System.Drawing.Point(456, 36)
        Me.listBoxBoots.Name = "listBoxBoots"
        Me.listBoxBoots.Size = New System.Drawing.Size(75, 17)
        Me.listBoxBoots.TabIndex = 233
        Me.checkBoxHair.AutoSize = True
        Me.checkBoxHair.Location = New System.Drawing.Point(719, 15)
        Me.checkBoxHair.Name = "checkBoxHair"
        Me.checkBoxHair.Size = New System.Drawing.Size(93, 17)
        Me.checkBoxHair.TabIndex = 232
        Me.checkBoxHair.Text = "checkBoxHair"
        Me.checkBoxHair.UseVisualStyleBackColor = True
        Me.checkBoxFaces.AutoSize = True
        Me.checkBoxFaces.Location = New System.Drawing.Point(614, 15)
        Me.checkBoxFaces.Name = "checkBoxFaces"
        Me.checkBoxFaces.Size = New System.Drawing.Size(103, 17)
        Me.checkBoxFaces.TabIndex = 229
        Me.checkBoxFaces.Text = "checkBoxFaces"
        Me.checkBoxFaces.UseVisualStyleBackColor = True
        Me.listBoxHair.FormattingEnabled = True
        Me.listBoxHair.Location = New System.Drawing.Point(537, 13)
        Me.listBoxHair.Name = "listBoxHair"
        Me.listBoxHair.Size = New System.Drawing.Size(71, 17)
        Me.listBoxHair.TabIndex = 231
        Me.labelInfo2.AutoSize = True
        Me.labelInfo2.Location = New System.Drawing.Point(253, 21)
        Me.labelInfo2.Name = "labelInfo2"
        Me.labelInfo2.Size = New System.Drawing.Size(38, 13)
        Me.labelInfo2.TabIndex = 31
        Me.labelInfo2.Text = "Label8"
        Me.textBoxPfad_PES2010_OF.Location = New System.Drawing.Point(52, 47)
        Me.textBoxPfad_PES2010_OF.Name = "textBoxPfad_PES2010_OF"
        Me.textBoxPfad_PES2010_OF.Size = New System.Drawing.Size(26, 21)
        Me.textBoxPfad_PES2010_OF.TabIndex = 26
        Me.TextBox3.Location = New System.Drawing.Point(8, 46)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(24, 21)
        Me.TextBox3.TabIndex = 25
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label7.Location = New System.Drawing.Point(7, 702)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(154, 13)
        Me.Label7.TabIndex = 225
        Me.Label7.Text = "Copyright © 2010 by LorroTo"
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.searchPlayer)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 49)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(210, 40)
        Me.GroupBox2.TabIndex = 226
        Me.GroupBox2.TabStop = False
        Me.txtboxof.Enabled = False
        Me.txtboxof.Location = New System.Drawing.Point(368, 699)
        Me.txtboxof.Name = "txtboxof"
        Me.txtboxof.Size = New System.Drawing.Size(35, 21)
        Me.txtboxof.TabIndex = 3
        Me.OFlabel.AutoSize = True
        Me.OFlabel.Location = New System.Drawing.Point(341, 703)
        Me.OFlabel.Name = "OFlabel"
        Me.OFlabel.Size = New System.Drawing.Size(21, 13)
        Me.OFlabel.TabIndex = 2
        Me.OFlabel.Text = "OF"
        Me.txtboxpesversion.Enabled = False
        Me.txtboxpesversion.Location = New System.Drawing.Point(295, 699)
        Me.txtboxpesversion.Name = "txtboxpesversion"
        Me.txtboxpesversion.Size = New System.Drawing.Size(35, 21)
        Me.txtboxpesversion.TabIndex = 1
        Me.pesLabel.AutoSize = True
        Me.pesLabel.Location = New System.Drawing.Point(226, 702)
        Me.pesLabel.Name = "pesLabel"
        Me.pesLabel.Size = New System.Drawing.Size(63, 13)
        Me.pesLabel.TabIndex = 0
        Me.pesLabel.Text = "PES Version"
        Me.StatusStrip1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Status, Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 728)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(916, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 228
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(0, 17)
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(901, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.comboBoxPlayerAuswahl.Enabled = False
        Me.comboBoxPlayerAuswahl.FormattingEnabled = True
        Me.comboBoxPlayerAuswahl.Items.AddRange(New Object() {"Default Player Order", "Alpha Player Order", "Players by Team"})
        Me.comboBoxPlayerAuswahl.Location = New System.Drawing.Point(11, 32)
        Me.comboBoxPlayerAuswahl.Name = "comboBoxPlayerAuswahl"
        Me.comboBoxPlayerAuswahl.Size = New System.Drawing.Size(209, 21)
        Me.comboBoxPlayerAuswahl.TabIndex = 229
        Me.labelDB.AutoSize = True
        Me.labelDB.Location = New System.Drawing.Point(411, 702)
        Me.labelDB.Name = "labelDB"
        Me.labelDB.Size = New System.Drawing.Size(53, 13)
        Me.labelDB.TabIndex = 231
        Me.labelDB.Text = "Online DB"
        Me.textBoxOnlineDB.Enabled = False
        Me.textBoxOnlineDB.Location = New System.Drawing.Point(471, 699)
        Me.textBoxOnlineDB.Name = "textBoxOnlineDB"
        Me.textBoxOnlineDB.Size = New System.Drawing.Size(35, 21)
        Me.textBoxOnlineDB.TabIndex = 232
        Me.ProgressBar1.Location = New System.Drawing.Point(757, 699)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(153, 16)
        Me.ProgressBar1.TabIndex = 233
        Me.labelloadof.AutoSize = True
        Me.labelloadof.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelloadof.ForeColor = System.Drawing.Color.Firebrick
        Me.labelloadof.Location = New System.Drawing.Point(626, 702)
        Me.labelloadof.Name = "labelloadof"
        Me.labelloadof.Size = New System.Drawing.Size(0, 13)
        Me.labelloadof.TabIndex = 234
        Me.ButtonSaveOFNew.Location = New System.Drawing.Point(10, 666)
        Me.ButtonSaveOFNew.Name = "ButtonSaveOFNew"
        Me.ButtonSaveOFNew.Size = New System.Drawing.Size(210, 27)
        Me.ButtonSaveOFNew.TabIndex = 244
        Me.ButtonSaveOFNew.Text = "accept ..."
        Me.ButtonSaveOFNew.UseVisualStyleBackColor = True
        Me.Button1.Location = New System.Drawing.Point(729, 762)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(177, 23)
        Me.Button1.TabIndex = 245
        Me.Button1.Text = "Load PES 2010 dll"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button4.Location = New System.Drawing.Point(385, 782)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(176, 26)
        Me.Button4.TabIndex = 246
        Me.Button4.Text = "Save PES 2010 dll"
        Me.Button4.UseVisualStyleBackColor = True
        Me.CheckBoxEng.AutoSize = True
        Me.CheckBoxEng.Location = New System.Drawing.Point(23, 782)
        Me.CheckBoxEng.Name = "CheckBoxEng"
        Me.CheckBoxEng.Size = New System.Drawing.Size(59, 17)
        Me.CheckBoxEng.TabIndex = 233
        Me.CheckBoxEng.Text = "English"
        Me.CheckBoxEng.UseVisualStyleBackColor = True
        Me.CheckBoxGer.AutoSize = True
        Me.CheckBoxGer.Location = New System.Drawing.Point(80, 782)
        Me.CheckBoxGer.Name = "CheckBoxGer"
        Me.CheckBoxGer.Size = New System.Drawing.Size(63, 17)
        Me.CheckBoxGer.TabIndex = 234
        Me.CheckBoxGer.Text = "German"
        Me.CheckBoxGer.UseVisualStyleBackColor = True
        Me.CheckBoxFra.AutoSize = True
        Me.CheckBoxFra.Location = New System.Drawing.Point(149, 782)
        Me.CheckBoxFra.Name = "CheckBoxFra"
        Me.CheckBoxFra.Size = New System.Drawing.Size(59, 17)
        Me.CheckBoxFra.TabIndex = 235
        Me.CheckBoxFra.Text = "France"
        Me.CheckBoxFra.UseVisualStyleBackColor = True
        Me.CheckBoxIta.AutoSize = True
        Me.CheckBoxIta.Location = New System.Drawing.Point(207, 780)
        Me.CheckBoxIta.Name = "CheckBoxIta"
        Me.CheckBoxIta.Size = New System.Drawing.Size(48, 17)
        Me.CheckBoxIta.TabIndex = 236
        Me.CheckBoxIta.Text = "Italy"
        Me.CheckBoxIta.UseVisualStyleBackColor = True
        Me.CheckBoxSpa.AutoSize = True
        Me.CheckBoxSpa.Location = New System.Drawing.Point(263, 780)
        Me.CheckBoxSpa.Name = "CheckBoxSpa"
        Me.CheckBoxSpa.Size = New System.Drawing.Size(52, 17)
        Me.CheckBoxSpa.TabIndex = 237
        Me.CheckBoxSpa.Text = "Spain"
        Me.CheckBoxSpa.UseVisualStyleBackColor = True
        Me.CheckBoxPor.AutoSize = True
        Me.CheckBoxPor.Location = New System.Drawing.Point(321, 780)
        Me.CheckBoxPor.Name = "CheckBoxPor"
        Me.CheckBoxPor.Size = New System.Drawing.Size(66, 17)
        Me.CheckBoxPor.TabIndex = 238
        Me.CheckBoxPor.Text = "Portugal"
        Me.CheckBoxPor.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(916, 750)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.CheckBoxPor)
        Me.Controls.Add(Me.TextBoxHomeStadium)
        Me.Controls.Add(Me.labelBoots)
        Me.Controls.Add(Me.CheckBoxSpa)
        Me.Controls.Add(Me.comboBoxBoots)
        Me.Controls.Add(Me.CheckBoxIta)
        Me.Controls.Add(Me.CheckBoxFra)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CheckBoxGer)
        Me.Controls.Add(Me.CheckBoxEng)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonSaveOFNew)
        Me.Controls.Add(Me.comboBoxPlayerAuswahl)
        Me.Controls.Add(Me.labelloadof)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.textBoxOnlineDB)
        Me.Controls.Add(Me.labelDB)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtboxof)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.OFlabel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.txtboxpesversion)
        Me.Controls.Add(Me.listBoxPlayerList)
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.pesLabel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PES 2011 OF Editor 1.0"
        Me.tabControl.ResumeLayout(False)
        Me.tabPage5.ResumeLayout(False)
        Me.groupBoxHiddenSkills.ResumeLayout(False)
        Me.groupBoxHiddenSkills.PerformLayout()
        Me.GroupBoxPCards.ResumeLayout(False)
        Me.GroupBoxPCards.PerformLayout()
        Me.groupBoxposition.ResumeLayout(False)
        Me.groupBoxposition.PerformLayout()
        Me.groupBoxSpecial.ResumeLayout(False)
        Me.groupBoxSpecial.PerformLayout()
        Me.groupBoxAbilities.ResumeLayout(False)
        Me.groupBoxAbilities.PerformLayout()
        Me.groupBoxBasicSettings.ResumeLayout(False)
        Me.groupBoxBasicSettings.PerformLayout()
        Me.groupBoxMotion.ResumeLayout(False)
        Me.groupBoxMotion.PerformLayout()
        Me.groupBoxErweitert.ResumeLayout(False)
        Me.groupBoxErweitert.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBoxTeamInfo.ResumeLayout(False)
        Me.GroupBoxTeamInfo.PerformLayout()
        Me.groupBoxHomeStadium.ResumeLayout(False)
        Me.groupBoxHomeStadium.PerformLayout()
        Me.groupBoxRadarColor.ResumeLayout(False)
        Me.groupBoxRadarColor.PerformLayout()
        Me.GroupBoxSelectTeamLanguage.ResumeLayout(False)
        Me.GroupBoxSelectTeamLanguage.PerformLayout()
        Me.groupBoxTeamSaveOnline.ResumeLayout(False)
        Me.groupBoxTeamSaveOnline.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.groupBoxLeagues.ResumeLayout(False)
        Me.groupBoxLeagues.PerformLayout()
        Me.groupBoxStadiums.ResumeLayout(False)
        Me.groupBoxStadiums.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.groupBoxBoots.ResumeLayout(False)
        Me.groupBoxBoots.PerformLayout()
        Me.groupBoxBalls.ResumeLayout(False)
        Me.groupBoxBalls.PerformLayout()
        Me.groupBoxRelinkChant.ResumeLayout(False)
        Me.groupBoxRelinkChant.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxRelinkKits.ResumeLayout(False)
        Me.GroupBoxRelinkKits.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.groupBoxBannerRelink.ResumeLayout(False)
        Me.groupBoxBannerRelink.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
