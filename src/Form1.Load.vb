' Reads a PES2010_EDIT.bin file chosen by the user and shows its player and team data in the form
' for editing. Form1_Load first disables or hides the editing controls and trims the tab control,
' and they are only enabled once a file has been opened. The load handler reads the whole file
' into playerArray. It fills several list boxes with values read at fixed offsets, and these act
' as parallel arrays indexed by row. It also appends one ListOfPlayers entry per team block to
' _ListOfPlayers. Selecting a row copies the matching entry into the controls, and the Leave and
' CheckedChanged handlers write edits back to the entry at the same index, so _ListOfPlayers and
' listBoxPlayerList must keep the same order.
Imports System.IO
Imports PES2008Lib
Imports System.Threading
Imports PES2010Lib
Imports PES2010Lib.r
Imports System.Text


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim _ListOfLeagues As List(Of ListOfPlayers) = New List(Of ListOfPlayers)
    ''' <summary>
    ''' Holds one entry per loaded row. Entries are read and written by
    ''' listBoxPlayerList.SelectedIndex, so the list must be cleared and refilled whenever a new
    ''' file is opened.
    ''' </summary>
    Dim _ListOfPlayers As List(Of ListOfPlayers) = New List(Of ListOfPlayers)
    Dim _ListOfPES6CSVPlayers As List(Of ListOfPlayers) = New List(Of ListOfPlayers)
    Public Shared Property Lv As Object

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Converts a flag to 1 for True and 0 for False.
    ''' </summary>
    Private Function bool2int(ByVal bolovskaHodnota As Boolean) As Integer
        If bolovskaHodnota = True Then Return 1 Else Return 0
    End Function
    ''' <summary>
    ''' Maps a position abbreviation to its numeric code by exact, case-sensitive comparison, so
    ''' "AMF" gives 9 but "amf" gives 12. No branch returns 1, and any text not listed, including
    ''' "CF" and an empty string, falls through to 12.
    ''' </summary>
    Private Function pozice2intCSV(ByVal pozice As String) As Integer
        If pozice = "GK" Then Return 0
        If pozice = "SWP" Then Return 2
        If pozice = "CB" Then Return 3
        If pozice = "SB" Then Return 4
        If pozice = "DMF" Then Return 5
        If pozice = "WB" Then Return 6
        If pozice = "CMF" Then Return 7
        If pozice = "SMF" Then Return 8
        If pozice = "AMF" Then Return 9
        If pozice = "WF" Then Return 10
        If pozice = "SS" Then Return 11
        Return 12
    End Function
    ''' <summary>
    ''' Leaves the form in its "nothing loaded" state: every group that edits player, team or kit
    ''' data is disabled, and the menu items for saving and other tools are hidden or disabled until
    ''' a file is read.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        CheckForUpdateToolStripMenuItem.Visible = False
        ToolsToolStripMenuItem.Visible = False
        SaveOFToolStripMenuItem.Enabled = False

        OFLadenNEWToolStripMenuItem.Visible = False
        PES2010OnlineDBSaveToolStripMenuItem.Visible = False
        ComboBoxBannerRelink.Text = "39 - first Banner Slot / Austria"
        labelStadium.Text = "please load pes2010.exe"
        txtboxof.Text = "1.00"
        txtboxpesversion.Text = "1.00"
        textBoxOnlineDB.Text = "1.00"
        checkBoxFaces.Checked = False
        checkBoxHair.Checked = False
        comboBoxTeams.Enabled = False

        GroupBoxPCards.Enabled = False
        groupBoxRelinkChant.Enabled = False
        GroupBoxRelinkKits.Enabled = False
        groupBoxAbilities.Enabled = False
        groupBoxBasicSettings.Enabled = False
        groupBoxposition.Enabled = False
        groupBoxSpecial.Enabled = False
        groupBoxMotion.Enabled = False
        groupBoxErweitert.Enabled = False

        listBoxTeamList.Enabled = False
        GroupBoxTeamInfo.Enabled = False
        ButtonSaveTeamOF.Enabled = False
        ButtonStadium.Enabled = False


        listBoxSortetAlphaPlayer.Visible = False



        groupBoxLeagues.Enabled = False
        groupBoxHiddenSkills.Enabled = False
        groupBoxBalls.Enabled = False
        groupBoxBoots.Enabled = False
        groupBoxRadarColor.Enabled = False
        groupBoxBannerRelink.Visible = False
        groupBoxBannerRelink.Enabled = False
        ' Tab pages are removed from the highest index down, because each removal shifts later
        ' pages left. Removing 1 first would make the old page 2 become page 1, and the wrong
        ' pages would go. Only page 0 remains afterwards.
        tabControl.Controls.Remove(tabControl.TabPages.Item(3))
        tabControl.Controls.Remove(tabControl.TabPages.Item(2))
        tabControl.Controls.Remove(tabControl.TabPages.Item(1))
    End Sub

    ''' <summary>
    ''' Opens the edit file, clears every list from any earlier load, and refills them from fixed
    ''' offsets in the file. The order matters: the clears must finish before the loops run, or new
    ''' rows would be appended after old ones and the parallel indexes would drift apart.
    ''' </summary>
    Private Sub OFLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OFLadenToolStripMenuItem.Click
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Bin-File (PES2010_EDIT.bin)|PES2010_EDIT.bin"
        ofd.FileName = "PES2010_EDIT.bin"
        ofd.Title = "Datei Öffnen"

        Dim OFPlayer As BinaryReader

        ' Cancelling the dialog leaves every list and control as it was, because the clears and
        ' enables only run on OK.
        If ofd.ShowDialog() = DialogResult.OK Then

            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = 100
            ' The bar is set straight to its maximum; it is not advanced while the loops below
            ' run.
            ProgressBar1.Value = 100

            groupBoxAbilities.Enabled = True
            groupBoxBasicSettings.Enabled = True
            groupBoxposition.Enabled = True
            groupBoxMotion.Enabled = True
            groupBoxErweitert.Enabled = True
            listBoxTeamList.Enabled = True
            GroupBoxTeamInfo.Enabled = True
            ButtonSaveTeamOF.Enabled = True


            Dim sOFile As String
            sOFile = ofd.FileName
            textBoxPfad_PES2010_OF.Text = sOFile
            ' The whole file is kept in memory in playerArray for the block copies below. The
            ' per-field reads further down use a separate stream opened on the same file.
            playerArray = IO.File.ReadAllBytes(sOFile)

            'wenn die Liste nicht hinzugefügt wird, überspringt er bei Dateiwechsel einen Spieler!
            _ListOfPlayers.RemoveRange(0, _ListOfPlayers.Count)
            ' These boxes are filled only by index order, so they must start empty. Leftover items
            ' would make the row for player n show the values of another record.
            comboBoxPlayers.Items.Clear()
            listBoxPlayerList.Items.Clear()
            listBoxFaces.Items.Clear()
            listBoxHair.Items.Clear()
            listBoxBoots.Items.Clear()
            listBoxTeamList.Items.Clear()
            listBoxTeamsShort.Items.Clear()
            listBoxTeamID.Items.Clear()
            comboBoxPlayerAuswahl.Text = "Default Player Order"
        Else
            Exit Sub
        End If
        ' BinaryReader reads UInt16 values little-endian, so the bytes 0x05 0x01 are read as 261.
        OFPlayer = New BinaryReader(ofd.OpenFile(), System.Text.Encoding.Default)

        Dim b As Integer
        ' Each player record is 220 bytes long and 14265 records are read (0 to 14264). The face
        ' field is at byte 800 of the file plus the record offset, so record 2 is read at 800 + 2
        ' * 220 = 1240. The value shown is the stored number plus 258.
        For b = 0 To 14264
            Dim BinaryOffsetFace As Integer = 800 + b * 220
            OFPlayer.BaseStream.Position = BinaryOffsetFace
            Dim FaceOF = OFPlayer.ReadUInt16()
            listBoxFaces.Items.Add(FaceOF + 258)
        Next
        Dim c As Integer
        For c = 0 To 14264
            ' The hair field sits 2 bytes after the face field in the same 220-byte record, and
            ' 3832 is added to the stored value before it is listed.
            Dim BinaryOffsetHair As Integer = 802 + c * 220
            OFPlayer.BaseStream.Position = BinaryOffsetHair
            Dim HairsOF = OFPlayer.ReadUInt16()
            listBoxHair.Items.Add(HairsOF + 3832)
        Next
        For i As Integer = 0 To 14264
            ' The boots field is 40 bytes after the face field and is listed unchanged, one item
            ' per record, keeping the same index as listBoxFaces and listBoxHair.
            Dim BinaryOffsetBoots As Integer = 840 + i * 220
            OFPlayer.BaseStream.Position = BinaryOffsetBoots
            Dim BootsPlayerOF = OFPlayer.ReadUInt16()
            listBoxBoots.Items.Add(BootsPlayerOF)
        Next

        Dim ii As Integer
        For ii = 0 To 680
            Const HEADERSIZE14420 As Integer = 570
            Const STARTOFBLOCK14420 As Integer = 2775932
            Verein1 = New Byte(HEADERSIZE14420) {}

            ' Copies one 570-byte team block out of the in-memory file. Block ii starts at 2775932
            ' + ii * 570, so ii = 2 starts at 2777072.
            Buffer.BlockCopy(playerArray, STARTOFBLOCK14420 + ii * HEADERSIZE14420, Verein1, 0, HEADERSIZE14420)
            ' espieler1 is built from the copied block, but the name and shirt values added below
            ' are taken from a separately constructed PlayerName object, not from espieler1.
            Dim espieler1 As New PESLib.Player.Player(Verein1)
            Dim espieler1Name As New PESLib.Player.PlayerName()

            listBoxTeamsShort.Items.Add(espieler1Name.Name)
            Dim _ListOfPlayersLeagues As New ListOfPlayers()

            _ListOfPlayersLeagues.shirtname = espieler1Name.Shirts

            ' The entry is appended to _ListOfPlayers, so its position in that list is the order
            ' in which it was added in this loop.
            _ListOfPlayers.Add(_ListOfPlayersLeagues)

            ii += 1
        Next

        For i As Integer = 0 To 680
            ' Team IDs are 16-bit values spaced 1896 bytes apart from 2016416. For example, team 1
            ' is read at 2016416 + 1896 = 2018312. 681 IDs are listed.
            Dim BinaryOffsetTeamID As Integer = 2016416 + i * 1896
            OFPlayer.BaseStream.Position = BinaryOffsetTeamID
            listBoxTeamID.Items.Add(OFPlayer.ReadUInt16())
        Next
        ' The stream is closed once all field reads are done. playerArray still holds the full
        ' file for later use.
        OFPlayer.Close()


        Try
            ' Selecting index 0 in listBoxPlayerList fires its SelectedIndexChanged handler, which
            ' fills the editing controls from _ListOfPlayers(0). If any of these lists is empty,
            ' setting index 0 throws. The remaining selections in this block are then skipped, and
            ' the exception is swallowed so the status label below is still set.
            listBoxPlayerList.SelectedIndex = 0
            listBoxTeamList.SelectedIndex = 0
            listBoxTeamID.SelectedIndex = 0

        Catch ex As Exception
        End Try

        labelloadof.Text = "OF load succesfully..."

    End Sub



    ''' <summary>
    ''' Copies the selected ListOfPlayers entry into every editing control. The ID and age lists are
    ''' moved to the same row first, so all parallel lists point at the same player.
    ''' </summary>
    Private Sub listBoxPlayerList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listBoxPlayerList.SelectedIndexChanged
        ' Ctrl+clicking the only selected row off leaves no player to show.
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub

        ' The boots box and both checkboxes are reset before the new player's values are written,
        ' so nothing from the previous selection is left showing.
        comboBoxBoots.Text = "Boots..."
        checkBoxHair.Checked = False
        checkBoxFaces.Checked = False

        listBoxPlayerID.SelectedIndex = listBoxPlayerList.SelectedIndex
        listBoxPlayerAge.SelectedIndex = listBoxPlayerList.SelectedIndex
        ' These take the text of whatever item listBoxFaces and listBoxHair currently have
        ' selected. This handler does not move those selections to the player's row.
        comboBoxFaces.Text = listBoxFaces.Text
        comboBoxHair.Text = listBoxHair.Text


        ' _ListOfPlayers must stay in the same order as listBoxPlayerList.
        Dim loplayers As ListOfPlayers = _ListOfPlayers(listBoxPlayerList.SelectedIndex)

        textBoxPlayerName.Text = loplayers.name
        textBoxPlayerShirtName.Text = loplayers.shirtname
        textBoxPlayerSpacing.Text = loplayers.spacing.ToString
        textBoxAge.Text = loplayers.age.ToString
        comboBoxFoot.Text = loplayers.strongerfoot
        comboBoxWeakFootAcc.Text = loplayers.weakfootacc.ToString
        comboBoxWeakFootFreq.Text = loplayers.weakfootfreq.ToString
        comboBoxCondition.Text = loplayers.condition.ToString
        textBoxHeight.Text = loplayers.height.ToString
        textBoxWeight.Text = loplayers.weight.ToString
        comboBoxInjuryTolerancy.Text = loplayers.injury

        ' Each position checkbox mirrors one Boolean field of the entry. More than one can be
        ' checked at once, and the registered position is shown separately in comboBoxRegPosition.
        checkBoxPosGK.Checked = loplayers.GK
        checkBoxPosSW.Checked = loplayers.SW
        checkBoxPosCB.Checked = loplayers.CB
        checkBoxPosSB.Checked = loplayers.SB
        checkBoxPosWB.Checked = loplayers.WB
        checkBoxPosDM.Checked = loplayers.DM
        checkBoxPosCM.Checked = loplayers.CM
        checkBoxPosSM.Checked = loplayers.SM
        checkBoxPosAM.Checked = loplayers.AM
        checkBoxPosWF.Checked = loplayers.WF
        checkBoxPosSS.Checked = loplayers.SS
        checkBoxPosCF.Checked = loplayers.CF
        comboBoxRegPosition.Text = loplayers.registered

        comboBoxFavSide.Text = loplayers.favoriteside
        comboBoxDKStyle.Text = loplayers.dkstyle.ToString
        comboBoxDribbleStyle.Text = loplayers.dribblestyle.ToString
        comboBoxFKStyle.Text = loplayers.fkstyle.ToString
        comboBoxGoalCeleb1.Text = loplayers.goalceleb1.ToString
        comboBoxGoalCeleb2.Text = loplayers.goalceleb2.ToString
        comboBoxPKStyle.Text = loplayers.pkstyle.ToString

        textBoxAttack.Text = loplayers.attack.ToString
        textBoxDefence.Text = loplayers.defence.ToString
        textBoxBalance.Text = loplayers.body.ToString
        textBoxStamina.Text = loplayers.stamina.ToString
        textBoxSpeed.Text = loplayers.topspeed.ToString
        textBoxAcc.Text = loplayers.acceleration.ToString
        textBoxResponse.Text = loplayers.response.ToString
        textBoxAgility.Text = loplayers.agility.ToString
        textBoxDribleAcc.Text = loplayers.dribleacc.ToString
        textBoxDribleSpd.Text = loplayers.driblespeed.ToString
        textBoxShortPassAcc.Text = loplayers.shortpassacc.ToString
        textBoxShortPassSpd.Text = loplayers.shortpassspd.ToString
        textBoxLongPassAcc.Text = loplayers.longpassacc.ToString
        textBoxLongPassSpd.Text = loplayers.longpassspeed.ToString
        textBoxShotAcc.Text = loplayers.shotacc.ToString
        textBoxShotPwr.Text = loplayers.shotpower.ToString
        textBoxShotTech.Text = loplayers.shottech.ToString
        textBoxFKAcc.Text = loplayers.fkacc.ToString
        textBoxSwerveCurving.Text = loplayers.swerve.ToString
        textBoxHeading.Text = loplayers.header.ToString
        textBoxJump.Text = loplayers.jump.ToString
        textBoxTechnique.Text = loplayers.technique.ToString
        textBoxAgression.Text = loplayers.aggression.ToString
        textBoxMentality.Text = loplayers.mentality.ToString
        textBoxGKSkill.Text = loplayers.gkskill.ToString
        textBoxTeamWork.Text = loplayers.teamwork.ToString

        checkBoxDribling.Checked = loplayers.dribling
        checkBoxTacticDribling.Checked = loplayers.tacticdrible
        checkBoxPositioning.Checked = loplayers.positioning
        checkBoxReaction.Checked = loplayers.reaction
        checkBoxPlaymaking.Checked = loplayers.playmaking
        checkBoxPassing.Checked = loplayers.passing
        checkBoxScoring.Checked = loplayers.scoring
        checkBox1on1Scoring.Checked = loplayers.oneononescoring
        checkBoxPostPlayer.Checked = loplayers.postplayer
        checkBoxLines.Checked = loplayers.lines
        checkBoxMidleShooting.Checked = loplayers.midleshoot
        checkBoxSide.Checked = loplayers.side
        checkBoxCentre.Checked = loplayers.centre
        checkBoxPenalties.Checked = loplayers.penalties
        checkBox1TouchPass.Checked = loplayers.onetouchpass
        checkBoxOutside.Checked = loplayers.outside
        checkBoxMarking.Checked = loplayers.marking
        checkBoxSliding.Checked = loplayers.sliding
        checkBoxCovering.Checked = loplayers.covering
        checkBoxDLineControl.Checked = loplayers.dlinecontrol
        checkBoxPenaltyStopper.Checked = loplayers.penaltystop
        checkBox1on1Stopper.Checked = loplayers.oneononestop
        checkBoxLongThrow.Checked = loplayers.longthrow
        checkBoxQuickTurn.Checked = loplayers.quickturn
        checkBoxMRoulette.Checked = loplayers.marsaille
        checkBoxFootRoulette.Checked = loplayers.oneFooted
        checkBoxElastico.Checked = loplayers.elastico
        checkBoxCrossOverTurn.Checked = loplayers.crossover
        checkBoxScissorsDribble.Checked = loplayers.quickDribble
        checkBoxScooping.Checked = loplayers.scooping
        checkBoxSuperSub.Checked = loplayers.superSub
        checkBoxSpecialCurling.Checked = loplayers.specialCurling

        ' The p01 to p21 flags are shown in a fixed order. Each checkbox is bound to exactly one
        ' numbered field, so reordering these lines would move values between checkboxes.
        checkBoxoverlapping.Checked = loplayers.p01
        checkBoxdeepCover.Checked = loplayers.p02
        checkBoxclassic.Checked = loplayers.p03
        checkBoxanchorMan.Checked = loplayers.p04
        checkBoxtrickster.Checked = loplayers.p05
        checkBoxspeedMerchant.Checked = loplayers.p06
        checkboxmazingRun.Checked = loplayers.p07
        checkBoxpinpointPass.Checked = loplayers.p08
        checkBoxearlyCross.Checked = loplayers.p09
        checkBoxBoxtoBox.Checked = loplayers.p10
        checkBoxcutBackPass.Checked = loplayers.p11
        checkBoxincisiveRun.Checked = loplayers.p12
        checkBoxlongRanger.Checked = loplayers.p13
        checkBoxenforcer.Checked = loplayers.p14
        checkBoxcoalPoacer.Checked = loplayers.p15
        checkBoxdummyRun.Checked = loplayers.p16
        checkBoxfreeRoaming.Checked = loplayers.p17
        checkBoxextraAttacker.Checked = loplayers.p18
        checkBoxchasingBack.Checked = loplayers.p19
        chackBoxtalisman.Checked = loplayers.p20
        checkBoxfoxintheBox.Checked = loplayers.p21

    End Sub

    ''' <summary>
    ''' Adjusts a numeric text box with the arrow keys. The key name is always written to Label4,
    ''' even when the box is empty and the method returns early.
    ''' </summary>
    Private Sub textBoxAll_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not TypeOf sender Is TextBox Then
            Return
        End If
        Dim tb As TextBox = CType(sender, TextBox)
        Dim KeyInfo As String = e.KeyCode.ToString
        Label4.Text = KeyInfo
        If tb.Text = "" Then Return
        ' Integer.Parse throws on text that is not a whole number, such as "12a" or "1.5". Any
        ' other key still rewrites the box with the parsed value, so "07" becomes "7".
        Dim iKeyValue As Integer = Integer.Parse(tb.Text)
        ' Up adds one and Down subtracts one.
        If KeyInfo = "Up" Then iKeyValue += 1

        If KeyInfo = "Down" Then iKeyValue -= 1
        tb.Text = iKeyValue.ToString()
    End Sub

    Private Sub comboBoxRegPosition_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    'Gleicht die CB und True ab und setzt sie als True in der aktuellen Version
    Private Sub checkBoxPosAllPositions_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Keeps the registered position ticked. If this checkbox's caption equals the text in
        ' comboBoxRegPosition, it is forced back to checked and cannot be cleared. Setting Checked
        ' to True when it is already checked raises no further change event, so this does not
        ' loop.
        If Not TypeOf sender Is CheckBox Then
            Return
        End If
        Dim chBoxPositionen As CheckBox = CType(sender, CheckBox)
        If comboBoxRegPosition.Text = chBoxPositionen.Text Then chBoxPositionen.Checked = True

    End Sub

    ''' <summary>
    ''' Every attribute box is re-parsed whenever any one of them loses focus. An empty or
    ''' non-numeric box keeps the player's last value.
    ''' </summary>
    Private Sub textBox1to99_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles textBoxAttack.Leave, textBoxDefence.Leave, textBoxBalance.Leave, textBoxStamina.Leave, _
            textBoxSpeed.Leave, textBoxAcc.Leave, textBoxResponse.Leave, textBoxAgility.Leave, _
            textBoxDribleAcc.Leave, textBoxDribleSpd.Leave, textBoxShortPassAcc.Leave, _
            textBoxShortPassSpd.Leave, textBoxLongPassAcc.Leave, textBoxLongPassSpd.Leave, _
            textBoxShotAcc.Leave
        ' Needs a selected row, because SelectedIndex -1 would make this indexer throw. All 26
        ' boxes are read, not only the one that lost focus. IsNumeric accepts text such as "12.6",
        ' which CInt rounds to 13, and no range is enforced, so 150 or -5 are stored as typed.
        Dim loplayers As ListOfPlayers = _ListOfPlayers(listBoxPlayerList.SelectedIndex)
        If IsNumeric(textBoxAttack.Text) Then loplayers.attack = CInt(textBoxAttack.Text)
        If IsNumeric(textBoxDefence.Text) Then loplayers.defence = CInt(textBoxDefence.Text)
        If IsNumeric(textBoxBalance.Text) Then loplayers.body = CInt(textBoxBalance.Text)
        If IsNumeric(textBoxStamina.Text) Then loplayers.stamina = CInt(textBoxStamina.Text)
        If IsNumeric(textBoxSpeed.Text) Then loplayers.topspeed = CInt(textBoxSpeed.Text)
        If IsNumeric(textBoxAcc.Text) Then loplayers.acceleration = CInt(textBoxAcc.Text)
        If IsNumeric(textBoxResponse.Text) Then loplayers.response = CInt(textBoxResponse.Text)
        If IsNumeric(textBoxAgility.Text) Then loplayers.agility = CInt(textBoxAgility.Text)
        If IsNumeric(textBoxDribleAcc.Text) Then loplayers.dribleacc = CInt(textBoxDribleAcc.Text)
        If IsNumeric(textBoxDribleSpd.Text) Then loplayers.driblespeed = CInt(textBoxDribleSpd.Text)
        If IsNumeric(textBoxShortPassAcc.Text) Then loplayers.shortpassacc = CInt(textBoxShortPassAcc.Text)
        If IsNumeric(textBoxShortPassSpd.Text) Then loplayers.shortpassspd = CInt(textBoxShortPassSpd.Text)
        If IsNumeric(textBoxLongPassAcc.Text) Then loplayers.longpassacc = CInt(textBoxLongPassAcc.Text)
        If IsNumeric(textBoxLongPassSpd.Text) Then loplayers.longpassspeed = CInt(textBoxLongPassSpd.Text)
        If IsNumeric(textBoxShotAcc.Text) Then loplayers.shotacc = CInt(textBoxShotAcc.Text)
        If IsNumeric(textBoxShotPwr.Text) Then loplayers.shotpower = CInt(textBoxShotPwr.Text)
        If IsNumeric(textBoxShotTech.Text) Then loplayers.shottech = CInt(textBoxShotTech.Text)
        If IsNumeric(textBoxFKAcc.Text) Then loplayers.fkacc = CInt(textBoxFKAcc.Text)
        If IsNumeric(textBoxSwerveCurving.Text) Then loplayers.swerve = CInt(textBoxSwerveCurving.Text)
        If IsNumeric(textBoxHeading.Text) Then loplayers.header = CInt(textBoxHeading.Text)
        If IsNumeric(textBoxJump.Text) Then loplayers.jump = CInt(textBoxJump.Text)
        If IsNumeric(textBoxTechnique.Text) Then loplayers.technique = CInt(textBoxTechnique.Text)
        If IsNumeric(textBoxAgression.Text) Then loplayers.aggression = CInt(textBoxAgression.Text)
        If IsNumeric(textBoxMentality.Text) Then loplayers.mentality = CInt(textBoxMentality.Text)
        If IsNumeric(textBoxGKSkill.Text) Then loplayers.gkskill = CInt(textBoxGKSkill.Text)
        If IsNumeric(textBoxTeamWork.Text) Then loplayers.teamwork = CInt(textBoxTeamWork.Text)

        ' Writing loplayers back to the same index stores the edited fields in _ListOfPlayers. The
        ' selection handler reads this list when the row is shown again.
        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = loplayers

    End Sub

    ''' <summary>
    ''' Stores one skill flag for the selected player using the same read, change and write-back
    ''' pattern as the attribute boxes. It also needs SelectedIndex to be 0 or more.
    ''' </summary>
    Private Sub checkBoxDribling_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim loplayers As ListOfPlayers = _ListOfPlayers(listBoxPlayerList.SelectedIndex)
        loplayers.dribling = checkBoxDribling.Checked

        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = loplayers
    End Sub

    ''' <summary>
    ''' Same pattern as the dribbling flag, for the tactical dribbling field.
    ''' </summary>
    Private Sub checkBoxTacticDribling_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim loplayers As ListOfPlayers = _ListOfPlayers(listBoxPlayerList.SelectedIndex)
        loplayers.tacticdrible = checkBoxTacticDribling.Checked

        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = loplayers
    End Sub

    ''' <summary>
    ''' Same pattern, for the positioning flag. The entry read and written is the one at
    ''' listBoxPlayerList.SelectedIndex.
    ''' </summary>
    Private Sub checkBoxPositioning_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim loplayers As ListOfPlayers = _ListOfPlayers(listBoxPlayerList.SelectedIndex)
        loplayers.positioning = checkBoxPositioning.Checked

        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = loplayers
    End Sub

    ''' <summary>
    ''' Same pattern, for the reaction flag. Checking the box while no row is selected throws at the
    ''' indexer.
    ''' </summary>
    Private Sub checkBoxReaction_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim loplayers As ListOfPlayers = _ListOfPlayers(listBoxPlayerList.SelectedIndex)
        loplayers.reaction = checkBoxReaction.Checked

        _ListOfPlayers(listBoxPlayerList.SelectedIndex) = loplayers
    End Sub

#Region "Deklaration OF Spielerdatenbank"
#End Region
End Class
