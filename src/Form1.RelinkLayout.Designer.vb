Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'labelTeamNameShort
        '
        Me.labelTeamNameShort.Text = "Short:"
        '
        'textBoxTeamID
        '
        Me.textBoxTeamID.Location = New System.Drawing.Point(206, 57)
        Me.textBoxTeamID.Name = "textBoxTeamID"
        Me.textBoxTeamID.Size = New System.Drawing.Size(45, 21)
        Me.textBoxTeamID.TabIndex = 223
        '
        'labelTeamID
        '
        Me.labelTeamID.AutoSize = True
        Me.labelTeamID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelTeamID.Location = New System.Drawing.Point(204, 39)
        Me.labelTeamID.Name = "labelTeamID"
        Me.labelTeamID.Size = New System.Drawing.Size(22, 13)
        Me.labelTeamID.TabIndex = 0
        Me.labelTeamID.Text = "ID:"
        '
        'textBoxTeamsRename
        '
        Me.textBoxTeamsRename.Location = New System.Drawing.Point(207, 137)
        Me.textBoxTeamsRename.Name = "textBoxTeamsRename"
        Me.textBoxTeamsRename.Size = New System.Drawing.Size(186, 21)
        Me.textBoxTeamsRename.TabIndex = 6
        '
        'textBoxTeamsShortRename
        '
        Me.textBoxTeamsShortRename.Location = New System.Drawing.Point(207, 97)
        Me.textBoxTeamsShortRename.Name = "textBoxTeamsShortRename"
        Me.textBoxTeamsShortRename.Size = New System.Drawing.Size(75, 21)
        Me.textBoxTeamsShortRename.TabIndex = 7
        '
        'listBoxTeamList
        '
        Me.listBoxTeamList.FormattingEnabled = True
        Me.listBoxTeamList.Location = New System.Drawing.Point(12, 8)
        Me.listBoxTeamList.Name = "listBoxTeamList"
        Me.listBoxTeamList.Size = New System.Drawing.Size(221, 615)
        Me.listBoxTeamList.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.groupBoxLeagues)
        Me.TabPage3.Controls.Add(Me.groupBoxStadiums)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(674, 635)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Stadium & Leagues"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'groupBoxLeagues
        '
        Me.groupBoxLeagues.Controls.Add(Me.labelLeagues3)
        Me.groupBoxLeagues.Controls.Add(Me.labelLeagues2)
        Me.groupBoxLeagues.Controls.Add(Me.labelLeagues1)
        Me.groupBoxLeagues.Controls.Add(Me.listboxLeague1)
        Me.groupBoxLeagues.Controls.Add(Me.textBoxLeagues)
        Me.groupBoxLeagues.Controls.Add(Me.listBoxLeagues)
        Me.groupBoxLeagues.Controls.Add(Me.buttonSaveLeagues)
        Me.groupBoxLeagues.Location = New System.Drawing.Point(312, 8)
        Me.groupBoxLeagues.Name = "groupBoxLeagues"
        Me.groupBoxLeagues.Size = New System.Drawing.Size(349, 611)
        Me.groupBoxLeagues.TabIndex = 6
        Me.groupBoxLeagues.TabStop = False
        Me.groupBoxLeagues.Text = "Leagues"
        '
        'labelLeagues3
        '
        Me.labelLeagues3.AutoSize = True
        Me.labelLeagues3.Location = New System.Drawing.Point(18, 317)
        Me.labelLeagues3.Name = "labelLeagues3"
        Me.labelLeagues3.Size = New System.Drawing.Size(0, 13)
        Me.labelLeagues3.TabIndex = 8
        '
        'labelLeagues2
        '
        Me.labelLeagues2.AutoSize = True
        Me.labelLeagues2.Location = New System.Drawing.Point(168, 39)
        Me.labelLeagues2.Name = "labelLeagues2"
        Me.labelLeagues2.Size = New System.Drawing.Size(100, 13)
        Me.labelLeagues2.TabIndex = 7
        Me.labelLeagues2.Text = "<default> Leagues"
        '
        'labelLeagues1
        '
        Me.labelLeagues1.AutoSize = True
        Me.labelLeagues1.Location = New System.Drawing.Point(21, 39)
        Me.labelLeagues1.Name = "labelLeagues1"
        Me.labelLeagues1.Size = New System.Drawing.Size(78, 13)
        Me.labelLeagues1.TabIndex = 6
        Me.labelLeagues1.Text = "Leagues ( OF )"
        '
        'listboxLeague1
        '
        Me.listboxLeague1.FormattingEnabled = True
        Me.listboxLeague1.Items.AddRange(New Object() {"Englische Liga", "Englischer Pokal", "Französicher Pokal", "Holländischer Pokal", "Italenische Liga", "Italenischer Pokal", "Spanische Liga", "Spanischer Pokal", "Afrika-Cup", "Amerika-Cup", "Nordamerika Pokal", "Südamerika Pokal", "Asien-Ozeanien-Cup", "Europapokal", "Internationaler Pokal", "Konami Cup", "D2 Liga"})
        Me.listboxLeague1.Location = New System.Drawing.Point(171, 67)
        Me.listboxLeague1.Name = "listboxLeague1"
        Me.listboxLeague1.Size = New System.Drawing.Size(172, 238)
        Me.listboxLeague1.TabIndex = 5
        '
        'textBoxLeagues
        '
        Me.textBoxLeagues.Location = New System.Drawing.Point(24, 347)
        Me.textBoxLeagues.Name = "textBoxLeagues"
        Me.textBoxLeagues.Size = New System.Drawing.Size(319, 21)
        Me.textBoxLeagues.TabIndex = 3
        '
        'listBoxLeagues
        '
        Me.listBoxLeagues.FormattingEnabled = True
        Me.listBoxLeagues.Location = New System.Drawing.Point(24, 67)
        Me.listBoxLeagues.Name = "listBoxLeagues"
        Me.listBoxLeagues.Size = New System.Drawing.Size(152, 238)
        Me.listBoxLeagues.TabIndex = 1
        '
        'buttonSaveLeagues
        '
        Me.buttonSaveLeagues.Location = New System.Drawing.Point(24, 570)
        Me.buttonSaveLeagues.Name = "buttonSaveLeagues"
        Me.buttonSaveLeagues.Size = New System.Drawing.Size(319, 31)
        Me.buttonSaveLeagues.TabIndex = 0
        Me.buttonSaveLeagues.Text = "accept..."
        Me.buttonSaveLeagues.UseVisualStyleBackColor = True
        '
        'groupBoxStadiums
        '
        Me.groupBoxStadiums.Controls.Add(Me.ButtonStadium)
        Me.groupBoxStadiums.Controls.Add(Me.labelstadium2)
        Me.groupBoxStadiums.Controls.Add(Me.listBoxStadium)
        Me.groupBoxStadiums.Controls.Add(Me.Panel1)
        Me.groupBoxStadiums.Controls.Add(Me.textBoxStadium)
        Me.groupBoxStadiums.Location = New System.Drawing.Point(11, 8)
        Me.groupBoxStadiums.Name = "groupBoxStadiums"
        Me.groupBoxStadiums.Size = New System.Drawing.Size(295, 611)
        Me.groupBoxStadiums.TabIndex = 5
        Me.groupBoxStadiums.TabStop = False
        Me.groupBoxStadiums.Text = "Stadiums"
        '
        'ButtonStadium
        '
        Me.ButtonStadium.Location = New System.Drawing.Point(17, 570)
        Me.ButtonStadium.Name = "ButtonStadium"
        Me.ButtonStadium.Size = New System.Drawing.Size(265, 31)
        Me.ButtonStadium.TabIndex = 2
        Me.ButtonStadium.Text = "accept..."
        Me.ButtonStadium.UseVisualStyleBackColor = True
        '
        'labelstadium2
        '
        Me.labelstadium2.AutoSize = True
        Me.labelstadium2.Location = New System.Drawing.Point(14, 317)
        Me.labelstadium2.Name = "labelstadium2"
        Me.labelstadium2.Size = New System.Drawing.Size(0, 13)
        Me.labelstadium2.TabIndex = 4
        '
        'listBoxStadium
        '
        Me.listBoxStadium.FormattingEnabled = True
        Me.listBoxStadium.Location = New System.Drawing.Point(17, 67)
        Me.listBoxStadium.Name = "listBoxStadium"
        Me.listBoxStadium.Size = New System.Drawing.Size(265, 238)
        Me.listBoxStadium.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.labelStadium)
        Me.Panel1.Location = New System.Drawing.Point(17, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(265, 34)
        Me.Panel1.TabIndex = 3
        '
        'labelStadium
        '
        Me.labelStadium.AutoSize = True
        Me.labelStadium.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelStadium.ForeColor = System.Drawing.Color.Firebrick
        Me.labelStadium.Location = New System.Drawing.Point(3, 8)
        Me.labelStadium.Name = "labelStadium"
        Me.labelStadium.Size = New System.Drawing.Size(0, 16)
        Me.labelStadium.TabIndex = 0
        '
        'textBoxStadium
        '
        Me.textBoxStadium.Location = New System.Drawing.Point(17, 347)
        Me.textBoxStadium.Name = "textBoxStadium"
        Me.textBoxStadium.Size = New System.Drawing.Size(265, 21)
        Me.textBoxStadium.TabIndex = 1
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.groupBoxBoots)
        Me.TabPage4.Controls.Add(Me.groupBoxBalls)
        Me.TabPage4.Controls.Add(Me.groupBoxRelinkChant)
        Me.TabPage4.Controls.Add(Me.GroupBoxRelinkKits)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(674, 635)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Kit´s / Chant´s / Boot´s / Ball´s Relink -> Online DB"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'groupBoxBoots
        '
        Me.groupBoxBoots.Controls.Add(Me.Label15)
        Me.groupBoxBoots.Controls.Add(Me.Label14)
        Me.groupBoxBoots.Controls.Add(Me.ButtonSaveBoots1971)
        Me.groupBoxBoots.Controls.Add(Me.ButtonSaveBoots)
        Me.groupBoxBoots.Controls.Add(Me.ButtonLoadBoots)
        Me.groupBoxBoots.Controls.Add(Me.textBoxBoots)
        Me.groupBoxBoots.Controls.Add(Me.labelBoot)
        Me.groupBoxBoots.Controls.Add(Me.listBoxBoot)
        Me.groupBoxBoots.Controls.Add(Me.labelLoadBoots)
        Me.groupBoxBoots.Location = New System.Drawing.Point(18, 299)
        Me.groupBoxBoots.Name = "groupBoxBoots"
        Me.groupBoxBoots.Size = New System.Drawing.Size(340, 321)
        Me.groupBoxBoots.TabIndex = 8
        Me.groupBoxBoots.TabStop = False
        Me.groupBoxBoots.Text = "Rename Boot´s"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Firebrick
        Me.Label15.Location = New System.Drawing.Point(248, 274)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "dt0f.img"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Firebrick
        Me.Label14.Location = New System.Drawing.Point(149, 274)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "dt04.img"
        '
        'ButtonSaveBoots1971
        '
        Me.ButtonSaveBoots1971.Location = New System.Drawing.Point(230, 287)
        Me.ButtonSaveBoots1971.Name = "ButtonSaveBoots1971"
        Me.ButtonSaveBoots1971.Size = New System.Drawing.Size(96, 24)
        Me.ButtonSaveBoots1971.TabIndex = 16
        Me.ButtonSaveBoots1971.Text = "Save 1971.bin"
        Me.ButtonSaveBoots1971.UseVisualStyleBackColor = True
        '
        'ButtonSaveBoots
        '
        Me.ButtonSaveBoots.Location = New System.Drawing.Point(128, 287)
        Me.ButtonSaveBoots.Name = "ButtonSaveBoots"
        Me.ButtonSaveBoots.Size = New System.Drawing.Size(96, 24)
        Me.ButtonSaveBoots.TabIndex = 15
        Me.ButtonSaveBoots.Text = "Save 9.bin"
        Me.ButtonSaveBoots.UseVisualStyleBackColor = True
        '
        'ButtonLoadBoots
        '
        Me.ButtonLoadBoots.Location = New System.Drawing.Point(9, 287)
        Me.ButtonLoadBoots.Name = "ButtonLoadBoots"
        Me.ButtonLoadBoots.Size = New System.Drawing.Size(85, 24)
        Me.ButtonLoadBoots.TabIndex = 14
        Me.ButtonLoadBoots.Text = "Load Boots"
        Me.ButtonLoadBoots.UseVisualStyleBackColor = True
        '
        'textBoxBoots
        '
        Me.textBoxBoots.Location = New System.Drawing.Point(9, 247)
        Me.textBoxBoots.Name = "textBoxBoots"
        Me.textBoxBoots.Size = New System.Drawing.Size(317, 21)
        Me.textBoxBoots.TabIndex = 13
        '
        'labelBoot
        '
        Me.labelBoot.AutoSize = True
        Me.labelBoot.Location = New System.Drawing.Point(6, 225)
        Me.labelBoot.Name = "labelBoot"
        Me.labelBoot.Size = New System.Drawing.Size(19, 13)
        Me.labelBoot.TabIndex = 12
        Me.labelBoot.Text = "..."
        '
        'listBoxBoot
        '
        Me.listBoxBoot.FormattingEnabled = True
        Me.listBoxBoot.Location = New System.Drawing.Point(9, 45)
        Me.listBoxBoot.Name = "listBoxBoot"
        Me.listBoxBoot.Size = New System.Drawing.Size(317, 173)
        Me.listBoxBoot.TabIndex = 9
        '
        'labelLoadBoots
        '
        Me.labelLoadBoots.AutoSize = True
        Me.labelLoadBoots.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelLoadBoots.ForeColor = System.Drawing.Color.Firebrick
        Me.labelLoadBoots.Location = New System.Drawing.Point(6, 20)
        Me.labelLoadBoots.Name = "labelLoadBoots"
        Me.labelLoadBoots.Size = New System.Drawing.Size(269, 14)
        Me.labelLoadBoots.TabIndex = 8
        Me.labelLoadBoots.Text = "FIRST: load unnamed_9.bin from dt04.img"
        '
        'groupBoxBalls
        '
        Me.groupBoxBalls.Controls.Add(Me.Label16)
        Me.groupBoxBalls.Controls.Add(Me.Label17)
        Me.groupBoxBalls.Controls.Add(Me.ButtonSaveBalls1964)
        Me.groupBoxBalls.Controls.Add(Me.textBoxBalls)
        Me.groupBoxBalls.Controls.Add(Me.labelBalls)
        Me.groupBoxBalls.Controls.Add(Me.listBoxBalls)
        Me.groupBoxBalls.Controls.Add(Me.ButtonSaveBalls)
        Me.groupBoxBalls.Controls.Add(Me.ButtonLoadBalls)
        Me.groupBoxBalls.Controls.Add(Me.labelLoadBalls)
        Me.groupBoxBalls.Location = New System.Drawing.Point(379, 299)
        Me.groupBoxBalls.Name = "groupBoxBalls"
        Me.groupBoxBalls.Size = New System.Drawing.Size(347, 321)
        Me.groupBoxBalls.TabIndex = 7
        Me.groupBoxBalls.TabStop = False
        Me.groupBoxBalls.Text = "Rename Ball´s"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Firebrick
        Me.Label16.Location = New System.Drawing.Point(257, 274)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "dt0f.img"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Firebrick
        Me.Label17.Location = New System.Drawing.Point(163, 274)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "dt04.img"
        '
        'ButtonSaveBalls1964
        '
        Me.ButtonSaveBalls1964.Location = New System.Drawing.Point(241, 287)
        Me.ButtonSaveBalls1964.Name = "ButtonSaveBalls1964"
        Me.ButtonSaveBalls1964.Size = New System.Drawing.Size(91, 24)
        Me.ButtonSaveBalls1964.TabIndex = 13
        Me.ButtonSaveBalls1964.Text = "Save 1964.bin"
        Me.ButtonSaveBalls1964.UseVisualStyleBackColor = True
        '
        'textBoxBalls
        '
        Me.textBoxBalls.Location = New System.Drawing.Point(10, 247)
        Me.textBoxBalls.Name = "textBoxBalls"
        Me.textBoxBalls.Size = New System.Drawing.Size(322, 21)
        Me.textBoxBalls.TabIndex = 12
        '
        'labelBalls
        '
        Me.labelBalls.AutoSize = True
        Me.labelBalls.Location = New System.Drawing.Point(6, 225)
        Me.labelBalls.Name = "labelBalls"
        Me.labelBalls.Size = New System.Drawing.Size(19, 13)
        Me.labelBalls.TabIndex = 11
        Me.labelBalls.Text = "..."
        '
        'listBoxBalls
        '
        Me.listBoxBalls.FormattingEnabled = True
        Me.listBoxBalls.Location = New System.Drawing.Point(10, 45)
        Me.listBoxBalls.Name = "listBoxBalls"
        Me.listBoxBalls.Size = New System.Drawing.Size(322, 173)
        Me.listBoxBalls.TabIndex = 10
        '
        'ButtonSaveBalls
        '
        Me.ButtonSaveBalls.Location = New System.Drawing.Point(146, 287)
        Me.ButtonSaveBalls.Name = "ButtonSaveBalls"
        Me.ButtonSaveBalls.Size = New System.Drawing.Size(91, 24)
        Me.ButtonSaveBalls.TabIndex = 9
        Me.ButtonSaveBalls.Text = "Save 1.bin"
        Me.ButtonSaveBalls.UseVisualStyleBackColor = True
        '
        'ButtonLoadBalls
        '
        Me.ButtonLoadBalls.Location = New System.Drawing.Point(9, 287)
        Me.ButtonLoadBalls.Name = "ButtonLoadBalls"
        Me.ButtonLoadBalls.Size = New System.Drawing.Size(100, 24)
        Me.ButtonLoadBalls.TabIndex = 8
        Me.ButtonLoadBalls.Text = "Load Balls"
        Me.ButtonLoadBalls.UseVisualStyleBackColor = True
        '
        'labelLoadBalls
        '
        Me.labelLoadBalls.AutoSize = True
        Me.labelLoadBalls.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelLoadBalls.ForeColor = System.Drawing.Color.Firebrick
        Me.labelLoadBalls.Location = New System.Drawing.Point(6, 20)
        Me.labelLoadBalls.Name = "labelLoadBalls"
        Me.labelLoadBalls.Size = New System.Drawing.Size(269, 14)
        Me.labelLoadBalls.TabIndex = 7
        Me.labelLoadBalls.Text = "FIRST: load unnamed_1.bin from dt04.img"
        '
        'groupBoxRelinkChant
        '
        Me.groupBoxRelinkChant.Controls.Add(Me.Label9)
        Me.groupBoxRelinkChant.Controls.Add(Me.Label18)
        Me.groupBoxRelinkChant.Controls.Add(Me.ButtonSaveChants1973)
        Me.groupBoxRelinkChant.Controls.Add(Me.PictureBox1)
        Me.groupBoxRelinkChant.Controls.Add(Me.ButtonRelinkSound)
        Me.groupBoxRelinkChant.Controls.Add(Me.labelLoadSound)
        Me.groupBoxRelinkChant.Location = New System.Drawing.Point(379, 22)
        Me.groupBoxRelinkChant.Name = "groupBoxRelinkChant"
        Me.groupBoxRelinkChant.Size = New System.Drawing.Size(347, 271)
        Me.groupBoxRelinkChant.TabIndex = 6
        Me.groupBoxRelinkChant.TabStop = False
        Me.groupBoxRelinkChant.Text = "Relink Chant´s from OF to Online Database"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Firebrick
        Me.Label9.Location = New System.Drawing.Point(221, 220)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "dt0f.img"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Firebrick
        Me.Label18.Location = New System.Drawing.Point(65, 220)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "dt04.img"
        '
        'ButtonSaveChants1973
        '
        Me.ButtonSaveChants1973.Location = New System.Drawing.Point(176, 237)
        Me.ButtonSaveChants1973.Name = "ButtonSaveChants1973"
        Me.ButtonSaveChants1973.Size = New System.Drawing.Size(150, 24)
        Me.ButtonSaveChants1973.TabIndex = 9
        Me.ButtonSaveChants1973.Text = "Relink / unnamed_1973.bin"
        Me.ButtonSaveChants1973.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(107, 62)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(129, 137)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'ButtonRelinkSound
        '
        Me.ButtonRelinkSound.Location = New System.Drawing.Point(20, 237)
        Me.ButtonRelinkSound.Name = "ButtonRelinkSound"
        Me.ButtonRelinkSound.Size = New System.Drawing.Size(147, 23)
        Me.ButtonRelinkSound.TabIndex = 7
        Me.ButtonRelinkSound.Text = "Relink  / unnamed_11.bin"
        Me.ButtonRelinkSound.UseVisualStyleBackColor = True
        '
        'labelLoadSound
        '
        Me.labelLoadSound.AutoSize = True
        Me.labelLoadSound.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelLoadSound.ForeColor = System.Drawing.Color.Firebrick
        Me.labelLoadSound.Location = New System.Drawing.Point(6, 20)
        Me.labelLoadSound.Name = "labelLoadSound"
        Me.labelLoadSound.Size = New System.Drawing.Size(23, 14)
        Me.labelLoadSound.TabIndex = 6
        Me.labelLoadSound.Text = "...."
        '
        'GroupBoxRelinkKits
        '
        Me.GroupBoxRelinkKits.Controls.Add(Me.Label10)
        Me.GroupBoxRelinkKits.Controls.Add(Me.ButtonRelinkKitsdt0f)
        Me.GroupBoxRelinkKits.Controls.Add(Me.PictureBox2)
        Me.GroupBoxRelinkKits.Controls.Add(Me.Label8)
        Me.GroupBoxRelinkKits.Controls.Add(Me.labelLoadKits)
        Me.GroupBoxRelinkKits.Controls.Add(Me.ButtonRelinkKits)
        Me.GroupBoxRelinkKits.Location = New System.Drawing.Point(18, 22)
        Me.GroupBoxRelinkKits.Name = "GroupBoxRelinkKits"
        Me.GroupBoxRelinkKits.Size = New System.Drawing.Size(340, 271)
        Me.GroupBoxRelinkKits.TabIndex = 5
        Me.GroupBoxRelinkKits.TabStop = False
        Me.GroupBoxRelinkKits.Text = "Relink Kits from OF to Online Database"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Firebrick
        Me.Label10.Location = New System.Drawing.Point(224, 219)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "dt0f.img"
        '
        'ButtonRelinkKitsdt0f
        '
        Me.ButtonRelinkKitsdt0f.Location = New System.Drawing.Point(176, 236)
        Me.ButtonRelinkKitsdt0f.Name = "ButtonRelinkKitsdt0f"
        Me.ButtonRelinkKitsdt0f.Size = New System.Drawing.Size(150, 24)
        Me.ButtonRelinkKitsdt0f.TabIndex = 6
        Me.ButtonRelinkKitsdt0f.Text = "Relink / unnamed_1975.bin"
        Me.ButtonRelinkKitsdt0f.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(109, 43)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(109, 176)
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Firebrick
        Me.Label8.Location = New System.Drawing.Point(46, 220)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "dt04.img"
        '
        'labelLoadKits
        '
        Me.labelLoadKits.AutoSize = True
        Me.labelLoadKits.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelLoadKits.ForeColor = System.Drawing.Color.Firebrick
        Me.labelLoadKits.Location = New System.Drawing.Point(6, 20)
        Me.labelLoadKits.Name = "labelLoadKits"
        Me.labelLoadKits.Size = New System.Drawing.Size(23, 14)
        Me.labelLoadKits.TabIndex = 2
        Me.labelLoadKits.Text = "...."
        '
        'ButtonRelinkKits
        '
        Me.ButtonRelinkKits.Location = New System.Drawing.Point(4, 237)
        Me.ButtonRelinkKits.Name = "ButtonRelinkKits"
        Me.ButtonRelinkKits.Size = New System.Drawing.Size(141, 24)
        Me.ButtonRelinkKits.TabIndex = 1
        Me.ButtonRelinkKits.Text = "Relink  / unnamed_13.bin"
        Me.ButtonRelinkKits.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.groupBoxBannerRelink)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(674, 635)
        Me.TabPage11.TabIndex = 6
        Me.TabPage11.Text = "this is for the next version"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'groupBoxBannerRelink
        '
        Me.groupBoxBannerRelink.Controls.Add(Me.Label23)
        Me.groupBoxBannerRelink.Controls.Add(Me.PictureBox6)
        Me.groupBoxBannerRelink.Controls.Add(Me.Label21)
        Me.groupBoxBannerRelink.Controls.Add(Me.ButtonSaveBanner_1973)
        Me.groupBoxBannerRelink.Controls.Add(Me.ButtonSaveBanner_11)
        Me.groupBoxBannerRelink.Controls.Add(Me.ComboBoxBannerRelink)
        Me.groupBoxBannerRelink.Controls.Add(Me.listBoxTeams2)
        Me.groupBoxBannerRelink.Location = New System.Drawing.Point(18, 8)
        Me.groupBoxBannerRelink.Name = "groupBoxBannerRelink"
        Me.groupBoxBannerRelink.Size = New System.Drawing.Size(636, 612)
        Me.groupBoxBannerRelink.TabIndex = 231
        Me.groupBoxBannerRelink.TabStop = False
        Me.groupBoxBannerRelink.Text = "Banner Relink"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(26, 17)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 13)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "Team´s from ( OF )"
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(333, 60)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(274, 511)
        Me.PictureBox6.TabIndex = 9
        Me.PictureBox6.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Firebrick
        Me.Label21.Location = New System.Drawing.Point(337, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(266, 14)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "select Banner Slot / save after every team"
        '
        'ButtonSaveBanner_1973
        '
        Me.ButtonSaveBanner_1973.Location = New System.Drawing.Point(333, 576)
        Me.ButtonSaveBanner_1973.Name = "ButtonSaveBanner_1973"
        Me.ButtonSaveBanner_1973.Size = New System.Drawing.Size(275, 28)
        Me.ButtonSaveBanner_1973.TabIndex = 4
        Me.ButtonSaveBanner_1973.Text = "Relink Banner´s unnamed_1973.bin ( dt0f.img )"
        Me.ButtonSaveBanner_1973.UseVisualStyleBackColor = True
        '
        'ButtonSaveBanner_11
        '
        Me.ButtonSaveBanner_11.Location = New System.Drawing.Point(29, 576)
        Me.ButtonSaveBanner_11.Name = "ButtonSaveBanner_11"
        Me.ButtonSaveBanner_11.Size = New System.Drawing.Size(275, 28)
        Me.ButtonSaveBanner_11.TabIndex = 3
        Me.ButtonSaveBanner_11.Text = "Relink Banner´s unnamed_11.bin ( dt04.img )"
        Me.ButtonSaveBanner_11.UseVisualStyleBackColor = True
        '
        'ComboBoxBannerRelink
        '
        Me.ComboBoxBannerRelink.FormattingEnabled = True
        Me.ComboBoxBannerRelink.Items.AddRange(New Object() {"39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150", "151", "152", "153", "154", "155", "156", "157", "158", "159", "160", "161", "162", "163", "164", "165", "166", "167", "168", "169", "170", "171", "172", "173", "174", "175", "176", "177", "178", "179", "180", "181", "182", "183", "184", "185", "186", "187", "188", "189", "190", "191", "192", "193", "194", "195", "196", "197", "198", "199", "200", "201", "202", "203", "204", "205", "206", "207", "208", "209", "210", "211", "212", "213", "214", "215", "216", "217", "218", "219", "220", "221", "222", "223", "224", "225", "226", "227", "228", "229", "230", "231", "232", "233", "234", "235", "236", "237", "238", "239", "240", "241", "242", "243", "244", "245", "246", "247", "248", "249", "250", "251", "252", "253", "254", "255"})
        Me.ComboBoxBannerRelink.Location = New System.Drawing.Point(333, 33)
        Me.ComboBoxBannerRelink.Name = "ComboBoxBannerRelink"
        Me.ComboBoxBannerRelink.Size = New System.Drawing.Size(275, 21)
        Me.ComboBoxBannerRelink.TabIndex = 2
        '
        'listBoxTeams2
        '
        Me.listBoxTeams2.FormattingEnabled = True
        Me.listBoxTeams2.Location = New System.Drawing.Point(29, 33)
        Me.listBoxTeams2.Name = "listBoxTeams2"
        Me.listBoxTeams2.Size = New System.Drawing.Size(275, 537)
        Me.listBoxTeams2.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem, Me.ImportToolStripMenuItem, Me.ToolStripSeparator2, Me.UnpackToolStripMenuItem, Me.CompressToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(178, 98)
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ExportToolStripMenuItem.Text = "Export..."
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ImportToolStripMenuItem.Text = "Import..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(174, 6)
        '
        'UnpackToolStripMenuItem
        '
        Me.UnpackToolStripMenuItem.Name = "UnpackToolStripMenuItem"
        Me.UnpackToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.UnpackToolStripMenuItem.Text = "Unpack and Export"
        '
        'CompressToolStripMenuItem
        '
        Me.CompressToolStripMenuItem.Name = "CompressToolStripMenuItem"
        Me.CompressToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.CompressToolStripMenuItem.Text = "Compress and Import"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(892, 830)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(68, 43)
        Me.ListBox1.TabIndex = 234
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(894, 879)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(67, 23)
        Me.Button10.TabIndex = 233
        Me.Button10.Text = "Button10"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TextBoxHomeStadium
        '
        Me.TextBoxHomeStadium.Location = New System.Drawing.Point(568, 788)
        Me.TextBoxHomeStadium.Name = "TextBoxHomeStadium"
        Me.TextBoxHomeStadium.Size = New System.Drawing.Size(110, 21)
        Me.TextBoxHomeStadium.TabIndex = 233
        '
        'CheckBoxBannerRelink4
        '
        Me.CheckBoxBannerRelink4.AutoSize = True
        Me.CheckBoxBannerRelink4.Location = New System.Drawing.Point(298, 127)
        Me.CheckBoxBannerRelink4.Name = "CheckBoxBannerRelink4"
        Me.CheckBoxBannerRelink4.Size = New System.Drawing.Size(145, 17)
        Me.CheckBoxBannerRelink4.TabIndex = 6
        Me.CheckBoxBannerRelink4.Text = "CheckBoxBannerRelink4"
        Me.CheckBoxBannerRelink4.UseVisualStyleBackColor = True
        '
        'CheckBoxBannerRelink18
        '
        Me.CheckBoxBannerRelink18.AutoSize = True
        Me.CheckBoxBannerRelink18.Location = New System.Drawing.Point(145, 127)
        Me.CheckBoxBannerRelink18.Name = "CheckBoxBannerRelink18"
        Me.CheckBoxBannerRelink18.Size = New System.Drawing.Size(151, 17)
        Me.CheckBoxBannerRelink18.TabIndex = 5
        Me.CheckBoxBannerRelink18.Text = "CheckBoxBannerRelink18"
        Me.CheckBoxBannerRelink18.UseVisualStyleBackColor = True
        '
        'labelBoots
        '
        Me.labelBoots.AutoSize = True
        Me.labelBoots.Enabled = False
        Me.labelBoots.Location = New System.Drawing.Point(613, 772)
        Me.labelBoots.Name = "labelBoots"
        Me.labelBoots.Size = New System.Drawing.Size(65, 13)
        Me.labelBoots.TabIndex = 231
        Me.labelBoots.Text = "Relink Boots"
        '
        'comboBoxBoots
        '
        Me.comboBoxBoots.Enabled = False
        Me.comboBoxBoots.FormattingEnabled = True
        Me.comboBoxBoots.Items.AddRange(New Object() {"Adidas Predator", "Adidas Adipur", "Adidas F50", "Nike Mercurial Vapor", "Nike 2", "Nike 3", "Nike 4", "Black Standard", "White Standard", "Red Standard", "Yellow/Gold Standard", "Black-Red Adidas Predator ", "Puma 1", "Puma 2"})
        Me.comboBoxBoots.Location = New System.Drawing.Point(687, 778)
        Me.comboBoxBoots.Name = "comboBoxBoots"
        Me.comboBoxBoots.Size = New System.Drawing.Size(107, 21)
        Me.comboBoxBoots.TabIndex = 230
        '
        'ListBoxLoadChants
        '
        Me.ListBoxLoadChants.FormattingEnabled = True
        Me.ListBoxLoadChants.Location = New System.Drawing.Point(593, 114)
        Me.ListBoxLoadChants.Name = "ListBoxLoadChants"
        Me.ListBoxLoadChants.Size = New System.Drawing.Size(160, 30)
        Me.ListBoxLoadChants.TabIndex = 8
        '
        'ButtonSavePlayerOF
        '
        Me.ButtonSavePlayerOF.Location = New System.Drawing.Point(753, 36)
        Me.ButtonSavePlayerOF.Name = "ButtonSavePlayerOF"
        Me.ButtonSavePlayerOF.Size = New System.Drawing.Size(96, 24)
        Me.ButtonSavePlayerOF.TabIndex = 230
        Me.ButtonSavePlayerOF.Text = "Save Player Data ( OF ) alt"
        Me.ButtonSavePlayerOF.UseVisualStyleBackColor = True
        '
        'ButtonSavePlayerOnlineDB
        '
        Me.ButtonSavePlayerOnlineDB.Location = New System.Drawing.Point(297, 76)
        Me.ButtonSavePlayerOnlineDB.Name = "ButtonSavePlayerOnlineDB"
        Me.ButtonSavePlayerOnlineDB.Size = New System.Drawing.Size(117, 25)
        Me.ButtonSavePlayerOnlineDB.TabIndex = 227
        Me.ButtonSavePlayerOnlineDB.Text = "accept Player Data"
        Me.ButtonSavePlayerOnlineDB.UseVisualStyleBackColor = True
        '
        'ButtonLoadRadarunnamed_13
        '
        Me.ButtonLoadRadarunnamed_13.Location = New System.Drawing.Point(649, 82)
        Me.ButtonLoadRadarunnamed_13.Name = "ButtonLoadRadarunnamed_13"
        Me.ButtonLoadRadarunnamed_13.Size = New System.Drawing.Size(187, 21)
        Me.ButtonLoadRadarunnamed_13.TabIndex = 223
        Me.ButtonLoadRadarunnamed_13.Text = "load Radar / unnamed_13"
        Me.ButtonLoadRadarunnamed_13.UseVisualStyleBackColor = True
        '
        'loadTeamsButton
        '
        Me.loadTeamsButton.Location = New System.Drawing.Point(456, 82)
        Me.loadTeamsButton.Name = "loadTeamsButton"
        Me.loadTeamsButton.Size = New System.Drawing.Size(187, 21)
        Me.loadTeamsButton.TabIndex = 2
        Me.loadTeamsButton.Text = "load Teams / unnamed_11"
        Me.loadTeamsButton.UseVisualStyleBackColor = True
        '
        'listBoxSortetAlphaPlayer
        '
        Me.listBoxSortetAlphaPlayer.FormattingEnabled = True
        Me.listBoxSortetAlphaPlayer.Location = New System.Drawing.Point(559, 61)
        Me.listBoxSortetAlphaPlayer.Name = "listBoxSortetAlphaPlayer"
        Me.listBoxSortetAlphaPlayer.Size = New System.Drawing.Size(132, 17)
        Me.listBoxSortetAlphaPlayer.TabIndex = 229
        '
        'listBoxFaces
        '
        Me.listBoxFaces.FormattingEnabled = True
        Me.listBoxFaces.Location = New System.Drawing.Point(458, 13)
        Me.listBoxFaces.Name = "listBoxFaces"
        Me.listBoxFaces.Size = New System.Drawing.Size(115, 17)
        Me.listBoxFaces.TabIndex = 230
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(6, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 22)
        Me.Button3.TabIndex = 229
        Me.Button3.Text = "search Player"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'searchPlayer
        '
        Me.searchPlayer.Location = New System.Drawing.Point(103, 13)
        Me.searchPlayer.Name = "searchPlayer"
        Me.searchPlayer.Size = New System.Drawing.Size(101, 21)
        Me.searchPlayer.TabIndex = 228
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(52, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(23, 21)
        Me.TextBox1.TabIndex = 21
        '
        'listBoxPlayerList
        '
        Me.listBoxPlayerList.FormattingEnabled = True
        Me.listBoxPlayerList.Location = New System.Drawing.Point(10, 95)
        Me.listBoxPlayerList.Name = "listBoxPlayerList"
        Me.listBoxPlayerList.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.listBoxPlayerList.Size = New System.Drawing.Size(210, 563)
        Me.listBoxPlayerList.TabIndex = 18
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ReadMeToolStripMenuItem, Me.BannerRelinkTutorialToolStripMenuItem, Me.ZLiBRegToolStripMenuItem, Me.HelpToolStripMenuItem, Me.SaveToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(916, 24)
        Me.MenuStrip1.TabIndex = 19
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OFLadenToolStripMenuItem, Me.OpenOFToolStripMenuItem, Me.SaveOFToolStripMenuItem, Me.OFLadenNEWToolStripMenuItem, Me.PES2010OnlineDBSaveToolStripMenuItem, Me.ToolStripSeparator4, Me.CloseToolStripMenuItem})
        Me.DateiToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'OFLadenToolStripMenuItem
        '
        Me.OFLadenToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OFLadenToolStripMenuItem.Image = CType(resources.GetObject("OFLadenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OFLadenToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OFLadenToolStripMenuItem.Name = "OFLadenToolStripMenuItem"
        Me.OFLadenToolStripMenuItem.Size = New System.Drawing.Size(235, 38)
        Me.OFLadenToolStripMenuItem.Text = "Open OF...alt"
        Me.OFLadenToolStripMenuItem.Visible = False
        '
        'OpenOFToolStripMenuItem
        '
        Me.OpenOFToolStripMenuItem.Image = CType(resources.GetObject("OpenOFToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenOFToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenOFToolStripMenuItem.Name = "OpenOFToolStripMenuItem"
        Me.OpenOFToolStripMenuItem.Size = New System.Drawing.Size(235, 38)
        Me.OpenOFToolStripMenuItem.Text = "Open OF..."
        '
        'SaveOFToolStripMenuItem
        '
        Me.SaveOFToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveOFToolStripMenuItem.Image = CType(resources.GetObject("SaveOFToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveOFToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveOFToolStripMenuItem.Name = "SaveOFToolStripMenuItem"
        Me.SaveOFToolStripMenuItem.Size = New System.Drawing.Size(235, 38)
        Me.SaveOFToolStripMenuItem.Text = "Save OF..."
        '
        'OFLadenNEWToolStripMenuItem
        '
        Me.OFLadenNEWToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem1})
        Me.OFLadenNEWToolStripMenuItem.Enabled = False
        Me.OFLadenNEWToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OFLadenNEWToolStripMenuItem.Image = CType(resources.GetObject("OFLadenNEWToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OFLadenNEWToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OFLadenNEWToolStripMenuItem.Name = "OFLadenNEWToolStripMenuItem"
        Me.OFLadenNEWToolStripMenuItem.Size = New System.Drawing.Size(235, 38)
        Me.OFLadenNEWToolStripMenuItem.Text = "PES 2010 Online Database"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(132, 38)
        Me.OpenToolStripMenuItem.Text = "Open..."
        '
        'SaveToolStripMenuItem1
        '
        Me.SaveToolStripMenuItem1.Image = CType(resources.GetObject("SaveToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1"
        Me.SaveToolStripMenuItem1.Size = New System.Drawing.Size(132, 38)
        Me.SaveToolStripMenuItem1.Text = "Save..."
        '
        'PES2010OnlineDBSaveToolStripMenuItem
        '
        Me.PES2010OnlineDBSaveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem1, Me.SaveToolStripMenuItem2})
        Me.PES2010OnlineDBSaveToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PES2010OnlineDBSaveToolStripMenuItem.Image = CType(resources.GetObject("PES2010OnlineDBSaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PES2010OnlineDBSaveToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PES2010OnlineDBSaveToolStripMenuItem.Name = "PES2010OnlineDBSaveToolStripMenuItem"
        Me.PES2010OnlineDBSaveToolStripMenuItem.Size = New System.Drawing.Size(235, 38)
        Me.PES2010OnlineDBSaveToolStripMenuItem.Text = "PES 2011 EXE"
        '
        'OpenToolStripMenuItem1
        '
        Me.OpenToolStripMenuItem1.Image = CType(resources.GetObject("OpenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenToolStripMenuItem1.Name = "OpenToolStripMenuItem1"
        Me.OpenToolStripMenuItem1.Size = New System.Drawing.Size(132, 38)
        Me.OpenToolStripMenuItem1.Text = "Open..."
        '
        'SaveToolStripMenuItem2
        '
        Me.SaveToolStripMenuItem2.Image = CType(resources.GetObject("SaveToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripMenuItem2.Name = "SaveToolStripMenuItem2"
        Me.SaveToolStripMenuItem2.Size = New System.Drawing.Size(132, 38)
        Me.SaveToolStripMenuItem2.Text = "Save..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(232, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(235, 38)
        Me.CloseToolStripMenuItem.Text = "Close..."
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToCSVToolStripMenuItem, Me.ExportTeamsToCSVToolStripMenuItem, Me.ExportStadiumToCSVToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'ExportToCSVToolStripMenuItem
        '
        Me.ExportToCSVToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportToCSVToolStripMenuItem.Image = CType(resources.GetObject("ExportToCSVToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportToCSVToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExportToCSVToolStripMenuItem.Name = "ExportToCSVToolStripMenuItem"
        Me.ExportToCSVToolStripMenuItem.Size = New System.Drawing.Size(216, 38)
        Me.ExportToCSVToolStripMenuItem.Text = "Export Player to CSV"
        '
        'ExportTeamsToCSVToolStripMenuItem
        '
        Me.ExportTeamsToCSVToolStripMenuItem.Image = CType(resources.GetObject("ExportTeamsToCSVToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportTeamsToCSVToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExportTeamsToCSVToolStripMenuItem.Name = "ExportTeamsToCSVToolStripMenuItem"
    End Sub
End Class
