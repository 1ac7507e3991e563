Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.checkBoxSuperSub.UseVisualStyleBackColor = True
        '
        'checkBoxScooping
        '
        Me.checkBoxScooping.AutoSize = True
        Me.checkBoxScooping.Location = New System.Drawing.Point(10, 342)
        Me.checkBoxScooping.Name = "checkBoxScooping"
        Me.checkBoxScooping.Size = New System.Drawing.Size(99, 17)
        Me.checkBoxScooping.TabIndex = 30
        Me.checkBoxScooping.Text = "S20 - Scooping"
        Me.checkBoxScooping.UseVisualStyleBackColor = True
        '
        'checkBoxScissorsDribble
        '
        Me.checkBoxScissorsDribble.AutoSize = True
        Me.checkBoxScissorsDribble.Location = New System.Drawing.Point(10, 325)
        Me.checkBoxScissorsDribble.Name = "checkBoxScissorsDribble"
        Me.checkBoxScissorsDribble.Size = New System.Drawing.Size(118, 17)
        Me.checkBoxScissorsDribble.TabIndex = 29
        Me.checkBoxScissorsDribble.Text = "S19 - Quick Dribble"
        Me.checkBoxScissorsDribble.UseVisualStyleBackColor = True
        '
        'checkBoxCrossOverTurn
        '
        Me.checkBoxCrossOverTurn.AutoSize = True
        Me.checkBoxCrossOverTurn.Location = New System.Drawing.Point(10, 308)
        Me.checkBoxCrossOverTurn.Name = "checkBoxCrossOverTurn"
        Me.checkBoxCrossOverTurn.Size = New System.Drawing.Size(105, 17)
        Me.checkBoxCrossOverTurn.TabIndex = 28
        Me.checkBoxCrossOverTurn.Text = "S18 - Cross Turn"
        Me.checkBoxCrossOverTurn.UseVisualStyleBackColor = True
        '
        'checkBoxElastico
        '
        Me.checkBoxElastico.AutoSize = True
        Me.checkBoxElastico.Location = New System.Drawing.Point(10, 291)
        Me.checkBoxElastico.Name = "checkBoxElastico"
        Me.checkBoxElastico.Size = New System.Drawing.Size(91, 17)
        Me.checkBoxElastico.TabIndex = 27
        Me.checkBoxElastico.Text = "S17 - Elastico"
        Me.checkBoxElastico.UseVisualStyleBackColor = True
        '
        'checkBoxFootRoulette
        '
        Me.checkBoxFootRoulette.AutoSize = True
        Me.checkBoxFootRoulette.Location = New System.Drawing.Point(10, 274)
        Me.checkBoxFootRoulette.Name = "checkBoxFootRoulette"
        Me.checkBoxFootRoulette.Size = New System.Drawing.Size(112, 17)
        Me.checkBoxFootRoulette.TabIndex = 26
        Me.checkBoxFootRoulette.Text = "S16 - One Foot R."
        Me.checkBoxFootRoulette.UseVisualStyleBackColor = True
        '
        'checkBoxMRoulette
        '
        Me.checkBoxMRoulette.AutoSize = True
        Me.checkBoxMRoulette.Location = New System.Drawing.Point(10, 257)
        Me.checkBoxMRoulette.Name = "checkBoxMRoulette"
        Me.checkBoxMRoulette.Size = New System.Drawing.Size(118, 17)
        Me.checkBoxMRoulette.TabIndex = 25
        Me.checkBoxMRoulette.Text = "S15 - Mar. Roulette"
        Me.checkBoxMRoulette.UseVisualStyleBackColor = True
        '
        'checkBoxQuickTurn
        '
        Me.checkBoxQuickTurn.AutoSize = True
        Me.checkBoxQuickTurn.Location = New System.Drawing.Point(10, 240)
        Me.checkBoxQuickTurn.Name = "checkBoxQuickTurn"
        Me.checkBoxQuickTurn.Size = New System.Drawing.Size(107, 17)
        Me.checkBoxQuickTurn.TabIndex = 24
        Me.checkBoxQuickTurn.Text = "S14 - Quick Turn"
        Me.checkBoxQuickTurn.UseVisualStyleBackColor = True
        '
        'checkBox1on1Stopper
        '
        Me.checkBox1on1Stopper.AutoSize = True
        Me.checkBox1on1Stopper.Location = New System.Drawing.Point(10, 206)
        Me.checkBox1on1Stopper.Name = "checkBox1on1Stopper"
        Me.checkBox1on1Stopper.Size = New System.Drawing.Size(121, 17)
        Me.checkBox1on1Stopper.TabIndex = 22
        Me.checkBox1on1Stopper.Text = "S12 - 1 on 1 Keeper"
        Me.checkBox1on1Stopper.UseVisualStyleBackColor = True
        '
        'checkBoxPenaltyStopper
        '
        Me.checkBoxPenaltyStopper.AutoSize = True
        Me.checkBoxPenaltyStopper.Location = New System.Drawing.Point(10, 189)
        Me.checkBoxPenaltyStopper.Name = "checkBoxPenaltyStopper"
        Me.checkBoxPenaltyStopper.Size = New System.Drawing.Size(120, 17)
        Me.checkBoxPenaltyStopper.TabIndex = 21
        Me.checkBoxPenaltyStopper.Text = "S11 - Penalty Saver"
        Me.checkBoxPenaltyStopper.UseVisualStyleBackColor = True
        '
        'checkBoxDLineControl
        '
        Me.checkBoxDLineControl.AutoSize = True
        Me.checkBoxDLineControl.Location = New System.Drawing.Point(10, 172)
        Me.checkBoxDLineControl.Name = "checkBoxDLineControl"
        Me.checkBoxDLineControl.Size = New System.Drawing.Size(104, 17)
        Me.checkBoxDLineControl.TabIndex = 20
        Me.checkBoxDLineControl.Text = "S10 - DF Leader"
        Me.checkBoxDLineControl.UseVisualStyleBackColor = True
        '
        'checkBoxCovering
        '
        Me.checkBoxCovering.AutoSize = True
        Me.checkBoxCovering.Location = New System.Drawing.Point(10, 155)
        Me.checkBoxCovering.Name = "checkBoxCovering"
        Me.checkBoxCovering.Size = New System.Drawing.Size(96, 17)
        Me.checkBoxCovering.TabIndex = 19
        Me.checkBoxCovering.Text = "S09 - Covering"
        Me.checkBoxCovering.UseVisualStyleBackColor = True
        '
        'checkBoxSliding
        '
        Me.checkBoxSliding.AutoSize = True
        Me.checkBoxSliding.Location = New System.Drawing.Point(10, 138)
        Me.checkBoxSliding.Name = "checkBoxSliding"
        Me.checkBoxSliding.Size = New System.Drawing.Size(113, 17)
        Me.checkBoxSliding.TabIndex = 18
        Me.checkBoxSliding.Text = "S08 - Slide Tackle"
        Me.checkBoxSliding.UseVisualStyleBackColor = True
        '
        'checkBoxMarking
        '
        Me.checkBoxMarking.AutoSize = True
        Me.checkBoxMarking.Location = New System.Drawing.Point(10, 121)
        Me.checkBoxMarking.Name = "checkBoxMarking"
        Me.checkBoxMarking.Size = New System.Drawing.Size(116, 17)
        Me.checkBoxMarking.TabIndex = 17
        Me.checkBoxMarking.Text = "S07 - Man Marking"
        Me.checkBoxMarking.UseVisualStyleBackColor = True
        '
        'checkBoxOutside
        '
        Me.checkBoxOutside.AutoSize = True
        Me.checkBoxOutside.Location = New System.Drawing.Point(10, 104)
        Me.checkBoxOutside.Name = "checkBoxOutside"
        Me.checkBoxOutside.Size = New System.Drawing.Size(121, 17)
        Me.checkBoxOutside.TabIndex = 16
        Me.checkBoxOutside.Text = "S06 - Outside Curve"
        Me.checkBoxOutside.UseVisualStyleBackColor = True
        '
        'checkBox1TouchPass
        '
        Me.checkBox1TouchPass.AutoSize = True
        Me.checkBox1TouchPass.Location = New System.Drawing.Point(10, 87)
        Me.checkBox1TouchPass.Name = "checkBox1TouchPass"
        Me.checkBox1TouchPass.Size = New System.Drawing.Size(117, 17)
        Me.checkBox1TouchPass.TabIndex = 15
        Me.checkBox1TouchPass.Text = "S05 - 1-Touch Play"
        Me.checkBox1TouchPass.UseVisualStyleBackColor = True
        '
        'checkBoxPenalties
        '
        Me.checkBoxPenalties.AutoSize = True
        Me.checkBoxPenalties.Location = New System.Drawing.Point(10, 70)
        Me.checkBoxPenalties.Name = "checkBoxPenalties"
        Me.checkBoxPenalties.Size = New System.Drawing.Size(99, 17)
        Me.checkBoxPenalties.TabIndex = 14
        Me.checkBoxPenalties.Text = "S04 - PK Taker"
        Me.checkBoxPenalties.UseVisualStyleBackColor = True
        '
        'checkBoxLongThrow
        '
        Me.checkBoxLongThrow.AutoSize = True
        Me.checkBoxLongThrow.Location = New System.Drawing.Point(10, 223)
        Me.checkBoxLongThrow.Name = "checkBoxLongThrow"
        Me.checkBoxLongThrow.Size = New System.Drawing.Size(111, 17)
        Me.checkBoxLongThrow.TabIndex = 23
        Me.checkBoxLongThrow.Text = "S13 - Long Throw"
        Me.checkBoxLongThrow.UseVisualStyleBackColor = True
        '
        'checkBox1on1Scoring
        '
        Me.checkBox1on1Scoring.AutoSize = True
        Me.checkBox1on1Scoring.Location = New System.Drawing.Point(10, 53)
        Me.checkBox1on1Scoring.Name = "checkBox1on1Scoring"
        Me.checkBox1on1Scoring.Size = New System.Drawing.Size(123, 17)
        Me.checkBox1on1Scoring.TabIndex = 7
        Me.checkBox1on1Scoring.Text = "S03 - 1 on 1 Scoring"
        Me.checkBox1on1Scoring.UseVisualStyleBackColor = True
        '
        'checkBoxPassing
        '
        Me.checkBoxPassing.AutoSize = True
        Me.checkBoxPassing.Location = New System.Drawing.Point(10, 36)
        Me.checkBoxPassing.Name = "checkBoxPassing"
        Me.checkBoxPassing.Size = New System.Drawing.Size(91, 17)
        Me.checkBoxPassing.TabIndex = 5
        Me.checkBoxPassing.Text = "S02 - Passing"
        Me.checkBoxPassing.UseVisualStyleBackColor = True
        '
        'checkBoxReaction
        '
        Me.checkBoxReaction.AutoSize = True
        Me.checkBoxReaction.Location = New System.Drawing.Point(10, 19)
        Me.checkBoxReaction.Name = "checkBoxReaction"
        Me.checkBoxReaction.Size = New System.Drawing.Size(97, 17)
        Me.checkBoxReaction.TabIndex = 3
        Me.checkBoxReaction.Text = "S01 - Reaction"
        Me.checkBoxReaction.UseVisualStyleBackColor = True
        '
        'groupBoxAbilities
        '
        Me.groupBoxAbilities.Controls.Add(Me.labelTeamWork)
        Me.groupBoxAbilities.Controls.Add(Me.labelGKSkill)
        Me.groupBoxAbilities.Controls.Add(Me.labelMentality)
        Me.groupBoxAbilities.Controls.Add(Me.labelAgression)
        Me.groupBoxAbilities.Controls.Add(Me.labelTechnique)
        Me.groupBoxAbilities.Controls.Add(Me.labelJump)
        Me.groupBoxAbilities.Controls.Add(Me.labelHeading)
        Me.groupBoxAbilities.Controls.Add(Me.labelCurlingSwerve)
        Me.groupBoxAbilities.Controls.Add(Me.labelFreeKickAcc)
        Me.groupBoxAbilities.Controls.Add(Me.labelShotTech)
        Me.groupBoxAbilities.Controls.Add(Me.labelShotPower)
        Me.groupBoxAbilities.Controls.Add(Me.labelShotAcc)
        Me.groupBoxAbilities.Controls.Add(Me.labelLongPassSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.labelLongPassAcc)
        Me.groupBoxAbilities.Controls.Add(Me.labelShortPassSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.labelShortPassAcc)
        Me.groupBoxAbilities.Controls.Add(Me.labelDribleSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.labelDribleAcc)
        Me.groupBoxAbilities.Controls.Add(Me.labelAgility)
        Me.groupBoxAbilities.Controls.Add(Me.labelResponse)
        Me.groupBoxAbilities.Controls.Add(Me.labelAcceleration)
        Me.groupBoxAbilities.Controls.Add(Me.labelSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.labelStamina)
        Me.groupBoxAbilities.Controls.Add(Me.labelBalance)
        Me.groupBoxAbilities.Controls.Add(Me.labelDefence)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxTeamWork)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxGKSkill)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxMentality)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxAgression)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxTechnique)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxJump)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxHeading)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxSwerveCurving)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxFKAcc)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxShotTech)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxShotPwr)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxShotAcc)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxLongPassSpd)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxLongPassAcc)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxShortPassSpd)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxShortPassAcc)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxDribleSpd)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxDribleAcc)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxAgility)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxResponse)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxAcc)
        Me.groupBoxAbilities.Controls.Add(Me.labelAttack)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxSpeed)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxStamina)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxBalance)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxDefence)
        Me.groupBoxAbilities.Controls.Add(Me.textBoxAttack)
        Me.groupBoxAbilities.Location = New System.Drawing.Point(211, 7)
        Me.groupBoxAbilities.Name = "groupBoxAbilities"
        Me.groupBoxAbilities.Size = New System.Drawing.Size(151, 566)
        Me.groupBoxAbilities.TabIndex = 5
        Me.groupBoxAbilities.TabStop = False
        Me.groupBoxAbilities.Text = "1-99 Abilities"
        '
        'labelTeamWork
        '
        Me.labelTeamWork.AutoSize = True
        Me.labelTeamWork.Location = New System.Drawing.Point(47, 530)
        Me.labelTeamWork.Name = "labelTeamWork"
        Me.labelTeamWork.Size = New System.Drawing.Size(61, 13)
        Me.labelTeamWork.TabIndex = 51
        Me.labelTeamWork.Text = "Team Work"
        '
        'labelGKSkill
        '
        Me.labelGKSkill.AutoSize = True
        Me.labelGKSkill.Location = New System.Drawing.Point(21, 510)
        Me.labelGKSkill.Name = "labelGKSkill"
        Me.labelGKSkill.Size = New System.Drawing.Size(86, 13)
        Me.labelGKSkill.TabIndex = 50
        Me.labelGKSkill.Text = "Goalkeeper Skills"
        '
        'labelMentality
        '
        Me.labelMentality.AutoSize = True
        Me.labelMentality.Location = New System.Drawing.Point(61, 490)
        Me.labelMentality.Name = "labelMentality"
        Me.labelMentality.Size = New System.Drawing.Size(51, 13)
        Me.labelMentality.TabIndex = 49
        Me.labelMentality.Text = "Mentality"
        '
        'labelAgression
        '
        Me.labelAgression.AutoSize = True
        Me.labelAgression.Location = New System.Drawing.Point(51, 470)
        Me.labelAgression.Name = "labelAgression"
        Me.labelAgression.Size = New System.Drawing.Size(60, 13)
        Me.labelAgression.TabIndex = 48
        Me.labelAgression.Text = "Aggression"
        '
        'labelTechnique
        '
        Me.labelTechnique.AutoSize = True
        Me.labelTechnique.Location = New System.Drawing.Point(52, 450)
        Me.labelTechnique.Name = "labelTechnique"
        Me.labelTechnique.Size = New System.Drawing.Size(56, 13)
        Me.labelTechnique.TabIndex = 47
        Me.labelTechnique.Text = "Technique"
        '
        'labelJump
        '
        Me.labelJump.AutoSize = True
        Me.labelJump.Location = New System.Drawing.Point(78, 430)
        Me.labelJump.Name = "labelJump"
        Me.labelJump.Size = New System.Drawing.Size(32, 13)
        Me.labelJump.TabIndex = 46
        Me.labelJump.Text = "Jump"
        '
        'labelHeading
        '
        Me.labelHeading.AutoSize = True
        Me.labelHeading.Location = New System.Drawing.Point(63, 410)
        Me.labelHeading.Name = "labelHeading"
        Me.labelHeading.Size = New System.Drawing.Size(46, 13)
        Me.labelHeading.TabIndex = 45
        Me.labelHeading.Text = "Heading"
        '
        'labelCurlingSwerve
        '
        Me.labelCurlingSwerve.AutoSize = True
        Me.labelCurlingSwerve.Location = New System.Drawing.Point(20, 390)
        Me.labelCurlingSwerve.Name = "labelCurlingSwerve"
        Me.labelCurlingSwerve.Size = New System.Drawing.Size(90, 13)
        Me.labelCurlingSwerve.TabIndex = 44
        Me.labelCurlingSwerve.Text = "Curving / Swerve"
        '
        'labelFreeKickAcc
        '
        Me.labelFreeKickAcc.AutoSize = True
        Me.labelFreeKickAcc.Location = New System.Drawing.Point(10, 370)
        Me.labelFreeKickAcc.Name = "labelFreeKickAcc"
        Me.labelFreeKickAcc.Size = New System.Drawing.Size(97, 13)
        Me.labelFreeKickAcc.TabIndex = 43
        Me.labelFreeKickAcc.Text = "Free Kick Accuracy"
        '
        'labelShotTech
        '
        Me.labelShotTech.AutoSize = True
        Me.labelShotTech.Location = New System.Drawing.Point(27, 350)
        Me.labelShotTech.Name = "labelShotTech"
        Me.labelShotTech.Size = New System.Drawing.Size(81, 13)
        Me.labelShotTech.TabIndex = 42
        Me.labelShotTech.Text = "Shot Technique"
        '
        'labelShotPower
        '
        Me.labelShotPower.AutoSize = True
        Me.labelShotPower.Location = New System.Drawing.Point(48, 330)
        Me.labelShotPower.Name = "labelShotPower"
        Me.labelShotPower.Size = New System.Drawing.Size(62, 13)
        Me.labelShotPower.TabIndex = 41
        Me.labelShotPower.Text = "Shot Power"
        '
        'labelShotAcc
        '
        Me.labelShotAcc.AutoSize = True
        Me.labelShotAcc.Location = New System.Drawing.Point(33, 310)
        Me.labelShotAcc.Name = "labelShotAcc"
        Me.labelShotAcc.Size = New System.Drawing.Size(76, 13)
        Me.labelShotAcc.TabIndex = 40
        Me.labelShotAcc.Text = "Shot Accuracy"
        '
        'labelLongPassSpeed
        '
        Me.labelLongPassSpeed.AutoSize = True
        Me.labelLongPassSpeed.Location = New System.Drawing.Point(19, 290)
        Me.labelLongPassSpeed.Name = "labelLongPassSpeed"
        Me.labelLongPassSpeed.Size = New System.Drawing.Size(88, 13)
        Me.labelLongPassSpeed.TabIndex = 39
        Me.labelLongPassSpeed.Text = "Long Pass Speed"
        '
        'labelLongPassAcc
        '
        Me.labelLongPassAcc.AutoSize = True
        Me.labelLongPassAcc.Location = New System.Drawing.Point(5, 270)
        Me.labelLongPassAcc.Name = "labelLongPassAcc"
        Me.labelLongPassAcc.Size = New System.Drawing.Size(102, 13)
        Me.labelLongPassAcc.TabIndex = 38
        Me.labelLongPassAcc.Text = "Long Pass Accuracy"
        '
        'labelShortPassSpeed
        '
        Me.labelShortPassSpeed.AutoSize = True
        Me.labelShortPassSpeed.Location = New System.Drawing.Point(18, 250)
        Me.labelShortPassSpeed.Name = "labelShortPassSpeed"
        Me.labelShortPassSpeed.Size = New System.Drawing.Size(91, 13)
        Me.labelShortPassSpeed.TabIndex = 37
        Me.labelShortPassSpeed.Text = "Short Pass Speed"
        '
        'labelShortPassAcc
        '
        Me.labelShortPassAcc.AutoSize = True
        Me.labelShortPassAcc.Location = New System.Drawing.Point(4, 230)
        Me.labelShortPassAcc.Name = "labelShortPassAcc"
        Me.labelShortPassAcc.Size = New System.Drawing.Size(105, 13)
        Me.labelShortPassAcc.TabIndex = 36
        Me.labelShortPassAcc.Text = "Short Pass Accuracy"
        '
        'labelDribleSpeed
        '
        Me.labelDribleSpeed.AutoSize = True
        Me.labelDribleSpeed.Location = New System.Drawing.Point(42, 210)
        Me.labelDribleSpeed.Name = "labelDribleSpeed"
        Me.labelDribleSpeed.Size = New System.Drawing.Size(67, 13)
        Me.labelDribleSpeed.TabIndex = 35
        Me.labelDribleSpeed.Text = "Drible Speed"
        '
        'labelDribleAcc
        '
        Me.labelDribleAcc.AutoSize = True
        Me.labelDribleAcc.Location = New System.Drawing.Point(28, 190)
        Me.labelDribleAcc.Name = "labelDribleAcc"
        Me.labelDribleAcc.Size = New System.Drawing.Size(81, 13)
        Me.labelDribleAcc.TabIndex = 34
        Me.labelDribleAcc.Text = "Drible Accuracy"
        '
        'labelAgility
        '
        Me.labelAgility.AutoSize = True
        Me.labelAgility.Location = New System.Drawing.Point(76, 170)
        Me.labelAgility.Name = "labelAgility"
        Me.labelAgility.Size = New System.Drawing.Size(36, 13)
        Me.labelAgility.TabIndex = 33
        Me.labelAgility.Text = "Agility"
        '
        'labelResponse
        '
        Me.labelResponse.AutoSize = True
        Me.labelResponse.Location = New System.Drawing.Point(55, 150)
        Me.labelResponse.Name = "labelResponse"
        Me.labelResponse.Size = New System.Drawing.Size(54, 13)
        Me.labelResponse.TabIndex = 32
        Me.labelResponse.Text = "Response"
        '
        'labelAcceleration
        '
        Me.labelAcceleration.AutoSize = True
        Me.labelAcceleration.Location = New System.Drawing.Point(44, 130)
        Me.labelAcceleration.Name = "labelAcceleration"
        Me.labelAcceleration.Size = New System.Drawing.Size(66, 13)
        Me.labelAcceleration.TabIndex = 31
        Me.labelAcceleration.Text = "Acceleration"
        '
        'labelSpeed
        '
        Me.labelSpeed.AutoSize = True
        Me.labelSpeed.Location = New System.Drawing.Point(72, 110)
        Me.labelSpeed.Name = "labelSpeed"
        Me.labelSpeed.Size = New System.Drawing.Size(37, 13)
        Me.labelSpeed.TabIndex = 30
        Me.labelSpeed.Text = "Speed"
        '
        'labelStamina
        '
        Me.labelStamina.AutoSize = True
        Me.labelStamina.Location = New System.Drawing.Point(65, 90)
        Me.labelStamina.Name = "labelStamina"
        Me.labelStamina.Size = New System.Drawing.Size(45, 13)
        Me.labelStamina.TabIndex = 29
        Me.labelStamina.Text = "Stamina"
        '
        'labelBalance
        '
        Me.labelBalance.AutoSize = True
        Me.labelBalance.Location = New System.Drawing.Point(64, 70)
        Me.labelBalance.Name = "labelBalance"
        Me.labelBalance.Size = New System.Drawing.Size(44, 13)
        Me.labelBalance.TabIndex = 28
        Me.labelBalance.Text = "Balance"
        '
        'labelDefence
        '
        Me.labelDefence.AutoSize = True
        Me.labelDefence.Location = New System.Drawing.Point(62, 50)
        Me.labelDefence.Name = "labelDefence"
        Me.labelDefence.Size = New System.Drawing.Size(47, 13)
        Me.labelDefence.TabIndex = 27
        Me.labelDefence.Text = "Defence"
        '
        'textBoxTeamWork
        '
        Me.textBoxTeamWork.Location = New System.Drawing.Point(116, 527)
        Me.textBoxTeamWork.Name = "textBoxTeamWork"
        Me.textBoxTeamWork.Size = New System.Drawing.Size(24, 21)
        Me.textBoxTeamWork.TabIndex = 26
        '
        'textBoxGKSkill
        '
        Me.textBoxGKSkill.Location = New System.Drawing.Point(116, 507)
        Me.textBoxGKSkill.Name = "textBoxGKSkill"
        Me.textBoxGKSkill.Size = New System.Drawing.Size(24, 21)
        Me.textBoxGKSkill.TabIndex = 25
        '
        'textBoxMentality
        '
        Me.textBoxMentality.Location = New System.Drawing.Point(116, 487)
        Me.textBoxMentality.Name = "textBoxMentality"
        Me.textBoxMentality.Size = New System.Drawing.Size(24, 21)
        Me.textBoxMentality.TabIndex = 24
        '
        'textBoxAgression
        '
        Me.textBoxAgression.Location = New System.Drawing.Point(116, 467)
        Me.textBoxAgression.Name = "textBoxAgression"
        Me.textBoxAgression.Size = New System.Drawing.Size(24, 21)
        Me.textBoxAgression.TabIndex = 23
        '
        'textBoxTechnique
        '
        Me.textBoxTechnique.Location = New System.Drawing.Point(116, 447)
        Me.textBoxTechnique.Name = "textBoxTechnique"
        Me.textBoxTechnique.Size = New System.Drawing.Size(24, 21)
        Me.textBoxTechnique.TabIndex = 22
        '
        'textBoxJump
        '
        Me.textBoxJump.Location = New System.Drawing.Point(116, 427)
        Me.textBoxJump.Name = "textBoxJump"
        Me.textBoxJump.Size = New System.Drawing.Size(24, 21)
        Me.textBoxJump.TabIndex = 21
        '
        'textBoxHeading
        '
        Me.textBoxHeading.Location = New System.Drawing.Point(116, 407)
        Me.textBoxHeading.Name = "textBoxHeading"
        Me.textBoxHeading.Size = New System.Drawing.Size(24, 21)
        Me.textBoxHeading.TabIndex = 20
        '
        'textBoxSwerveCurving
        '
        Me.textBoxSwerveCurving.Location = New System.Drawing.Point(116, 387)
        Me.textBoxSwerveCurving.Name = "textBoxSwerveCurving"
        Me.textBoxSwerveCurving.Size = New System.Drawing.Size(24, 21)
        Me.textBoxSwerveCurving.TabIndex = 19
        '
        'textBoxFKAcc
        '
        Me.textBoxFKAcc.Location = New System.Drawing.Point(116, 367)
        Me.textBoxFKAcc.Name = "textBoxFKAcc"
        Me.textBoxFKAcc.Size = New System.Drawing.Size(24, 21)
        Me.textBoxFKAcc.TabIndex = 18
        '
        'textBoxShotTech
        '
        Me.textBoxShotTech.Location = New System.Drawing.Point(116, 347)
        Me.textBoxShotTech.Name = "textBoxShotTech"
        Me.textBoxShotTech.Size = New System.Drawing.Size(24, 21)
        Me.textBoxShotTech.TabIndex = 17
        '
        'textBoxShotPwr
        '
        Me.textBoxShotPwr.Location = New System.Drawing.Point(116, 327)
        Me.textBoxShotPwr.Name = "textBoxShotPwr"
        Me.textBoxShotPwr.Size = New System.Drawing.Size(24, 21)
        Me.textBoxShotPwr.TabIndex = 16
        '
        'textBoxShotAcc
        '
        Me.textBoxShotAcc.Location = New System.Drawing.Point(116, 307)
        Me.textBoxShotAcc.Name = "textBoxShotAcc"
        Me.textBoxShotAcc.Size = New System.Drawing.Size(24, 21)
        Me.textBoxShotAcc.TabIndex = 15
        '
        'textBoxLongPassSpd
        '
        Me.textBoxLongPassSpd.Location = New System.Drawing.Point(116, 287)
        Me.textBoxLongPassSpd.Name = "textBoxLongPassSpd"
        Me.textBoxLongPassSpd.Size = New System.Drawing.Size(24, 21)
        Me.textBoxLongPassSpd.TabIndex = 14
        '
        'textBoxLongPassAcc
        '
        Me.textBoxLongPassAcc.Location = New System.Drawing.Point(116, 267)
        Me.textBoxLongPassAcc.Name = "textBoxLongPassAcc"
        Me.textBoxLongPassAcc.Size = New System.Drawing.Size(24, 21)
        Me.textBoxLongPassAcc.TabIndex = 13
        '
        'textBoxShortPassSpd
        '
        Me.textBoxShortPassSpd.Location = New System.Drawing.Point(116, 247)
        Me.textBoxShortPassSpd.Name = "textBoxShortPassSpd"
        Me.textBoxShortPassSpd.Size = New System.Drawing.Size(24, 21)
        Me.textBoxShortPassSpd.TabIndex = 12
        '
        'textBoxShortPassAcc
        '
        Me.textBoxShortPassAcc.Location = New System.Drawing.Point(116, 227)
        Me.textBoxShortPassAcc.Name = "textBoxShortPassAcc"
        Me.textBoxShortPassAcc.Size = New System.Drawing.Size(24, 21)
        Me.textBoxShortPassAcc.TabIndex = 11
        '
        'textBoxDribleSpd
        '
        Me.textBoxDribleSpd.Location = New System.Drawing.Point(116, 207)
        Me.textBoxDribleSpd.Name = "textBoxDribleSpd"
        Me.textBoxDribleSpd.Size = New System.Drawing.Size(24, 21)
        Me.textBoxDribleSpd.TabIndex = 10
        '
        'textBoxDribleAcc
        '
        Me.textBoxDribleAcc.Location = New System.Drawing.Point(116, 187)
        Me.textBoxDribleAcc.Name = "textBoxDribleAcc"
        Me.textBoxDribleAcc.Size = New System.Drawing.Size(24, 21)
        Me.textBoxDribleAcc.TabIndex = 9
        '
        'textBoxAgility
        '
        Me.textBoxAgility.Location = New System.Drawing.Point(116, 167)
        Me.textBoxAgility.Name = "textBoxAgility"
        Me.textBoxAgility.Size = New System.Drawing.Size(24, 21)
        Me.textBoxAgility.TabIndex = 8
        '
        'textBoxResponse
        '
        Me.textBoxResponse.Location = New System.Drawing.Point(116, 147)
        Me.textBoxResponse.Name = "textBoxResponse"
        Me.textBoxResponse.Size = New System.Drawing.Size(24, 21)
        Me.textBoxResponse.TabIndex = 7
        '
        'textBoxAcc
        '
        Me.textBoxAcc.Location = New System.Drawing.Point(116, 127)
        Me.textBoxAcc.Name = "textBoxAcc"
        Me.textBoxAcc.Size = New System.Drawing.Size(24, 21)
        Me.textBoxAcc.TabIndex = 6
        '
        'labelAttack
        '
        Me.labelAttack.AutoSize = True
        Me.labelAttack.Location = New System.Drawing.Point(75, 30)
        Me.labelAttack.Name = "labelAttack"
        Me.labelAttack.Size = New System.Drawing.Size(38, 13)
        Me.labelAttack.TabIndex = 0
        Me.labelAttack.Text = "Attack"
        '
        'textBoxSpeed
        '
        Me.textBoxSpeed.Location = New System.Drawing.Point(116, 107)
        Me.textBoxSpeed.Name = "textBoxSpeed"
        Me.textBoxSpeed.Size = New System.Drawing.Size(24, 21)
        Me.textBoxSpeed.TabIndex = 5
        '
        'textBoxStamina
        '
        Me.textBoxStamina.Location = New System.Drawing.Point(116, 87)
        Me.textBoxStamina.Name = "textBoxStamina"
        Me.textBoxStamina.Size = New System.Drawing.Size(24, 21)
        Me.textBoxStamina.TabIndex = 4
        '
        'textBoxBalance
        '
        Me.textBoxBalance.Location = New System.Drawing.Point(116, 67)
        Me.textBoxBalance.Name = "textBoxBalance"
        Me.textBoxBalance.Size = New System.Drawing.Size(24, 21)
        Me.textBoxBalance.TabIndex = 3
        '
        'textBoxDefence
        '
        Me.textBoxDefence.Location = New System.Drawing.Point(116, 47)
        Me.textBoxDefence.Name = "textBoxDefence"
        Me.textBoxDefence.Size = New System.Drawing.Size(24, 21)
        Me.textBoxDefence.TabIndex = 2
        '
        'textBoxAttack
        '
        Me.textBoxAttack.Location = New System.Drawing.Point(116, 27)
        Me.textBoxAttack.Name = "textBoxAttack"
        Me.textBoxAttack.Size = New System.Drawing.Size(24, 21)
        Me.textBoxAttack.TabIndex = 1
        Me.textBoxAttack.Tag = "2"
        '
        'groupBoxBasicSettings
        '
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxHeight)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxWeight)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelCommentary)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelInjuryTolerancy)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxCommentary)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelCondition)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxInjuryTolerancy)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxCondition)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelConsistency)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxConsistency)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelWeakFootFreq)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelWeight)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelWeakFootAcc)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxPlayerID)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelHeight)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxWeakFootFreq)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxWeakFootAcc)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelSide)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxFavSide)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelNationality)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxNationality)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelFoot)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelAge)
        Me.groupBoxBasicSettings.Controls.Add(Me.comboBoxFoot)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxAge)
        Me.groupBoxBasicSettings.Controls.Add(Me.labelPlayerID)
        Me.groupBoxBasicSettings.Controls.Add(Me.label3)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxPlayerName)
        Me.groupBoxBasicSettings.Controls.Add(Me.label2)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxPlayerShirtName)
        Me.groupBoxBasicSettings.Controls.Add(Me.Label4)
        Me.groupBoxBasicSettings.Controls.Add(Me.textBoxPlayerSpacing)
        Me.groupBoxBasicSettings.Location = New System.Drawing.Point(6, 6)
        Me.groupBoxBasicSettings.Name = "groupBoxBasicSettings"
        Me.groupBoxBasicSettings.Size = New System.Drawing.Size(199, 388)
        Me.groupBoxBasicSettings.TabIndex = 3
        Me.groupBoxBasicSettings.TabStop = False
        Me.groupBoxBasicSettings.Text = "General"
        '
        'textBoxHeight
        '
        Me.textBoxHeight.Location = New System.Drawing.Point(90, 189)
        Me.textBoxHeight.Name = "textBoxHeight"
        Me.textBoxHeight.Size = New System.Drawing.Size(100, 21)
        Me.textBoxHeight.TabIndex = 9
        '
        'textBoxWeight
        '
        Me.textBoxWeight.Enabled = False
        Me.textBoxWeight.Location = New System.Drawing.Point(90, 209)
        Me.textBoxWeight.Name = "textBoxWeight"
        Me.textBoxWeight.Size = New System.Drawing.Size(100, 21)
        Me.textBoxWeight.TabIndex = 10
        '
        'labelCommentary
        '
        Me.labelCommentary.AutoSize = True
        Me.labelCommentary.Location = New System.Drawing.Point(19, 353)
        Me.labelCommentary.Name = "labelCommentary"
        Me.labelCommentary.Size = New System.Drawing.Size(68, 13)
        Me.labelCommentary.TabIndex = 22
        Me.labelCommentary.Text = "Commentary"
        Me.labelCommentary.Visible = False
        '
        'labelInjuryTolerancy
        '
        Me.labelInjuryTolerancy.AutoSize = True
        Me.labelInjuryTolerancy.Location = New System.Drawing.Point(2, 323)
        Me.labelInjuryTolerancy.Name = "labelInjuryTolerancy"
        Me.labelInjuryTolerancy.Size = New System.Drawing.Size(86, 13)
        Me.labelInjuryTolerancy.TabIndex = 39
        Me.labelInjuryTolerancy.Text = "Injury Tolerancy"
        '
        'textBoxCommentary
        '
        Me.textBoxCommentary.Location = New System.Drawing.Point(90, 350)
        Me.textBoxCommentary.Name = "textBoxCommentary"
        Me.textBoxCommentary.Size = New System.Drawing.Size(100, 21)
        Me.textBoxCommentary.TabIndex = 16
        Me.textBoxCommentary.Visible = False
        '
        'labelCondition
        '
        Me.labelCondition.AutoSize = True
        Me.labelCondition.Location = New System.Drawing.Point(33, 302)
        Me.labelCondition.Name = "labelCondition"
        Me.labelCondition.Size = New System.Drawing.Size(52, 13)
        Me.labelCondition.TabIndex = 38
        Me.labelCondition.Text = "Condition"
        '
        'comboBoxInjuryTolerancy
        '
        Me.comboBoxInjuryTolerancy.FormattingEnabled = True
        Me.comboBoxInjuryTolerancy.Items.AddRange(New Object() {"A", "B", "C"})
        Me.comboBoxInjuryTolerancy.Location = New System.Drawing.Point(90, 320)
        Me.comboBoxInjuryTolerancy.Name = "comboBoxInjuryTolerancy"
        Me.comboBoxInjuryTolerancy.Size = New System.Drawing.Size(45, 21)
        Me.comboBoxInjuryTolerancy.TabIndex = 15
        '
        'comboBoxCondition
        '
        Me.comboBoxCondition.FormattingEnabled = True
        Me.comboBoxCondition.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.comboBoxCondition.Location = New System.Drawing.Point(90, 299)
        Me.comboBoxCondition.Name = "comboBoxCondition"
        Me.comboBoxCondition.Size = New System.Drawing.Size(45, 21)
        Me.comboBoxCondition.TabIndex = 14
        '
        'labelConsistency
        '
        Me.labelConsistency.AutoSize = True
        Me.labelConsistency.Location = New System.Drawing.Point(20, 281)
        Me.labelConsistency.Name = "labelConsistency"
        Me.labelConsistency.Size = New System.Drawing.Size(65, 13)
        Me.labelConsistency.TabIndex = 32
        Me.labelConsistency.Text = "Consistency"
        Me.labelConsistency.Visible = False
        '
        'comboBoxConsistency
        '
        Me.comboBoxConsistency.Enabled = False
        Me.comboBoxConsistency.FormattingEnabled = True
        Me.comboBoxConsistency.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.comboBoxConsistency.Location = New System.Drawing.Point(90, 278)
        Me.comboBoxConsistency.Name = "comboBoxConsistency"
        Me.comboBoxConsistency.Size = New System.Drawing.Size(45, 21)
        Me.comboBoxConsistency.TabIndex = 13
        Me.comboBoxConsistency.Visible = False
        '
        'labelWeakFootFreq
        '
        Me.labelWeakFootFreq.AutoSize = True
        Me.labelWeakFootFreq.Location = New System.Drawing.Point(2, 260)
        Me.labelWeakFootFreq.Name = "labelWeakFootFreq"
        Me.labelWeakFootFreq.Size = New System.Drawing.Size(84, 13)
        Me.labelWeakFootFreq.TabIndex = 30
        Me.labelWeakFootFreq.Text = "Weak Foot Freq"
        '
        'labelWeight
        '
        Me.labelWeight.AutoSize = True
        Me.labelWeight.Location = New System.Drawing.Point(43, 212)
        Me.labelWeight.Name = "labelWeight"
        Me.labelWeight.Size = New System.Drawing.Size(41, 13)
        Me.labelWeight.TabIndex = 28
        Me.labelWeight.Text = "Weight"
        '
        'labelWeakFootAcc
        '
        Me.labelWeakFootAcc.AutoSize = True
        Me.labelWeakFootAcc.Location = New System.Drawing.Point(2, 239)
        Me.labelWeakFootAcc.Name = "labelWeakFootAcc"
        Me.labelWeakFootAcc.Size = New System.Drawing.Size(79, 13)
        Me.labelWeakFootAcc.TabIndex = 29
        Me.labelWeakFootAcc.Text = "Weak Foot Acc"
        '
        'textBoxPlayerID
        '
        Me.textBoxPlayerID.Enabled = False
        Me.textBoxPlayerID.Location = New System.Drawing.Point(90, 26)
        Me.textBoxPlayerID.Name = "textBoxPlayerID"
        Me.textBoxPlayerID.Size = New System.Drawing.Size(100, 21)
        Me.textBoxPlayerID.TabIndex = 1
        '
        'labelHeight
        '
        Me.labelHeight.AutoSize = True
        Me.labelHeight.Location = New System.Drawing.Point(46, 192)
        Me.labelHeight.Name = "labelHeight"
        Me.labelHeight.Size = New System.Drawing.Size(38, 13)
        Me.labelHeight.TabIndex = 27
        Me.labelHeight.Text = "Height"
        '
        'comboBoxWeakFootFreq
        '
        Me.comboBoxWeakFootFreq.FormattingEnabled = True
        Me.comboBoxWeakFootFreq.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.comboBoxWeakFootFreq.Location = New System.Drawing.Point(90, 257)
        Me.comboBoxWeakFootFreq.Name = "comboBoxWeakFootFreq"
        Me.comboBoxWeakFootFreq.Size = New System.Drawing.Size(45, 21)
        Me.comboBoxWeakFootFreq.TabIndex = 12
        '
        'comboBoxWeakFootAcc
        '
        Me.comboBoxWeakFootAcc.FormattingEnabled = True
        Me.comboBoxWeakFootAcc.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.comboBoxWeakFootAcc.Location = New System.Drawing.Point(90, 236)
        Me.comboBoxWeakFootAcc.Name = "comboBoxWeakFootAcc"
        Me.comboBoxWeakFootAcc.Size = New System.Drawing.Size(45, 21)
        Me.comboBoxWeakFootAcc.TabIndex = 11
        '
        'labelSide
        '
        Me.labelSide.AutoSize = True
        Me.labelSide.Location = New System.Drawing.Point(56, 171)
        Me.labelSide.Name = "labelSide"
        Me.labelSide.Size = New System.Drawing.Size(27, 13)
        Me.labelSide.TabIndex = 22
        Me.labelSide.Text = "Side"
        '
        'comboBoxFavSide
        '
        Me.comboBoxFavSide.FormattingEnabled = True
        Me.comboBoxFavSide.Items.AddRange(New Object() {"Right", "Left", "Both"})
        Me.comboBoxFavSide.Location = New System.Drawing.Point(90, 168)
        Me.comboBoxFavSide.Name = "comboBoxFavSide"
        Me.comboBoxFavSide.Size = New System.Drawing.Size(100, 21)
        Me.comboBoxFavSide.TabIndex = 8
        '
        'labelNationality
        '
        Me.labelNationality.AutoSize = True
        Me.labelNationality.Location = New System.Drawing.Point(28, 129)
        Me.labelNationality.Name = "labelNationality"
        Me.labelNationality.Size = New System.Drawing.Size(58, 13)
        Me.labelNationality.TabIndex = 18
        Me.labelNationality.Text = "Nationality"
        Me.labelNationality.Visible = False
        '
        'comboBoxNationality
        '
        Me.comboBoxNationality.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.comboBoxNationality.FormattingEnabled = True
        Me.comboBoxNationality.Items.AddRange(New Object() {"Free", "Ireland", "Northern Ireland", "Scotland", "Wales", "England", "Portugal", "Spain", "France", "Belgium", "Netherlands", "Switzerland", "Italy", "Czech Republic", "Germany", "Denmark", "Norway", "Sweden", "Finland", "Poland", "Slovakia", "Austria", "Hungary", "Slovenia", "Croatia", "Romania", "Bulgaria", "Greece", "Turkey", "Ukraine", "Russia", "Morocco", "Tunisia", "Egypt", "Nigeria", "Cameroon", "South Africa", "Senegal", "USA", "Mexico", "Costa Rica", "Honduras", "Colombia", "Chile", "Peru", "Brazil", "Paraguay", "Uruguay", "Argentina", "Ecuador", "Japan", "South Korea", "China", "Iran", "Saudi Arabia", "Australia", "Bahrain", "Iraq", "North Korea", "Kuwait", "Oman", "Qatar", "Syria", "Thailand", "Uae", "Angola", "Cote d'Ivoire", "Ghana", "Guinea", "Mali", "Canada", "Trinidad and Tobago", "Bolivia", "Venezuela", "Israel", "Uzbekistan", "Serbia", "Jamaica", "Latvia", "Indonesia", "Malaysia", "Viet Nam", "Algeria", "Benin", "Burkina Faso", "Burundi", "Cape Verde", "Chad", "Dr Congo", "Equatorial Guinea", "Gabon", "Gambia", "Guinea-Bissau", "Kenya", "Liberia", "Libya", "Mozambique", "Rwanda", "Sierra Leone", "Togo", "Zambia", "Zimbabwe", "Congo", "Grenada", "Guadeloupe", "Haiti", "Martinique", "Netherlands Antilles", "Panama", "New Zealand", "Papua New Guinea", "Solomon Islands", "Albania", "Andorra", "Armenia", "Azerbaijan", "Belarus", "Bosnia and Herzegovina", "Cyprus", "Estonia", "Faroe Islands", "Georgia", "Iceland", "Kazakhstan", "Liechtenstein", "Lithuania", "Luxembourg", "Macedonia", "Malta", "Moldova", "San Marino", "Free Nationality", "Montenegro"})
        Me.comboBoxNationality.Location = New System.Drawing.Point(90, 126)
        Me.comboBoxNationality.Name = "comboBoxNationality"
        Me.comboBoxNationality.Size = New System.Drawing.Size(100, 23)
        Me.comboBoxNationality.TabIndex = 6
        Me.comboBoxNationality.Visible = False
        '
        'labelFoot
        '
        Me.labelFoot.AutoSize = True
        Me.labelFoot.Location = New System.Drawing.Point(13, 150)
        Me.labelFoot.Name = "labelFoot"
        Me.labelFoot.Size = New System.Drawing.Size(74, 13)
        Me.labelFoot.TabIndex = 19
        Me.labelFoot.Text = "Stronger Foot"
        '
        'labelAge
        '
        Me.labelAge.AutoSize = True
        Me.labelAge.Location = New System.Drawing.Point(58, 109)
        Me.labelAge.Name = "labelAge"
        Me.labelAge.Size = New System.Drawing.Size(26, 13)
        Me.labelAge.TabIndex = 17
        Me.labelAge.Text = "Age"
        '
        'comboBoxFoot
        '
        Me.comboBoxFoot.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.comboBoxFoot.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboBoxFoot.Enabled = False
        Me.comboBoxFoot.FormattingEnabled = True
        Me.comboBoxFoot.Items.AddRange(New Object() {"Right", "Left"})
        Me.comboBoxFoot.Location = New System.Drawing.Point(90, 147)
        Me.comboBoxFoot.Name = "comboBoxFoot"
        Me.comboBoxFoot.Size = New System.Drawing.Size(100, 21)
        Me.comboBoxFoot.TabIndex = 7
        '
        'textBoxAge
        '
        Me.textBoxAge.Location = New System.Drawing.Point(90, 106)
        Me.textBoxAge.Name = "textBoxAge"
        Me.textBoxAge.Size = New System.Drawing.Size(100, 21)
        Me.textBoxAge.TabIndex = 5
        '
        'labelPlayerID
        '
        Me.labelPlayerID.AutoSize = True
        Me.labelPlayerID.Location = New System.Drawing.Point(34, 29)
        Me.labelPlayerID.Name = "labelPlayerID"
        Me.labelPlayerID.Size = New System.Drawing.Size(51, 13)
        Me.labelPlayerID.TabIndex = 8
        Me.labelPlayerID.Text = "Player ID"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(38, 89)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(44, 13)
        Me.label3.TabIndex = 13
        Me.label3.Text = "Spacing"
        '
        'textBoxPlayerName
        '
        Me.textBoxPlayerName.Location = New System.Drawing.Point(90, 46)
        Me.textBoxPlayerName.Name = "textBoxPlayerName"
        Me.textBoxPlayerName.Size = New System.Drawing.Size(100, 21)
        Me.textBoxPlayerName.TabIndex = 2
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(28, 69)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(56, 13)
        Me.label2.TabIndex = 12
        Me.label2.Text = "ShirtName"
        '
        'textBoxPlayerShirtName
        '
        Me.textBoxPlayerShirtName.Location = New System.Drawing.Point(90, 66)
        Me.textBoxPlayerShirtName.Name = "textBoxPlayerShirtName"
        Me.textBoxPlayerShirtName.Size = New System.Drawing.Size(100, 21)
        Me.textBoxPlayerShirtName.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(49, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Name"
        '
        'textBoxPlayerSpacing
        '
        Me.textBoxPlayerSpacing.Location = New System.Drawing.Point(90, 86)
        Me.textBoxPlayerSpacing.Name = "textBoxPlayerSpacing"
        Me.textBoxPlayerSpacing.Size = New System.Drawing.Size(100, 21)
        Me.textBoxPlayerSpacing.TabIndex = 4
        '
        'groupBoxMotion
        '
        Me.groupBoxMotion.Controls.Add(Me.comboBoxGoalCeleb2)
        Me.groupBoxMotion.Controls.Add(Me.comboBoxGoalCeleb1)
        Me.groupBoxMotion.Controls.Add(Me.labelGoalCeleb1)
        Me.groupBoxMotion.Controls.Add(Me.labelDropKickStyle)
        Me.groupBoxMotion.Controls.Add(Me.labelGoalCelebration2)
        Me.groupBoxMotion.Controls.Add(Me.labelPenaltyStyle)
        Me.groupBoxMotion.Controls.Add(Me.labelDribbleStyle)
        Me.groupBoxMotion.Controls.Add(Me.comboBoxDKStyle)
        Me.groupBoxMotion.Controls.Add(Me.comboBoxDribbleStyle)
        Me.groupBoxMotion.Controls.Add(Me.labelFKStyle)
        Me.groupBoxMotion.Controls.Add(Me.comboBoxFKStyle)
        Me.groupBoxMotion.Controls.Add(Me.comboBoxPKStyle)
        Me.groupBoxMotion.Location = New System.Drawing.Point(369, 529)
        Me.groupBoxMotion.Name = "groupBoxMotion"
        Me.groupBoxMotion.Size = New System.Drawing.Size(298, 98)
        Me.groupBoxMotion.TabIndex = 7
        Me.groupBoxMotion.TabStop = False
        Me.groupBoxMotion.Text = "Motion"
        '
        'comboBoxGoalCeleb2
        '
        Me.comboBoxGoalCeleb2.FormattingEnabled = True
    End Sub

End Class
