' Loads an EDIT.bin file into the form and writes edited players, a league name and a kit block
' back into files. Opening keeps the whole file in kompletniOF and playerArray. It builds one
' ListOfPlayers entry per record in _ListOfPlayers and fills the player, age and ID list boxes,
' and the save handlers later use those row indexes to find records. The player and league saves
' reread the file at the path shown after opening, copy fixed-size records out and back at
' computed offsets and write the whole array; the league save then stores a CRC32 taken from byte
' 384 onward at byte 392. The kit relink copies a block of kompletniOF into an expanded copy of
' unnamed_13.bin through an external zlibtool.exe, so Open OF must run before it.
Imports System.IO  'Imports für StreamReader / StreamWriter, diese Klasse erleichtert einem das Öffnen und Schließen einer Datei

Imports PESLib

Imports PesComplete

Partial Public Class Form1
    Inherits Form

#Region "-----------------------------------  ÖFFNEN  -----------------------------------"

    'EDIT.bin öffnen

    Private Sub OpenOFToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenOFToolStripMenuItem.Click


        ' Used only for the age and ID passes after the record loop; it is opened on the chosen
        ' file and closed before the first rows are selected.
        Dim FileBinReader As BinaryReader

        Dim dlgOpenFile As New OpenFileDialog 'Mit der Funktion InitialDirectory (des OpenFileDialog) kann man einen Ordner extra als Standartpfad vorgeben
        ' The filter only lets a file named exactly EDIT.bin be picked, and FileName preselects
        ' that name.
        dlgOpenFile.Filter = "Bin-File (EDIT.bin)|EDIT.bin" 'StandartScript Bin-File
        dlgOpenFile.FileName = "EDIT.bin"
        dlgOpenFile.Title = "Datei Öffnen"

        ' Everything below runs only when a file was chosen; cancelling leaves the lists, the path
        ' and the bytes of any earlier file as they were.
        If dlgOpenFile.ShowDialog() = DialogResult.OK Then
            Dim strFile As String = dlgOpenFile.FileName
            ' Every save handler reads and writes the path in this text box, so it must keep
            ' pointing at the file loaded here.
            Me.textBoxPfad_PES2010_OF.Text = strFile


            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = 100
            ' The bar is set straight to full; no step of the load below moves it.
            ProgressBar1.Value = 100

            groupBoxAbilities.Enabled = True
            groupBoxBasicSettings.Enabled = True
            groupBoxposition.Enabled = True
            groupBoxMotion.Enabled = True
            groupBoxErweitert.Enabled = True
            listBoxTeamList.Enabled = True
            GroupBoxTeamInfo.Enabled = True
            ButtonSaveTeamOF.Enabled = True
            groupBoxLeagues.Enabled = True
            groupBoxRelinkChant.Enabled = True
            ' All edit groups are switched on for the loaded file, except GroupBoxPCards, which is
            ' switched off.
            GroupBoxPCards.Enabled = False
            groupBoxSpecial.Enabled = True
            groupBoxHiddenSkills.Enabled = True
            groupBoxBalls.Enabled = True
            groupBoxBoots.Enabled = True
            groupBoxRadarColor.Enabled = True
            groupBoxBannerRelink.Enabled = True


            ' kompletniOF keeps the full file in memory for the kit relink handler, which copies a
            ' block out of it without reading the file again.
            kompletniOF = System.IO.File.ReadAllBytes(dlgOpenFile.FileName)


            ' Emptying the shared list first stops a second Open from appending to the first
            ' file's entries, so entry n keeps matching row n of listBoxPlayerList.
            _ListOfPlayers.RemoveRange(0, _ListOfPlayers.Count) '--------------- Clear List Player
            comboBoxPlayers.Items.Clear()                       '--------------- Clear Spieler Auswahl Combobox
            listBoxPlayerList.Items.Clear()                     '--------------- Clear Spieler Auswahl
            listBoxSortetAlphaPlayer.Items.Clear()
            listBoxFaces.Items.Clear()
            listBoxHair.Items.Clear()
            listBoxTeamList.Items.Clear()
            listBoxTeamsShort.Items.Clear()
            listBoxLeagues.Items.Clear()
            listBoxPlayerAge.Items.Clear()
            listBoxPlayerID.Items.Clear()


            ' Resets the order selector to its default text, since the lists below are rebuilt in
            ' file order.
            comboBoxPlayerAuswahl.Text = "Default Player Order"


            '-------------------------------------- Add Player to List

            playerArray = System.IO.File.ReadAllBytes(dlgOpenFile.FileName)
            ' Under Mono a shown list box lays itself out again on every Add, so the long lists
            ' are filled between BeginUpdate and EndUpdate.
            listBoxPlayerList.BeginUpdate()
            listBoxPlayerAge.BeginUpdate()
            listBoxPlayerID.BeginUpdate()
            ' The loop variable sets both the record offset and the position each entry gets,
            ' through the Add calls, in _ListOfPlayers and listBoxPlayerList.
            For p1 As Integer = 0 To 14568
                ' Byte(115 - 1) holds 115 bytes, one more than the 114 copied into it.
                SinglePlayer = New Byte(115 - 1) {}
                ' Copies the 114 bytes at 690 + p1 * 114 into the fresh buffer. For p1 = 2 that is
                ' bytes 918 to 1031. If the file ends before a slot's last byte, BlockCopy throws
                ' ArgumentException and the rest of the load does not run.
                System.Buffer.BlockCopy(playerArray, 690 + p1 * 114, SinglePlayer, 0, 114) ' Passt !!!
                ' The section objects below are separate New instances, and each value copied into
                ' _ListOfPlayersEasy is read from them.
                Dim currentPlayer As New Player.Player(SinglePlayer)
                Dim playerName As New Player.PlayerName
                Dim bs As New Player.BasicSettings
                Dim ba As New Player.Abilities
                Dim pos As New Player.Position
                Dim sa As New Player.SpecialAbilities
                Dim phy As New Player.Physique
                Dim mot As New Player.Motion
                ' One ListOfPlayers entry per record; it collects every value read below and is
                ' appended at the end of the pass.
                Dim _ListOfPlayersEasy As New ListOfPlayers

                _ListOfPlayersEasy.name = playerName.Name
                _ListOfPlayersEasy.shirtname = playerName.Shirts
                _ListOfPlayersEasy.spacing = playerName.Spacing

                ' A record with an empty name still gets a row in listBoxPlayerList, shown as
                ' <unnamed_, but no row in listBoxSortetAlphaPlayer. That list can therefore be
                ' shorter, and its row numbers cannot be used to index _ListOfPlayers.
                If playerName.Name = "" Then
                    listBoxPlayerList.Items.Add("<unnamed_")
                Else
                    listBoxPlayerList.Items.Add(playerName.Name)
                    listBoxSortetAlphaPlayer.Items.Add(playerName.Name)
                End If

                ' comboBoxPlayers takes every name, empty ones included, so like listBoxPlayerList
                ' it keeps one item per record.
                comboBoxPlayers.Items.Add(playerName.Name)
                '-------------------------------------- PHYSIQUE
                System.Buffer.BlockCopy(playerArray, 690 + 6 + p1 * 114, SinglePlayer, 0, 114) ' Works

                ' The buffer has just been refilled in place from six bytes further into the
                ' record slot; for p1 = 0 that is bytes 696 to 809 of the file.
                _ListOfPlayersEasy.height = phy.Height
                _ListOfPlayersEasy.weight = phy.Weigth


                _ListOfPlayersEasy.strongerfoot = bs.StrongerFoot

                '-------------------------------------- ABILITIES
                System.Buffer.BlockCopy(playerArray, 690 + 2 + p1 * 114, SinglePlayer, 0, 114) ' Works
                ' Same in-place refill, this time two bytes past the slot start, bytes 692 to 805
                ' for p1 = 0.
                _ListOfPlayersEasy.weakfootacc = ba.WeakFootAccurancy
                _ListOfPlayersEasy.weakfootfreq = ba.WeakFootFreq
                _ListOfPlayersEasy.condition = ba.Condition
                _ListOfPlayersEasy.injury = bs.Injury

                ' Special abilities come from the SpecialAbilities instance sa. The save handler's
                ' abilities stage sets the same fields, in the same order, on a SpecialAbilities
                ' object.
                _ListOfPlayersEasy.dribling = sa.Dribbling
                _ListOfPlayersEasy.tacticdrible = sa.TacticalDribbling 'DealWithIt (Extended)
                _ListOfPlayersEasy.positioning = sa.Position 'SA3
                _ListOfPlayersEasy.reaction = sa.Reaction 'SA4    
                _ListOfPlayersEasy.playmaking = sa.Playmaking 'SA5
                _ListOfPlayersEasy.passing = sa.Passing 'SA6
                _ListOfPlayersEasy.scoring = sa.Scoring 'SA9               
                _ListOfPlayersEasy.oneononescoring = sa.Scoring1on1 'SA10
                _ListOfPlayersEasy.postplayer = sa.PostPlayer '(Outside Of Feet) ODP 15
                _ListOfPlayersEasy.lines = sa.DFPositioning
                _ListOfPlayersEasy.midleshoot = sa.LongShooting
                _ListOfPlayersEasy.side = sa.Side 'SA21
                _ListOfPlayersEasy.centre = sa.Centre 'SA22           
                _ListOfPlayersEasy.penalties = sa.Penalties 'SA25
                _ListOfPlayersEasy.onetouchpass = sa.OneTouchPass 'SA26
                _ListOfPlayersEasy.outside = sa.Outside 'SA28               
                _ListOfPlayersEasy.marking = sa.Marking 'SA32
                _ListOfPlayersEasy.sliding = sa.SlideTackle 'SA33
                _ListOfPlayersEasy.covering = sa.Covering 'SA35
                _ListOfPlayersEasy.dlinecontrol = sa.DFControl 'SA36
                _ListOfPlayersEasy.penaltystop = sa.PenaltyStopper
                _ListOfPlayersEasy.oneononestop = sa.Stopper1on1
                _ListOfPlayersEasy.longthrow = sa.LongThrow '(Def. Line) ODS 46

                '------------------------------------------ ABILITIES

                _ListOfPlayersEasy.acceleration = ba.Acceleration
                _ListOfPlayersEasy.aggression = ba.Aggression
                _ListOfPlayersEasy.agility = ba.Agility
                _ListOfPlayersEasy.attack = ba.Attack
                _ListOfPlayersEasy.body = ba.Body
                _ListOfPlayersEasy.condition = ba.Condition
                _ListOfPlayersEasy.defence = ba.Defense
                _ListOfPlayersEasy.dribleacc = ba.DribbleAcc
                _ListOfPlayersEasy.driblespeed = ba.DribbleSpeed
                _ListOfPlayersEasy.fkacc = ba.FKAcc
                _ListOfPlayersEasy.gkskill = ba.GKSkill
                _ListOfPlayersEasy.header = ba.Header
                _ListOfPlayersEasy.jump = ba.Jump
                _ListOfPlayersEasy.longpassacc = ba.LongPassAcc
                _ListOfPlayersEasy.longpassspeed = ba.LongPassSpd
                _ListOfPlayersEasy.mentality = ba.Mentality
                _ListOfPlayersEasy.response = ba.Response
                _ListOfPlayersEasy.shotacc = ba.ShootAcc
                _ListOfPlayersEasy.shotpower = ba.ShootPower
                _ListOfPlayersEasy.shottech = ba.ShootTech
                _ListOfPlayersEasy.shortpassacc = ba.ShortPassAcc
                _ListOfPlayersEasy.shortpassspd = ba.ShortPassSpd
                _ListOfPlayersEasy.stamina = ba.Stamina
                _ListOfPlayersEasy.swerve = ba.Swerve
                _ListOfPlayersEasy.teamwork = ba.Teamwork
                _ListOfPlayersEasy.technique = ba.Technique
                _ListOfPlayersEasy.topspeed = ba.TopSpeed

                ' The position flags, registered position and favoured side come from the Position
                ' instance pos, and the save handler's abilities stage writes them back.
                _ListOfPlayersEasy.GK = pos.GK
                _ListOfPlayersEasy.SW = pos.SW
                _ListOfPlayersEasy.CB = pos.CB
                _ListOfPlayersEasy.SB = pos.SB
                _ListOfPlayersEasy.WB = pos.WB
                _ListOfPlayersEasy.DM = pos.DM
                _ListOfPlayersEasy.CM = pos.CM
                _ListOfPlayersEasy.SM = pos.SM
                _ListOfPlayersEasy.AM = pos.AM
                _ListOfPlayersEasy.WF = pos.WF
                _ListOfPlayersEasy.SS = pos.SS
                _ListOfPlayersEasy.CF = pos.CF
                _ListOfPlayersEasy.registered = pos.Registered
                _ListOfPlayersEasy.favoriteside = pos.FavoriteSide


                ' Motion styles and goal celebrations come from mot; the save handler writes the
                ' same six fields in its abilities stage.
                _ListOfPlayersEasy.dkstyle = mot.DK
                _ListOfPlayersEasy.dribblestyle = mot.Dribble
                _ListOfPlayersEasy.fkstyle = mot.FK
                _ListOfPlayersEasy.goalceleb1 = mot.Goal1
                _ListOfPlayersEasy.goalceleb2 = mot.Goal2
                _ListOfPlayersEasy.pkstyle = mot.PK

                ' Adding the entry at the end of each pass keeps _ListOfPlayers in the same order
                ' as listBoxPlayerList and comboBoxPlayers.
                _ListOfPlayers.Add(_ListOfPlayersEasy)
                p1 += 1
            Next

            '--------------------------------------- ALTER AUSLESEN..

            'ReadOpen
            'aus EDIT.bin auslesen

            FileBinReader = New BinaryReader(dlgOpenFile.OpenFile(), System.Text.Encoding.Default)

            ' Age pass over 7285 records spaced 228 bytes apart, reading one byte at 862 + i2 *
            ' 228. Each position is set absolutely, so earlier reads do not affect it. The stored
            ' byte is 17 more than the listed age: a byte of 40 at offset 1090 (i2 = 1) is listed
            ' as 23, and the save handler adds the 17 back. ReadByte - 17 is computed as Integer,
            ' so a byte below 17 gives a negative entry.
            For i2 As Integer = 0 To 7285 - 1 ' Die Anzahl der Spieler

                'Ende Byteweise lesen.
                FileBinReader.BaseStream.Position = 862 + i2 * 228  'Passt !!!
                Me.listBoxPlayerAge.Items.Add(FileBinReader.ReadByte - 17) 'passt !!!
            Next

            ' ID pass over the same 7285 records, reading two bytes at 644 + i2 * 228 as a
            ' little-endian UInt16. For i2 = 1 it reads offsets 872 and 873. Row i2 of
            ' listBoxPlayerID therefore belongs with row i2 of listBoxPlayerAge.
            For i2 As Integer = 0 To 7285 - 1 ' Die Anzahl der Spieler

                'Ende Byteweise lesen.
                FileBinReader.BaseStream.Position = 644 + i2 * 228  'Passt !!!
                Me.listBoxPlayerID.Items.Add(FileBinReader.ReadUInt16) 'passt !!!
            Next

            'Schließen der Datei 
            FileBinReader.Close()
            ' The updates end only after both passes, so each list repaints once with all its
            ' rows.
            listBoxPlayerList.EndUpdate()
            listBoxPlayerAge.EndUpdate()
            listBoxPlayerID.EndUpdate()
            'Auslesen Ende

            Try
                ' Selecting the first row of each list raises its SelectedIndexChanged handler.
                ' Any exception, such as an empty list having no row 0, is swallowed, and the
                ' selections after the failing one are not made.
                listBoxPlayerList.SelectedIndex = 0
                listBoxTeamList.SelectedIndex = 0
                listBoxTeamID.SelectedIndex = 0
                ListBoxLoadChants.SelectedIndex = 0

            Catch ex As Exception

            End Try

            ' These status texts are fixed strings, set whenever a file was chosen.
            labelloadof.Text = "OF load succesfully..."

            labelLeagues3.Text = " 17 Leagues"

            labelLoadKits.Text = "Kit´s Load succesfully..."

            labelLoadSound.Text = "Sound Load succesfully..."

            ' Save OF becomes available only once a file has been loaded.
            SaveOFToolStripMenuItem.Enabled = True

            '-------------------------------------- Enable Language Check Box

            ' A box still ticked from the last file would not fire again, and its team list was
            ' cleared above, so the boxes are cleared first.
            For Each box As CheckBox In {checkBoxSelectEnglish, checkBoxSelectFrance, checkBoxSelectGerman, checkBoxSelectItaly, checkBoxSelectSpain, checkBoxSelectPortugal}
                box.Checked = False
            Next
            ' Every select box is now unticked, so ticking it here is a real change and raises its
            ' CheckedChanged event. Each of CheckBoxEng to CheckBoxPor is carried over to its
            ' matching select box independently of the others.
            If CheckBoxEng.Checked = True Then
                checkBoxSelectEnglish.Checked = True
            End If

            If CheckBoxFra.Checked = True Then
                checkBoxSelectFrance.Checked = True
            End If

            If CheckBoxGer.Checked = True Then
                checkBoxSelectGerman.Checked = True
            End If

            If CheckBoxIta.Checked = True Then
                checkBoxSelectItaly.Checked = True
            End If

            If CheckBoxSpa.Checked = True Then
                checkBoxSelectSpain.Checked = True
            End If

            If CheckBoxPor.Checked = True Then
                checkBoxSelectPortugal.Checked = True
            End If

        End If

    End Sub

