Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private WithEvents tabControl As System.Windows.Forms.TabControl
    Private WithEvents tabPage5 As System.Windows.Forms.TabPage
    Private WithEvents groupBoxMotion As System.Windows.Forms.GroupBox
    Private WithEvents comboBoxGoalCeleb2 As System.Windows.Forms.ComboBox
    Private WithEvents comboBoxGoalCeleb1 As System.Windows.Forms.ComboBox
    Private WithEvents labelGoalCeleb1 As System.Windows.Forms.Label
    Private WithEvents labelDropKickStyle As System.Windows.Forms.Label
    Private WithEvents labelGoalCelebration2 As System.Windows.Forms.Label
    Private WithEvents labelPenaltyStyle As System.Windows.Forms.Label
    Private WithEvents labelDribbleStyle As System.Windows.Forms.Label
    Private WithEvents comboBoxDKStyle As System.Windows.Forms.ComboBox
    Private WithEvents comboBoxDribbleStyle As System.Windows.Forms.ComboBox
    Private WithEvents labelFKStyle As System.Windows.Forms.Label
    Private WithEvents comboBoxFKStyle As System.Windows.Forms.ComboBox
    Private WithEvents comboBoxPKStyle As System.Windows.Forms.ComboBox
    Private WithEvents groupBoxposition As System.Windows.Forms.GroupBox
    Private WithEvents checkBoxPosAM As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosDM As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosCF As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosSM As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosSB As System.Windows.Forms.CheckBox
    Private WithEvents labelRegPos As System.Windows.Forms.Label
    Private WithEvents comboBoxRegPosition As System.Windows.Forms.ComboBox
    Private WithEvents checkBoxPosSS As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosCM As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosCB As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosWF As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosWB As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosSW As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPosGK As System.Windows.Forms.CheckBox
    Private WithEvents groupBoxSpecial As System.Windows.Forms.GroupBox
    Private WithEvents checkBox1on1Stopper As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPenaltyStopper As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxDLineControl As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxCovering As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxSliding As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxMarking As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxOutside As System.Windows.Forms.CheckBox
    Private WithEvents checkBox1TouchPass As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPenalties As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxLongThrow As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxCentre As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxSide As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxMidleShooting As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxLines As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPostPlayer As System.Windows.Forms.CheckBox
    Private WithEvents checkBox1on1Scoring As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxScoring As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPassing As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPlaymaking As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxReaction As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxPositioning As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxTacticDribling As System.Windows.Forms.CheckBox
    Private WithEvents checkBoxDribling As System.Windows.Forms.CheckBox
    Private WithEvents groupBoxAbilities As System.Windows.Forms.GroupBox
    Private WithEvents labelTeamWork As System.Windows.Forms.Label
    Private WithEvents labelGKSkill As System.Windows.Forms.Label
    Private WithEvents labelMentality As System.Windows.Forms.Label
    Private WithEvents labelAgression As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.comboBoxFaces.Location = New System.Drawing.Point(42, 18)
        Me.comboBoxFaces.Name = "comboBoxFaces"
        Me.comboBoxFaces.Size = New System.Drawing.Size(60, 21)
        Me.comboBoxFaces.TabIndex = 230
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(220, 17)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(126, 23)
        Me.Button8.TabIndex = 231
        Me.Button8.Text = "set Face / Hair"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'lableHair
        '
        Me.lableHair.AutoSize = True
        Me.lableHair.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lableHair.Location = New System.Drawing.Point(112, 21)
        Me.lableHair.Name = "lableHair"
        Me.lableHair.Size = New System.Drawing.Size(30, 13)
        Me.lableHair.TabIndex = 232
        Me.lableHair.Text = "Hair:"
        '
        'lablefaces
        '
        Me.lablefaces.AutoSize = True
        Me.lablefaces.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lablefaces.Location = New System.Drawing.Point(6, 21)
        Me.lablefaces.Name = "lablefaces"
        Me.lablefaces.Size = New System.Drawing.Size(33, 13)
        Me.lablefaces.TabIndex = 233
        Me.lablefaces.Text = "Face:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ButtonSaveTeamOF)
        Me.TabPage2.Controls.Add(Me.GroupBoxTeamInfo)
        Me.TabPage2.Controls.Add(Me.listBoxTeamList)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(674, 635)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Teams"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ButtonSaveTeamOF
        '
        Me.ButtonSaveTeamOF.Location = New System.Drawing.Point(245, 596)
        Me.ButtonSaveTeamOF.Name = "ButtonSaveTeamOF"
        Me.ButtonSaveTeamOF.Size = New System.Drawing.Size(130, 27)
        Me.ButtonSaveTeamOF.TabIndex = 2
        Me.ButtonSaveTeamOF.Text = "save Team to OF..."
        Me.ButtonSaveTeamOF.UseVisualStyleBackColor = True
        '
        'GroupBoxTeamInfo
        '
        Me.GroupBoxTeamInfo.Controls.Add(Me.groupBoxHomeStadium)
        Me.GroupBoxTeamInfo.Controls.Add(Me.groupBoxRadarColor)
        Me.GroupBoxTeamInfo.Controls.Add(Me.labelTeamLanguage)
        Me.GroupBoxTeamInfo.Controls.Add(Me.GroupBoxSelectTeamLanguage)
        Me.GroupBoxTeamInfo.Controls.Add(Me.groupBoxTeamSaveOnline)
        Me.GroupBoxTeamInfo.Controls.Add(Me.Label6)
        Me.GroupBoxTeamInfo.Controls.Add(Me.labelTeamName)
        Me.GroupBoxTeamInfo.Controls.Add(Me.labelTeamNameShort)
        Me.GroupBoxTeamInfo.Controls.Add(Me.textBoxTeamID)
        Me.GroupBoxTeamInfo.Controls.Add(Me.labelTeamID)
        Me.GroupBoxTeamInfo.Controls.Add(Me.textBoxTeamsRename)
        Me.GroupBoxTeamInfo.Controls.Add(Me.textBoxTeamsShortRename)
        Me.GroupBoxTeamInfo.Location = New System.Drawing.Point(245, 8)
        Me.GroupBoxTeamInfo.Name = "GroupBoxTeamInfo"
        Me.GroupBoxTeamInfo.Size = New System.Drawing.Size(416, 580)
        Me.GroupBoxTeamInfo.TabIndex = 1
        Me.GroupBoxTeamInfo.TabStop = False
        Me.GroupBoxTeamInfo.Text = "Team Info"
        '
        'groupBoxHomeStadium
        '
        Me.groupBoxHomeStadium.Controls.Add(Me.Label24)
        Me.groupBoxHomeStadium.Controls.Add(Me.comboBoxHomeStadium)
        Me.groupBoxHomeStadium.Location = New System.Drawing.Point(6, 366)
        Me.groupBoxHomeStadium.Name = "groupBoxHomeStadium"
        Me.groupBoxHomeStadium.Size = New System.Drawing.Size(190, 70)
        Me.groupBoxHomeStadium.TabIndex = 8
        Me.groupBoxHomeStadium.TabStop = False
        Me.groupBoxHomeStadium.Text = "Home Stadium"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(47, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Stadium:"
        '
        'comboBoxHomeStadium
        '
        Me.comboBoxHomeStadium.FormattingEnabled = True
        Me.comboBoxHomeStadium.Location = New System.Drawing.Point(8, 36)
        Me.comboBoxHomeStadium.Name = "comboBoxHomeStadium"
        Me.comboBoxHomeStadium.Size = New System.Drawing.Size(174, 21)
        Me.comboBoxHomeStadium.TabIndex = 1
        '
        'groupBoxRadarColor
        '
        Me.groupBoxRadarColor.Controls.Add(Me.ColorHome)
        Me.groupBoxRadarColor.Controls.Add(Me.Label11)
        Me.groupBoxRadarColor.Controls.Add(Me.ColorAway)
        Me.groupBoxRadarColor.Controls.Add(Me.Label12)
        Me.groupBoxRadarColor.Controls.Add(Me.ButtonChangeColor)
        Me.groupBoxRadarColor.Location = New System.Drawing.Point(6, 250)
        Me.groupBoxRadarColor.Name = "groupBoxRadarColor"
        Me.groupBoxRadarColor.Size = New System.Drawing.Size(190, 110)
        Me.groupBoxRadarColor.TabIndex = 9
        Me.groupBoxRadarColor.TabStop = False
        Me.groupBoxRadarColor.Text = "Radar Color"
        '
        'ColorHome
        '
        Me.ColorHome.Location = New System.Drawing.Point(60, 18)
        Me.ColorHome.Name = "ColorHome"
        Me.ColorHome.Size = New System.Drawing.Size(40, 23)
        Me.ColorHome.TabIndex = 0
        Me.ColorHome.Text = ""
        Me.ColorHome.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Home:"
        '
        'ColorAway
        '
        Me.ColorAway.Location = New System.Drawing.Point(60, 47)
        Me.ColorAway.Name = "ColorAway"
        Me.ColorAway.Size = New System.Drawing.Size(40, 23)
        Me.ColorAway.TabIndex = 2
        Me.ColorAway.Text = ""
        Me.ColorAway.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 13)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Away:"
        '
        'ButtonChangeColor
        '
        Me.ButtonChangeColor.Location = New System.Drawing.Point(8, 78)
        Me.ButtonChangeColor.Name = "ButtonChangeColor"
        Me.ButtonChangeColor.Size = New System.Drawing.Size(174, 23)
        Me.ButtonChangeColor.TabIndex = 4
        Me.ButtonChangeColor.Text = "change Color..."
        Me.ButtonChangeColor.UseVisualStyleBackColor = True
        '
        'labelTeamLanguage
        '
        Me.labelTeamLanguage.AutoSize = True
        Me.labelTeamLanguage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTeamLanguage.Location = New System.Drawing.Point(6, 228)
        Me.labelTeamLanguage.Name = "labelTeamLanguage"
        Me.labelTeamLanguage.Size = New System.Drawing.Size(170, 13)
        Me.labelTeamLanguage.TabIndex = 10
        Me.labelTeamLanguage.Text = "Team names of the OF language"
        '
        'GroupBoxSelectTeamLanguage
        '
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.CheckBoxSaveAll)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.ButtonRefreshTeams)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectPortugal)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectSpain)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectItaly)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectGerman)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectFrance)
        Me.GroupBoxSelectTeamLanguage.Controls.Add(Me.checkBoxSelectEnglish)
        Me.GroupBoxSelectTeamLanguage.Location = New System.Drawing.Point(6, 20)
        Me.GroupBoxSelectTeamLanguage.Name = "GroupBoxSelectTeamLanguage"
        Me.GroupBoxSelectTeamLanguage.Size = New System.Drawing.Size(190, 200)
        Me.GroupBoxSelectTeamLanguage.TabIndex = 11
        Me.GroupBoxSelectTeamLanguage.TabStop = False
        Me.GroupBoxSelectTeamLanguage.Text = "Team Language"
        '
        'CheckBoxSaveAll
        '
        Me.CheckBoxSaveAll.AutoSize = True
        Me.CheckBoxSaveAll.Location = New System.Drawing.Point(8, 168)
        Me.CheckBoxSaveAll.Name = "CheckBoxSaveAll"
        Me.CheckBoxSaveAll.Size = New System.Drawing.Size(62, 17)
        Me.CheckBoxSaveAll.TabIndex = 6
        Me.CheckBoxSaveAll.Text = "Save all"
        Me.CheckBoxSaveAll.UseVisualStyleBackColor = True
        '
        'ButtonRefreshTeams
        '
        Me.ButtonRefreshTeams.Location = New System.Drawing.Point(100, 164)
        Me.ButtonRefreshTeams.Name = "ButtonRefreshTeams"
        Me.ButtonRefreshTeams.Size = New System.Drawing.Size(82, 23)
        Me.ButtonRefreshTeams.TabIndex = 7
        Me.ButtonRefreshTeams.Text = "Refresh"
        Me.ButtonRefreshTeams.UseVisualStyleBackColor = True
        '
        'checkBoxSelectPortugal
        '
        Me.checkBoxSelectPortugal.AutoSize = True
        Me.checkBoxSelectPortugal.Location = New System.Drawing.Point(8, 135)
        Me.checkBoxSelectPortugal.Name = "checkBoxSelectPortugal"
        Me.checkBoxSelectPortugal.Size = New System.Drawing.Size(60, 17)
        Me.checkBoxSelectPortugal.TabIndex = 5
        Me.checkBoxSelectPortugal.Text = "Portuguese"
        Me.checkBoxSelectPortugal.UseVisualStyleBackColor = True
        '
        'checkBoxSelectSpain
        '
        Me.checkBoxSelectSpain.AutoSize = True
        Me.checkBoxSelectSpain.Location = New System.Drawing.Point(8, 112)
        Me.checkBoxSelectSpain.Name = "checkBoxSelectSpain"
        Me.checkBoxSelectSpain.Size = New System.Drawing.Size(60, 17)
        Me.checkBoxSelectSpain.TabIndex = 4
        Me.checkBoxSelectSpain.Text = "Spain"
        Me.checkBoxSelectSpain.UseVisualStyleBackColor = True
        '
        'checkBoxSelectItaly
        '
        Me.checkBoxSelectItaly.AutoSize = True
        Me.checkBoxSelectItaly.Location = New System.Drawing.Point(8, 89)
        Me.checkBoxSelectItaly.Name = "checkBoxSelectItaly"
        Me.checkBoxSelectItaly.Size = New System.Drawing.Size(60, 17)
        Me.checkBoxSelectItaly.TabIndex = 3
        Me.checkBoxSelectItaly.Text = "Italy"
        Me.checkBoxSelectItaly.UseVisualStyleBackColor = True
        '
        'checkBoxSelectGerman
        '
        Me.checkBoxSelectGerman.AutoSize = True
        Me.checkBoxSelectGerman.Location = New System.Drawing.Point(8, 66)
        Me.checkBoxSelectGerman.Name = "checkBoxSelectGerman"
        Me.checkBoxSelectGerman.Size = New System.Drawing.Size(60, 17)
        Me.checkBoxSelectGerman.TabIndex = 2
        Me.checkBoxSelectGerman.Text = "German"
        Me.checkBoxSelectGerman.UseVisualStyleBackColor = True
        '
        'checkBoxSelectFrance
        '
        Me.checkBoxSelectFrance.AutoSize = True
        Me.checkBoxSelectFrance.Location = New System.Drawing.Point(8, 43)
        Me.checkBoxSelectFrance.Name = "checkBoxSelectFrance"
        Me.checkBoxSelectFrance.Size = New System.Drawing.Size(60, 17)
        Me.checkBoxSelectFrance.TabIndex = 1
        Me.checkBoxSelectFrance.Text = "France"
        Me.checkBoxSelectFrance.UseVisualStyleBackColor = True
        '
        'checkBoxSelectEnglish
        '
        Me.checkBoxSelectEnglish.AutoSize = True
        Me.checkBoxSelectEnglish.Location = New System.Drawing.Point(8, 20)
        Me.checkBoxSelectEnglish.Name = "checkBoxSelectEnglish"
        Me.checkBoxSelectEnglish.Size = New System.Drawing.Size(60, 17)
        Me.checkBoxSelectEnglish.TabIndex = 0
        Me.checkBoxSelectEnglish.Text = "English"
        Me.checkBoxSelectEnglish.UseVisualStyleBackColor = True
        '
        'groupBoxTeamSaveOnline
        '
        Me.groupBoxTeamSaveOnline.Controls.Add(Me.ButtonSave1975)
        Me.groupBoxTeamSaveOnline.Controls.Add(Me.ButtonSave1973)
        Me.groupBoxTeamSaveOnline.Controls.Add(Me.Label13)
        Me.groupBoxTeamSaveOnline.Controls.Add(Me.ButtonSaveRadarDB)
        Me.groupBoxTeamSaveOnline.Controls.Add(Me.ButtonSaveTeamDB)
        Me.groupBoxTeamSaveOnline.Location = New System.Drawing.Point(6, 442)
        Me.groupBoxTeamSaveOnline.Name = "groupBoxTeamSaveOnline"
        Me.groupBoxTeamSaveOnline.Size = New System.Drawing.Size(190, 130)
        Me.groupBoxTeamSaveOnline.TabIndex = 12
        Me.groupBoxTeamSaveOnline.TabStop = False
        Me.groupBoxTeamSaveOnline.Text = "Save to unnamed_NNNN.bin"
        '
        'ButtonSave1975
        '
        Me.ButtonSave1975.Location = New System.Drawing.Point(98, 98)
        Me.ButtonSave1975.Name = "ButtonSave1975"
        Me.ButtonSave1975.Size = New System.Drawing.Size(84, 23)
        Me.ButtonSave1975.TabIndex = 4
        Me.ButtonSave1975.Text = "unnamed_1975"
        Me.ButtonSave1975.UseVisualStyleBackColor = True
        '
        'ButtonSave1973
        '
        Me.ButtonSave1973.Location = New System.Drawing.Point(8, 98)
        Me.ButtonSave1973.Name = "ButtonSave1973"
        Me.ButtonSave1973.Size = New System.Drawing.Size(84, 23)
        Me.ButtonSave1973.TabIndex = 3
        Me.ButtonSave1973.Text = "unnamed_1973"
        Me.ButtonSave1973.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Team, Radar, Stadium:"
        '
        'ButtonSaveRadarDB
        '
        Me.ButtonSaveRadarDB.Location = New System.Drawing.Point(8, 68)
        Me.ButtonSaveRadarDB.Name = "ButtonSaveRadarDB"
        Me.ButtonSaveRadarDB.Size = New System.Drawing.Size(174, 23)
        Me.ButtonSaveRadarDB.TabIndex = 2
        Me.ButtonSaveRadarDB.Text = "save Radar / unnamed_13"
        Me.ButtonSaveRadarDB.UseVisualStyleBackColor = True
        '
        'ButtonSaveTeamDB
        '
        Me.ButtonSaveTeamDB.Location = New System.Drawing.Point(8, 38)
        Me.ButtonSaveTeamDB.Name = "ButtonSaveTeamDB"
        Me.ButtonSaveTeamDB.Size = New System.Drawing.Size(174, 23)
        Me.ButtonSaveTeamDB.TabIndex = 1
        Me.ButtonSaveTeamDB.Text = "save Team / unnamed_11"
        Me.ButtonSaveTeamDB.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(204, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Team:"
        '
        'labelTeamName
        '
        Me.labelTeamName.AutoSize = True
        Me.labelTeamName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTeamName.Location = New System.Drawing.Point(204, 121)
        Me.labelTeamName.Name = "labelTeamName"
        Me.labelTeamName.Size = New System.Drawing.Size(38, 13)
        Me.labelTeamName.TabIndex = 3
        Me.labelTeamName.Text = "Name:"
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'labelTeamNameShort
        '
        Me.labelTeamNameShort.AutoSize = True
        Me.labelTeamNameShort.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTeamNameShort.Location = New System.Drawing.Point(204, 81)
        Me.labelTeamNameShort.Name = "labelTeamNameShort"
        Me.labelTeamNameShort.Size = New System.Drawing.Size(36, 13)
        Me.labelTeamNameShort.TabIndex = 4
    End Sub

End Class