#End Region

#Region "-----------------------------------  Player Save  -----------------------------  SPEICHERN  -----------------------------------"

    ''' <summary>
    ''' Writes the edited _ListOfPlayers entries back into the loaded file in stages. Each stage
    ''' reads 228-byte records from FileArray, copies them back to the same offset and saves the
    ''' whole array. The selected player's age byte is then patched in place. Records from 0 up to
    ''' the selected row of listBoxPlayerList are covered; with no row selected, SelectedIndex is -1
    ''' and the For loops run zero times.
    ''' </summary>
    Private Sub ButtonSaveOFNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveOFNew.Click

        ' With no entries there is nothing to read from, so the handler stops before touching the
        ' file.
        If _ListOfPlayers.Count = 0 Then
            Exit Sub
        End If

        ' The file is reread from disk rather than taken from kompletniOF, so it includes changes
        ' made by earlier saves to the same path.
        Dim FileArray() As Byte = System.IO.File.ReadAllBytes(Me.textBoxPfad_PES2010_OF.Text)
        Dim i As Integer

        '-------------- Name

        Dim FileContent(229 - 1) As Byte

        ' Name stage: records sit at 688 + 2 + i * 228, which is 690 + i * 228; for i = 3 that is
        ' 690 + 684 = 1374. FileContent holds 229 bytes, and 228 are copied each way.
        For i = 0 To Me.listBoxPlayerList.SelectedIndex
            Dim OFpList As ListOfPlayers = _ListOfPlayers.Item(i)
            System.Buffer.BlockCopy(FileArray, 688 + 2 + i * 228, FileContent, 0, 228)
            Dim currentPlayer As Player.Player = New Player.Player(FileContent)
            Dim playerName As Player.PlayerName
            playerName = New Player.PlayerName
            playerName.Name = OFpList.name
            playerName.Shirts = OFpList.shirtname
            playerName.Spacing = OFpList.spacing
            ' Copying the record back to the offset it came from leaves the file length and all
            ' bytes outside the copied range unchanged.
            System.Buffer.BlockCopy(FileContent, 0, FileArray, 688 + 2 + i * 228, 228)
            i += 1
        Next
        ' Each stage saves the whole array before the next one starts, so an exception in a later
        ' stage leaves the earlier stages already written.
        System.IO.File.WriteAllBytes(Me.textBoxPfad_PES2010_OF.Text, FileArray)

        ' This pass starts at record 1 and otherwise repeats the stage above at the same offsets.
        For i = 1 To Me.listBoxPlayerList.SelectedIndex
            Dim OFpList2 As ListOfPlayers = _ListOfPlayers.Item(i)
            System.Buffer.BlockCopy(FileArray, 688 + 2 + i * 228, FileContent, 0, 228)
            Dim player2 As Player.Player = New Player.Player(FileContent)
            Dim playerName2 As Player.PlayerName
            playerName2 = New Player.PlayerName
            playerName2.Name = OFpList2.name
            playerName2.Shirts = OFpList2.shirtname
            playerName2.Spacing = OFpList2.spacing
            System.Buffer.BlockCopy(FileContent, 0, FileArray, 688 + 2 + i * 228, 228)
            i += 1
        Next
        System.IO.File.WriteAllBytes(Me.textBoxPfad_PES2010_OF.Text, FileArray)

        '-------------- Heigt

        For i = 0 To Me.listBoxPlayerList.SelectedIndex
            Dim OFpList As ListOfPlayers = _ListOfPlayers.Item(i)
            ' The height stage uses 690 + 6 + i * 228. For i = 1 that is 924, six bytes after the
            ' name stage's 918.
            System.Buffer.BlockCopy(FileArray, 690 + 2 + 2 + 2 + i * 228, FileContent, 0, 228)
            Dim currentPlayer As Player.Player = New Player.Player(FileContent)
            Dim phy As Player.Physique
            phy = New Player.Physique
            phy.Height = OFpList.height
            phy.Weigth = OFpList.weight
            Dim bas As Player.BasicSettings
            bas = New Player.BasicSettings
            bas.StrongerFoot = OFpList.strongerfoot
            System.Buffer.BlockCopy(FileContent, 0, FileArray, 690 + 2 + 2 + 2 + i * 228, 228) '2 vorwärts - 2 vorwärts
            i += 1
        Next
        System.IO.File.WriteAllBytes(Me.textBoxPfad_PES2010_OF.Text, FileArray)

        ' Repeats the height stage from record 1.
        For i = 1 To Me.listBoxPlayerList.SelectedIndex
            Dim OFpList2 As ListOfPlayers = _ListOfPlayers.Item(i)
            System.Buffer.BlockCopy(FileArray, 690 + 2 + 2 + 2 + i * 228, FileContent, 0, 228)  '6 /228
            Dim player2 As Player.Player = New Player.Player(FileContent)
            Dim phy2 As Player.Physique
            phy2 = New Player.Physique
            phy2.Height = OFpList2.height
            phy2.Weigth = OFpList2.weight
            Dim bas2 As Player.BasicSettings
            bas2 = New Player.BasicSettings
            bas2.StrongerFoot = OFpList2.strongerfoot
            System.Buffer.BlockCopy(FileContent, 0, FileArray, 690 + 2 + 2 + 2 + i * 228, 228)
            i += 1
        Next
        System.IO.File.WriteAllBytes(Me.textBoxPfad_PES2010_OF.Text, FileArray)

        '-------------- Abilities

        For i = 0 To Me.listBoxPlayerList.SelectedIndex
            ' The assignments below carry every ability, position, motion and special field of the
            ' entry into new section objects, in the same groups the open handler read them from.
            Dim OFpList As ListOfPlayers = _ListOfPlayers.Item(i)
            ' The abilities stage uses 690 + 2 + i * 228, two bytes past the name stage; for i = 2
            ' that is 692 + 456 = 1148.
            System.Buffer.BlockCopy(FileArray, 690 + 2 + i * 228, FileContent, 0, 228)
            Dim currentPlayer As Player.Player = New Player.Player(FileContent)
            Dim ability As Player.Abilities
            ability = New Player.Abilities
            ability.WeakFootAccurancy = OFpList.weakfootacc
            ability.WeakFootFreq = OFpList.weakfootfreq
            ability.Condition = OFpList.condition
            Dim bas As Player.BasicSettings
            bas = New Player.BasicSettings
            bas.Injury = OFpList.injury
            Dim pos As Player.Position
            pos = New Player.Position
            pos.FavoriteSide = OFpList.favoriteside
            pos.Registered = OFpList.registered
            pos.AM = OFpList.AM
            pos.CB = OFpList.CB
            pos.CF = OFpList.CF
            pos.CM = OFpList.CM
            pos.DM = OFpList.DM
            pos.GK = OFpList.GK
            pos.SB = OFpList.SB
            pos.SM = OFpList.SM
            pos.SS = OFpList.SS
            pos.SW = OFpList.SW
            pos.WB = OFpList.WB
            pos.WF = OFpList.WF
            Dim mot As Player.Motion
            mot = New Player.Motion
            mot.DK = OFpList.dkstyle
            mot.Dribble = OFpList.dribblestyle
            mot.FK = OFpList.fkstyle
            mot.Goal1 = OFpList.goalceleb1
            mot.Goal2 = OFpList.goalceleb2
            mot.PK = OFpList.pkstyle
            Dim ss As Player.SpecialAbilities
            ss = New Player.SpecialAbilities
            ss.Dribbling = OFpList.dribling
            ss.TacticalDribbling = OFpList.tacticdrible
            ss.Position = OFpList.positioning
            ss.Reaction = OFpList.reaction
            ss.Playmaking = OFpList.playmaking
            ss.Passing = OFpList.passing
            ss.Scoring = OFpList.scoring
            ss.Scoring1on1 = OFpList.oneononescoring
            ss.PostPlayer = OFpList.postplayer
            ss.DFPositioning = OFpList.lines
            ss.LongShooting = OFpList.midleshoot
            ss.Side = OFpList.side
            ss.Centre = OFpList.centre
            ss.Penalties = OFpList.penalties
            ss.OneTouchPass = OFpList.onetouchpass
            ss.Outside = OFpList.outside
            ss.Marking = OFpList.marking
            ss.SlideTackle = OFpList.sliding
            ss.Covering = OFpList.covering
            ss.DFControl = OFpList.dlinecontrol
            ss.PenaltyStopper = OFpList.penaltystop
            ss.Stopper1on1 = OFpList.oneononestop
            ss.LongThrow = OFpList.longthrow

            '------------------------------------------ ABILITIES

            Dim atr As Player.Abilities
            atr = New Player.Abilities
            atr.Attack = OFpList.attack
            atr.Acceleration = OFpList.acceleration
            atr.Aggression = OFpList.aggression
            atr.Agility = OFpList.agility
            atr.Body = OFpList.body
            atr.Condition = OFpList.condition
            atr.Defense = OFpList.defence
            atr.DribbleAcc = OFpList.dribleacc
            atr.DribbleSpeed = OFpList.driblespeed
            atr.FKAcc = OFpList.fkacc
            atr.GKSkill = OFpList.gkskill
            atr.Header = OFpList.header
            atr.Jump = OFpList.jump
            atr.LongPassAcc = OFpList.longpassacc
            atr.LongPassSpd = OFpList.longpassspeed
            atr.Mentality = OFpList.mentality
            atr.Response = OFpList.response
            atr.ShootAcc = OFpList.shotacc
            atr.ShootPower = OFpList.shotpower
            atr.ShootTech = OFpList.shottech
            atr.ShortPassAcc = OFpList.shortpassacc
            atr.ShortPassSpd = OFpList.shortpassspd
            atr.Stamina = OFpList.stamina
            atr.Swerve = OFpList.swerve
            atr.Teamwork = OFpList.teamwork
            atr.Technique = OFpList.technique
            atr.TopSpeed = OFpList.topspeed
            atr.WeakFootAccurancy = OFpList.weakfootacc
            atr.WeakFootFreq = OFpList.weakfootfreq

            ' Written back to the same two-byte-shifted offset it was read from.
            System.Buffer.BlockCopy(FileContent, 0, FileArray, 690 + 2 + i * 228, 228)
            i += 1
        Next
        System.IO.File.WriteAllBytes(Me.textBoxPfad_PES2010_OF.Text, FileArray)

        ' Repeats the abilities stage from record 1, with the same field groups in a different
        ' order.
        For i = 1 To Me.listBoxPlayerList.SelectedIndex
            Dim OFpList2 As ListOfPlayers = _ListOfPlayers.Item(i)
            System.Buffer.BlockCopy(FileArray, 690 + 2 + i * 228, FileContent, 0, 228)
            Dim player3 As Player.Player = New Player.Player(FileContent)
            Dim ability3 As Player.Abilities
            ability3 = New Player.Abilities
            ability3.WeakFootAccurancy = OFpList2.weakfootacc
            ability3.WeakFootFreq = OFpList2.weakfootfreq
            ability3.Condition = OFpList2.condition
            Dim bas3 As Player.BasicSettings
            bas3 = New Player.BasicSettings
            bas3.Injury = OFpList2.injury
            Dim pos3 As Player.Position
            pos3 = New Player.Position
            pos3.FavoriteSide = OFpList2.favoriteside
            pos3.Registered = OFpList2.registered
            pos3.AM = OFpList2.AM
            pos3.CB = OFpList2.CB
            pos3.CF = OFpList2.CF
            pos3.CM = OFpList2.CM
            pos3.DM = OFpList2.DM
            pos3.GK = OFpList2.GK
            pos3.SB = OFpList2.SB
            pos3.SM = OFpList2.SM
            pos3.SS = OFpList2.SS
            pos3.SW = OFpList2.SW
            pos3.WB = OFpList2.WB
            pos3.WF = OFpList2.WF
            Dim mot3 As Player.Motion
            mot3 = New Player.Motion
            mot3.DK = OFpList2.dkstyle
            mot3.Dribble = OFpList2.dribblestyle
            mot3.FK = OFpList2.fkstyle
            mot3.Goal1 = OFpList2.goalceleb1
            mot3.Goal2 = OFpList2.goalceleb2
            mot3.PK = OFpList2.pkstyle
            Dim atr3 As Player.Abilities
            atr3 = New Player.Abilities
            atr3.Attack = OFpList2.attack
            atr3.Acceleration = OFpList2.acceleration
            atr3.Aggression = OFpList2.aggression
            atr3.Agility = OFpList2.agility
            atr3.Body = OFpList2.body
            atr3.Condition = OFpList2.condition
            atr3.Defense = OFpList2.defence
            atr3.DribbleAcc = OFpList2.dribleacc
            atr3.DribbleSpeed = OFpList2.driblespeed
            atr3.FKAcc = OFpList2.fkacc
            atr3.GKSkill = OFpList2.gkskill
            atr3.Header = OFpList2.header
            atr3.Jump = OFpList2.jump
            atr3.LongPassAcc = OFpList2.longpassacc
            atr3.LongPassSpd = OFpList2.longpassspeed
            atr3.Mentality = OFpList2.mentality
            atr3.Response = OFpList2.response
            atr3.ShootAcc = OFpList2.shotacc
            atr3.ShootPower = OFpList2.shotpower
            atr3.ShootTech = OFpList2.shottech
            atr3.ShortPassAcc = OFpList2.shortpassacc
            atr3.ShortPassSpd = OFpList2.shortpassspd
            atr3.Stamina = OFpList2.stamina
            atr3.Swerve = OFpList2.swerve
            atr3.Teamwork = OFpList2.teamwork
            atr3.Technique = OFpList2.technique
            atr3.TopSpeed = OFpList2.topspeed
            atr3.WeakFootAccurancy = OFpList2.weakfootacc
            atr3.WeakFootFreq = OFpList2.weakfootfreq
            Dim ss3 As Player.SpecialAbilities
            ss3 = New Player.SpecialAbilities
            ss3.Dribbling = OFpList2.dribling
            ss3.TacticalDribbling = OFpList2.tacticdrible
            ss3.Position = OFpList2.positioning
            ss3.Reaction = OFpList2.reaction
            ss3.Playmaking = OFpList2.playmaking
            ss3.Passing = OFpList2.passing
            ss3.Scoring = OFpList2.scoring
            ss3.Scoring1on1 = OFpList2.oneononescoring
            ss3.PostPlayer = OFpList2.postplayer
            ss3.DFPositioning = OFpList2.lines
            ss3.LongShooting = OFpList2.midleshoot
            ss3.Side = OFpList2.side
            ss3.Centre = OFpList2.centre
            ss3.Penalties = OFpList2.penalties
            ss3.OneTouchPass = OFpList2.onetouchpass
            ss3.Outside = OFpList2.outside
            ss3.Marking = OFpList2.marking
            ss3.SlideTackle = OFpList2.sliding
            ss3.Covering = OFpList2.covering
            ss3.DFControl = OFpList2.dlinecontrol
            ss3.PenaltyStopper = OFpList2.penaltystop
            ss3.Stopper1on1 = OFpList2.oneononestop
            ss3.LongThrow = OFpList2.longthrow
            System.Buffer.BlockCopy(FileContent, 0, FileArray, 690 + 2 + i * 228, 228)
            i += 1
        Next
        System.IO.File.WriteAllBytes(Me.textBoxPfad_PES2010_OF.Text, FileArray)

        ' The age is patched after the last WriteAllBytes. Every whole-array save holds the age
        ' byte as it was read at the start, so a save made after this patch would overwrite it.
        Dim FileBinWriter As BinaryWriter
        FileBinWriter = New BinaryWriter(System.IO.File.Open(Me.textBoxPfad_PES2010_OF.Text, IO.FileMode.Open))
        Dim k As Integer
        Try
            ' Runs exactly once, for the selected row, at 862 + k * 228, the same offset the open
            ' handler reads ages from.
            For k = Me.listBoxPlayerList.SelectedIndex To Me.listBoxPlayerList.SelectedIndex
                FileBinWriter.BaseStream.Position = 862 + k * 228
                ' CByte throws InvalidCastException for non-numeric text and OverflowException
                ' outside 0 to 255. The Finally still closes the file, and the exception skips the
                ' message box.
                Dim n As Byte = CByte(Me.textBoxAge.Text)
                ' Reverses the open handler's - 17: an age of 23 is stored as 40. n + 17 is
                ' computed as Integer, so an age above 238 makes this CByte throw
                ' OverflowException.
                FileBinWriter.Write(CByte(n + 17))
            Next
        Finally
            FileBinWriter.Close()
        End Try

        MessageBox.Show("Player saved...", "Done...", MessageBoxButtons.OK)

    End Sub
#End Region

#Region " File Save "

    'Leagues Save
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSaveLeagues.Click

        Dim SaveOpenFileDialog As New System.Windows.Forms.SaveFileDialog

        With SaveOpenFileDialog
            .DefaultExt = "bin"
            .FileName = "*.*"
            .Filter = "Bin-File (*.*)|*.*" ' Standartverzeichnis "Bibliotheken"
            .FilterIndex = 1
            .OverwritePrompt = True
            .Title = "Datei speichern"
        End With

        ' The league record is patched in this array and saved before the checksum step reads the
        ' file again.
        Dim FileArrayLeagues As Byte() = System.IO.File.ReadAllBytes(Me.textBoxPfad_PES2010_OF.Text)

        Dim FileContentLeague(153) As Byte
        '--------------------------------------- LIGEN
        Dim i4 As Integer

        ' Runs once, for the selected row of listboxLeague1. That row number indexes
        ' _ListOfPlayers, where textBoxLeagues_TextChanged stores LeagueName. It also picks the
        ' 153-byte record at 3235544 + i4 * 153, e.g. 3235850 for row 2.
        For i4 = Me.listboxLeague1.SelectedIndex To Me.listboxLeague1.SelectedIndex
            Dim OFpList4 As ListOfPlayers = _ListOfPlayers.Item(i4)
            System.Buffer.BlockCopy(FileArrayLeagues, 3235544 + i4 * 153, FileContentLeague, 0, 153)
            Dim player4 As Player.Player = New Player.Player(FileContentLeague)
            Dim playerName4 As Player.PlayerName
            playerName4 = New Player.PlayerName
            playerName4.Name = OFpList4.LeagueName
            ' Written back to the offset it came from; FileContentLeague holds 154 bytes, of which
            ' 153 are copied each way.
            System.Buffer.BlockCopy(FileContentLeague, 0, FileArrayLeagues, 3235544 + i4 * 153, 153)
        Next
        ' Saved before the checksum is computed, because the CRC is taken from the file on disk.
        System.IO.File.WriteAllBytes(Me.textBoxPfad_PES2010_OF.Text, FileArrayLeagues)

        '-------------------------------------- CRC-Check

        Dim data() As Byte = My.Computer.FileSystem.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

        '-------------------------------------- CRC-Check   ' Work 

        Dim Myi As New CRC32
        Dim crc As Integer


        '-------------------------------------- Datei erstellen und CRC-Werte auskommentieren
        Dim FS As FileStream
        ' The temp file holds the file from byte 384 to the end, so temp offset t is file offset
        ' 384 + t. FileMode.Create empties any leftover checksum.tmp first. The name is relative,
        ' so the file is created in the process's current directory.
        FS = New FileStream("checksum.tmp", FileMode.Create)
        FS.Write(data, 384, data.Length - 384) '--------------- modif  Dateiende erstellen ab wo..
        FS.Close()

        '-------------------------------------- Einlesen der tmp Datei in ein Byte Array und Veränderug der CRC-Werte
        Dim FileArraycheck As [Byte]() = My.Computer.FileSystem.ReadAllBytes("checksum.tmp")

        Dim h As Integer '
        ' Temp bytes 8 to 11 are file bytes 392 to 395, where the checksum is stored below;
        ' zeroing them keeps the old checksum out of the new one.
        For h = 8 To 11
            FileArraycheck(h) = 0
        Next h

        '-------------------------------------- Database erstellen und schreiben der 
        FS = New FileStream("checksum.tmp", FileMode.Open)
        ' The rewrite has the same length as the existing temp file, so every byte is replaced
        ' even though FileMode.Open does not truncate.
        FS.Write(FileArraycheck, 0, FileArraycheck.Length)
        FS.Close()
        FS = New FileStream("checksum.tmp", FileMode.Open, FileAccess.Read, FileShare.Read, 8192)
        ' The checksum covers only the zeroed copy; data still holds the old bytes 392 to 395
        ' until the loop below overwrites them.
        crc = Myi.GetCrc32(FS)
        FS.Close()

        'Check_Value Test.. ' FIFA-Manager
        Dim CHexA As String = String.Format("{0:X8}", crc) '--------'5A209909  '5A 20 99 09--------- 
        Dim CHexB As String = ""

        '------------------
        Dim n As Integer = Len(CHexA) - 2 '--------Len berechnet anzahl an Zeichen in Zahl _ .. Long 0 bis 2
        ' First file offset the checksum bytes are written to.
        Dim z2 As Integer = 392 '---Bin

        ' Takes hex pairs from the end of the string toward the start and stores them from 392
        ' upward, so the lowest byte comes first. With 5A209909: 09 goes to 392, 99 to 393, 20 to
        ' 394 and 5A to 395. n then becomes -2 and the loop stops after four bytes.
        Do

            CHexB = ""

            For u As Integer = n To n + 1  '-------Long A bis ...
                CHexB = CHexB & CHexA.Chars(u) '--------CHexB & Zahl eine Stelle nach Hinten abgleich mit CHexA
            Next

            n = n - 2 '---------Abstandhalter um 2 nach Hinten

            ' Val with the &H prefix reads two hex characters as a number from 0 to 255, so CByte
            ' cannot overflow.
            data(z2) = CByte(Val("&H" & CHexB))

            z2 = z2 + 1

        Loop Until n < -1

        '-------------------------------------- Datei speichern 
        FS = New FileStream(textBoxPfad_PES2010_OF.Text, FileMode.OpenOrCreate) '--------ÖFFNEN-Code
        ' OpenOrCreate does not truncate, but data has the file's full length, so every byte of
        ' the file is replaced.
        FS.Write(data, 0, data.Length) '----------Datei beschreiben Anfang bis Ende
        FS.Close()

        ' The temp file is removed only when all steps above succeed; after an earlier exception
        ' it stays, and the next run's FileMode.Create empties it.
        My.Computer.FileSystem.DeleteFile("checksum.tmp")

    End Sub

#End Region

    'Textboxänderung erfasst
    Private Sub textBoxLeagues_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxLeagues.TextChanged
        ' Stores the edited text in the entry at the selected league row. The entry is read,
        ' changed and assigned back, which keeps the change even if ListOfPlayers is a value type
        ' whose Item returns a copy. A row must be selected, because index -1 makes Item throw
        ' ArgumentOutOfRangeException.
        Dim OFpList As ListOfPlayers
        OFpList = _ListOfPlayers.Item(listboxLeague1.SelectedIndex)
        OFpList.LeagueName = textBoxLeagues.Text
        _ListOfPlayers(listboxLeague1.SelectedIndex) = OFpList
    End Sub

    Private Sub listboxLeague1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listboxLeague1.SelectedIndexChanged
        ' The two league lists mirror each other's selection, so either one can drive the edit.
        ' listBoxLeagues stays empty after Open OF..., and a row it does not have cannot be selected.
        If listboxLeague1.SelectedIndex < listBoxLeagues.Items.Count Then listBoxLeagues.SelectedIndex = listboxLeague1.SelectedIndex
        ' Setting textBoxLeagues raises its TextChanged, which writes the same text into
        ' LeagueName for this row. SelectedItem is dereferenced here, so a row must be selected.
        textBoxLeagues.Text = listboxLeague1.SelectedItem.ToString
    End Sub

    Private Sub listBoxLeagues_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxLeagues.SelectedIndexChanged
        ' Drives listboxLeague1, whose own handler then fills textBoxLeagues for the same row.
        listboxLeague1.SelectedIndex = listBoxLeagues.SelectedIndex
    End Sub

#Region "---------------------------------- Open and replace kit-file's ------------------ RELINK KITS"

    ''' <summary>
    ''' Replaces a block inside unnamed_13.bin with bytes from the loaded EDIT.bin. The chosen file
    ''' is copied to Temp, run through zlibtool.exe, patched, run through it again and moved back
    ''' over the original. kompletniOF must already have been filled by Open OF.
    ''' </summary>
    Private Sub Button4_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRelinkKits.Click

        '----------- Öffnen Code

        Dim FileBinWriterUnnamed13 As BinaryWriter
        Dim dlgOpenFileunnamed_13 As New OpenFileDialog 'Mit der Funktion InitialDirectory (des OpenFileDialog) kann man einen Ordner extra als Standartpfad vorgeben
        dlgOpenFileunnamed_13.Filter = "Bin-File (unnamed_13.bin)|unnamed_13.bin" 'Bin-File
        dlgOpenFileunnamed_13.FileName = "unnamed_13.bin"
        dlgOpenFileunnamed_13.Title = "Datei Öffnen"

        ' Nothing happens unless a file is chosen.
        If dlgOpenFileunnamed_13.ShowDialog() = DialogResult.OK Then
            Dim strFileunnamed_13 As String = dlgOpenFileunnamed_13.FileName
            textBoxPfadunnamed_13.Text = strFileunnamed_13

            ' CopyFile below does not overwrite, so a leftover Temp copy is deleted first. The old
            ' .unzlib is removed only when the .bin was also present.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_13.bin") = True Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_13.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_13.bin.unzlib") = True Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_13.bin.unzlib")
                End If
            End If
            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_13.Text, Application.StartupPath & "/Temp/unnamed_13.bin")

            ' zlibtool.exe runs with -d on the Temp copy. WaitForExit holds the handler until the
            ' tool ends, because the unnamed_13.bin.unzlib it is expected to leave in Temp is
            ' opened next.
            Dim prozessBegin As New Process 'Erstelle neuen Prozess
            prozessBegin.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            prozessBegin.StartInfo.FileName = "zlibtool.exe" '------------Prozess Name
            prozessBegin.StartInfo.Arguments = "unnamed_13.bin -d" 'Argumente
            prozessBegin.StartInfo.WindowStyle = ProcessWindowStyle.Normal ' Vers. der Fenster
            prozessBegin.Start() '---------------Prozess Starten
            prozessBegin.WaitForExit() '------Warte bis Prozess gestoppt wurde
            prozessBegin.Close()

            FileBinWriterUnnamed13 = New BinaryWriter(File.Open(Application.StartupPath & "\Temp\unnamed_13.bin.unzlib", FileMode.Open))

            Try
                ' The upper bound (121056 + 6208) * 1 = 127264 gives 127265 bytes. All of them are
                ' copied from kompletniOF starting at 1861216 and written at position 32 of the
                ' expanded file, replacing what is there and extending the file if it is shorter.
                Dim FileContentunnamed_13((121056 + 6208) * 1) As Byte
                System.Buffer.BlockCopy(kompletniOF, 1861216, FileContentunnamed_13, 0, FileContentunnamed_13.Length)

                FileBinWriterUnnamed13.BaseStream.Position = 32
                FileBinWriterUnnamed13.Write(FileContentunnamed_13)
            Finally
                'Schließen
                FileBinWriterUnnamed13.Close()
            End Try

            ' The second run has no -d and works on the patched .unzlib. The handler expects it to
            ' produce unnamed_13.bin.unzlib.zlib, which is renamed and moved below.
            Dim prozessEnd As New Process 'Erstelle neuen Prozess
            prozessEnd.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            prozessEnd.StartInfo.FileName = "zlibtool.exe" '------------Prozess Name
            prozessEnd.StartInfo.Arguments = "unnamed_13.bin.unzlib" 'Argumente
            prozessEnd.StartInfo.WindowStyle = ProcessWindowStyle.Normal ' Vers. der Fenster
            prozessEnd.Start() '---------------Prozess Starten
            prozessEnd.WaitForExit() '------Warte bis Prozess gestoppt wurde
            prozessEnd.Close()

            ' Lösche unnamed_13.bin
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_13.bin")
            ' Lösche unnamed_13.bin.unzlib
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_13.bin.unzlib")
            ' Benennen
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_13.bin.unzlib.zlib", "unnamed_13.bin")

            ' Verschiebe Temp/unnamed_13.bin an den ursprünglichen Pfad
            My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_13.Text)
            ' MoveFile does not overwrite either, so the original file is deleted just before the
            ' move. If the move fails after that delete, only the Temp copy remains.
            My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_13.bin", textBoxPfadunnamed_13.Text)

            MessageBox.Show("Kit´s relinked !!", "Done...", MessageBoxButtons.OK)

        End If

    End Sub

#End Region

'-----------------------------------------------------------------------------------------

End Class
