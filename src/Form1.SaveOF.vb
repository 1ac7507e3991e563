' Handles the form actions that write edits back to a binary option file at the path in
' textBoxPfad_PES2010_OF and export the stadium list. Renaming a team only changes the in-memory
' _ListOfPlayers entry for that team. The player save copies fixed 220-byte player records out of
' the file and back again, writes the file twice, and then patches the selected player's age and
' boot bytes in place. The SaveOF menu item computes a CRC32 over everything from byte 384 on and
' stores it at bytes 392 to 395, so the stored checksum matches the file only as it was when that
' item ran.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change to the text and stores the entry back at the selected team's index of
    ''' _ListOfPlayers. A team must be selected; index -1 makes the list indexer throw.
    ''' </summary>
    Private Sub textBoxTeamsRename_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textBoxTeamsRename.TextChanged

        ' The entry is read, changed and stored back at the same index, so the change persists
        ' even if ListOfPlayers is a value type.
        Dim tempListOfPlayer As ListOfPlayers = _ListOfPlayers(listBoxTeamList.SelectedIndex)
        tempListOfPlayer.name = textBoxTeamsRename.Text
        ' The injury field gets the name with spaces turned into underscores, so "Real Madrid"
        ' becomes "Real_Madrid".
        tempListOfPlayer.injury = textBoxTeamsRename.Text.Replace(" ", "_")
        _ListOfPlayers(listBoxTeamList.SelectedIndex) = tempListOfPlayer


    End Sub
    ''' <summary>
    ''' Saves the list entries for players 0 up to the selected player into the file at
    ''' textBoxPfad_PES2010_OF. It reads the whole file into playerFile and makes several passes,
    ''' each copying a 220-byte block out to byteArray and back at the same offset. It writes the
    ''' file, repeats the passes starting at index 1, and writes the file again. It then reopens the
    ''' file with a BinaryWriter to write the age byte and the boot bytes of the selected player
    ''' only.
    ''' </summary>
    Private Sub Button4_Click_2(sender As Object, e As EventArgs) Handles ButtonSavePlayerOF.Click
        ' With no player selected, SelectedIndex is -1, and leaving here keeps the loops and
        ' offsets below from using it.
        If listBoxPlayerList.SelectedIndex < 0 Then Exit Sub

        ' An empty list leaves the file untouched.
        If _ListOfPlayers.Count = 0 Then
            Exit Sub
        Else

            Dim saveDialog As New SaveFileDialog
            With saveDialog
                .DefaultExt = "bin"
                .FileName = "*.*"
                .Filter = "Bin-File (*.*)|*.*"
                .FilterIndex = 1
                .OverwritePrompt = True
                .Title = "Datei speichern"
            End With

            ' The whole file is read here. A missing or empty path makes ReadAllBytes throw before
            ' anything is written.
            Dim playerFile As Byte() = File.ReadAllBytes(textBoxPfad_PES2010_OF.Text)


            ' In VB the bound 220 is the upper index, so the array holds 221 bytes. Each BlockCopy
            ' fills and copies back only the first 220.
            Dim byteArray As Byte() = New Byte(220) {}

            ' Covers records 0 through the selected index, and uses the same index into
            ' _ListOfPlayers.
            For i = 0 To listBoxPlayerList.SelectedIndex
                Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)

                ' Record i starts at 341 * 2 + i * 220 = 682 + 220i, so for i = 3 the block runs
                ' from 1342 to 1561.
                Buffer.BlockCopy(playerFile, 341 * 2 + i * 220, byteArray, 0, 220)
                Dim playerStatsOne As New PESLib.Player.Player(byteArray)
                Dim playerNameStats As New PESLib.Player.PlayerName
                playerNameStats.Name = listOfPlayer.name
                playerNameStats.Shirts = listOfPlayer.shirtname
                playerNameStats.Spacing = listOfPlayer.spacing
                Dim BasicSettingsStats As New PESLib.Player.BasicSettings
                BasicSettingsStats.Injury = listOfPlayer.injury
                BasicSettingsStats.Nationality = listOfPlayer.nationality

                ' The block goes back to the offset it was read from, so the file length never
                ' changes.
                Buffer.BlockCopy(byteArray, 0, playerFile, 341 * 2 + i * 220, 220)
                i += 1
            Next

            For i = 0 To listBoxPlayerList.SelectedIndex
                Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)

                ' This pass reads from 688 + 220i, six bytes past the record start, so its
                ' 220-byte window takes in the first six bytes of the next record. On the last
                ' record of the file, BlockCopy throws if the window passes the end of the array.
                Buffer.BlockCopy(playerFile, 341 * 2 + 6 + i * 220, byteArray, 0, 220)
                Dim playerStatsOne As New PESLib.Player.Player(byteArray)
                Dim basicSettings As New PESLib.Player.BasicSettings
                basicSettings.Nationality = listOfPlayer.nationality
                Dim physique As New PESLib.Player.Physique
                physique.Height = listOfPlayer.height
                physique.Weigth = listOfPlayer.weight
                Buffer.BlockCopy(byteArray, 0, playerFile, 341 * 2 + 6 + i * 220, 220)
                i += 1
            Next

            For i = 0 To listBoxPlayerList.SelectedIndex
                Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)

                ' This pass is shifted eight bytes, to 690 + 220i.
                Buffer.BlockCopy(playerFile, 341 * 2 + 8 + i * 220, byteArray, 0, 220)
                Dim playerStatsOne As New PESLib.Player.Player(byteArray)

                Dim basicSettings As New PESLib.Player.BasicSettings
                basicSettings.Nationality = listOfPlayer.nationality

                Buffer.BlockCopy(byteArray, 0, playerFile, 341 * 2 + 8 + i * 220, 220)
            Next

            For i = 0 To listBoxPlayerList.SelectedIndex
                Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)
                ' This window starts two bytes before the record, at 680 + 220i, so for i = 0 it
                ' begins at byte 680.
                Buffer.BlockCopy(playerFile, 340 * 2 + i * 220, byteArray, 0, 220)
                Dim playerStatsOne As New PESLib.Player.Player(byteArray)

                ' Abilities, position, motion and special abilities are filled from the same list
                ' entry i as the record read into byteArray.
                Dim ability As New PESLib.Player.Abilities
                ability.Attack = listOfPlayer.attack
                ability.Acceleration = listOfPlayer.acceleration
                ability.Aggression = listOfPlayer.aggression
                ability.Agility = listOfPlayer.agility
                ability.Body = listOfPlayer.body
                ability.Condition = listOfPlayer.condition
                ability.Defense = listOfPlayer.defence
                ability.DribbleAcc = listOfPlayer.dribleacc
                ability.DribbleSpeed = listOfPlayer.driblespeed
                ability.FKAcc = listOfPlayer.fkacc
                ability.GKSkill = listOfPlayer.gkskill
                ability.Header = listOfPlayer.header
                ability.Jump = listOfPlayer.jump
                ability.LongPassAcc = listOfPlayer.longpassacc
                ability.LongPassSpd = listOfPlayer.longpassspeed
                ability.Mentality = listOfPlayer.mentality
                ability.Response = listOfPlayer.response
                ability.ShootAcc = listOfPlayer.shotacc
                ability.ShootPower = listOfPlayer.shotpower
                ability.ShootTech = listOfPlayer.shottech
                ability.ShortPassAcc = listOfPlayer.shortpassacc
                ability.ShortPassSpd = listOfPlayer.shortpassspd
                ability.Stamina = listOfPlayer.stamina
                ability.Swerve = listOfPlayer.swerve
                ability.Teamwork = listOfPlayer.teamwork
                ability.Technique = listOfPlayer.technique
                ability.TopSpeed = listOfPlayer.topspeed
                ability.WeakFootAccurancy = listOfPlayer.weakfootacc
                ability.WeakFootFreq = listOfPlayer.weakfootfreq


                Dim BasicSettingsStats As New PESLib.Player.BasicSettings
                BasicSettingsStats.StrongerFoot = listOfPlayer.strongerfoot

                Dim position As New PESLib.Player.Position
                position.FavoriteSide = listOfPlayer.favoriteside
                position.Registered = listOfPlayer.registered
                position.AM = listOfPlayer.AM
                position.CB = listOfPlayer.CB
                position.CF = listOfPlayer.CF
                position.CM = listOfPlayer.CM
                position.DM = listOfPlayer.DM
                position.GK = listOfPlayer.GK
                position.SB = listOfPlayer.SB
                position.SM = listOfPlayer.SM
                position.SS = listOfPlayer.SS
                position.SW = listOfPlayer.SW
                position.WB = listOfPlayer.WB
                position.WF = listOfPlayer.WF


                Dim motion As New PESLib.Player.Motion
                motion.DK = listOfPlayer.dkstyle
                motion.Dribble = listOfPlayer.dribblestyle
                motion.FK = listOfPlayer.fkstyle
                motion.PK = listOfPlayer.pkstyle

                Dim specialAbilities As New PESLib.Player.SpecialAbilities
                specialAbilities.Centre = listOfPlayer.centre
                specialAbilities.Covering = listOfPlayer.covering
                specialAbilities.DFControl = listOfPlayer.dlinecontrol
                specialAbilities.DFPositioning = listOfPlayer.lines
                specialAbilities.Dribbling = listOfPlayer.dribling
                specialAbilities.LongShooting = listOfPlayer.midleshoot
                specialAbilities.LongThrow = listOfPlayer.longthrow
                specialAbilities.Marking = listOfPlayer.marking
                specialAbilities.OneTouchPass = listOfPlayer.onetouchpass
                specialAbilities.Outside = listOfPlayer.outside
                specialAbilities.Passing = listOfPlayer.passing
                specialAbilities.Penalties = listOfPlayer.penalties
                specialAbilities.PenaltyStopper = listOfPlayer.penaltystop
                specialAbilities.Playmaking = listOfPlayer.playmaking
                specialAbilities.Position = listOfPlayer.positioning
                specialAbilities.PostPlayer = listOfPlayer.postplayer
                specialAbilities.Reaction = listOfPlayer.reaction
                specialAbilities.Scoring = listOfPlayer.scoring
                specialAbilities.Scoring1on1 = listOfPlayer.oneononescoring
                specialAbilities.Side = listOfPlayer.side
                specialAbilities.SlideTackle = listOfPlayer.sliding
                specialAbilities.Stopper1on1 = listOfPlayer.oneononestop
                specialAbilities.TacticalDribbling = listOfPlayer.tacticdrible


                Buffer.BlockCopy(byteArray, 0, playerFile, 340 * 2 + i * 220, 220)
                i += 1
            Next

            ' The first write replaces the whole file with playerFile. An exception after this
            ' point leaves the first round of passes already saved.
            IO.File.WriteAllBytes(textBoxPfad_PES2010_OF.Text, playerFile)

            ' The second round starts at index 1, so record 0 is left out. Its literal offsets
            ' 682, 688 and 680 equal the 341 * 2 based offsets of the first round.
            For i = 1 To listBoxPlayerList.SelectedIndex
                Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)

                ' Same record start as the first pass: for i = 2 it is 682 + 440 = 1122.
                Buffer.BlockCopy(playerFile, 682 + i * 220, byteArray, 0, 220)
                Dim playerStatsOne As New PESLib.Player.Player(byteArray)
                Dim playerNameStats As New PESLib.Player.PlayerName
                playerNameStats.Name = listOfPlayer.name
                playerNameStats.Shirts = listOfPlayer.shirtname
                playerNameStats.Spacing = listOfPlayer.spacing
                Dim BasicSettingsStats As New PESLib.Player.BasicSettings
                BasicSettingsStats.Injury = listOfPlayer.injury
                BasicSettingsStats.Nationality = listOfPlayer.nationality

                Buffer.BlockCopy(byteArray, 0, playerFile, 682 + i * 220, 220)
                i += 1
            Next
            For i = 1 To listBoxPlayerList.SelectedIndex
                Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)

                ' Like the earlier six-byte shift, this window also reaches six bytes into the
                ' following record.
                Buffer.BlockCopy(playerFile, 688 + i * 220, byteArray, 0, 220)
                Dim playerStatsOne As New PESLib.Player.Player(byteArray)
                Dim basicSettings As New PESLib.Player.BasicSettings
                basicSettings.Nationality = listOfPlayer.nationality
                Dim physique As New PESLib.Player.Physique
                physique.Height = listOfPlayer.height
                physique.Weigth = listOfPlayer.weight
                Buffer.BlockCopy(byteArray, 0, playerFile, 688 + i * 220, 220)
                i += 1
            Next

            For i = 1 To listBoxPlayerList.SelectedIndex
                Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)
                ' As in the fourth pass, the window starts two bytes before the record start.
                Buffer.BlockCopy(playerFile, 680 + i * 220, byteArray, 0, 220)
                Dim playerStatsOne As New PESLib.Player.Player(byteArray)

                Dim ability As New PESLib.Player.Abilities
                ability.Attack = listOfPlayer.attack
                ability.Acceleration = listOfPlayer.acceleration
                ability.Aggression = listOfPlayer.aggression
                ability.Agility = listOfPlayer.agility
                ability.Body = listOfPlayer.body
                ability.Condition = listOfPlayer.condition
                ability.Defense = listOfPlayer.defence
                ability.DribbleAcc = listOfPlayer.dribleacc
                ability.DribbleSpeed = listOfPlayer.driblespeed
                ability.FKAcc = listOfPlayer.fkacc
                ability.GKSkill = listOfPlayer.gkskill
                ability.Header = listOfPlayer.header
                ability.Jump = listOfPlayer.jump
                ability.LongPassAcc = listOfPlayer.longpassacc
                ability.LongPassSpd = listOfPlayer.longpassspeed
                ability.Mentality = listOfPlayer.mentality
                ability.Response = listOfPlayer.response
                ability.ShootAcc = listOfPlayer.shotacc
                ability.ShootPower = listOfPlayer.shotpower
                ability.ShootTech = listOfPlayer.shottech
                ability.ShortPassAcc = listOfPlayer.shortpassacc
                ability.ShortPassSpd = listOfPlayer.shortpassspd
                ability.Stamina = listOfPlayer.stamina
                ability.Swerve = listOfPlayer.swerve
                ability.Teamwork = listOfPlayer.teamwork
                ability.Technique = listOfPlayer.technique
                ability.TopSpeed = listOfPlayer.topspeed
                ability.WeakFootAccurancy = listOfPlayer.weakfootacc
                ability.WeakFootFreq = listOfPlayer.weakfootfreq


                Dim BasicSettingsStats As New PESLib.Player.BasicSettings
                BasicSettingsStats.StrongerFoot = listOfPlayer.strongerfoot

                Dim position As New PESLib.Player.Position
                position.FavoriteSide = listOfPlayer.favoriteside
                position.Registered = listOfPlayer.registered
                position.AM = listOfPlayer.AM
                position.CB = listOfPlayer.CB
                position.CF = listOfPlayer.CF
                position.CM = listOfPlayer.CM
                position.DM = listOfPlayer.DM
                position.GK = listOfPlayer.GK
                position.SB = listOfPlayer.SB
                position.SM = listOfPlayer.SM
                position.SS = listOfPlayer.SS
                position.SW = listOfPlayer.SW
                position.WB = listOfPlayer.WB
                position.WF = listOfPlayer.WF


                Dim motion As New PESLib.Player.Motion
                motion.DK = listOfPlayer.dkstyle
                motion.Dribble = listOfPlayer.dribblestyle
                motion.FK = listOfPlayer.fkstyle
                motion.PK = listOfPlayer.pkstyle

                Dim specialAbilities As New PESLib.Player.SpecialAbilities
                specialAbilities.Centre = listOfPlayer.centre
                specialAbilities.Covering = listOfPlayer.covering
                specialAbilities.DFControl = listOfPlayer.dlinecontrol
                specialAbilities.DFPositioning = listOfPlayer.lines
                specialAbilities.Dribbling = listOfPlayer.dribling
                specialAbilities.LongShooting = listOfPlayer.midleshoot
                specialAbilities.LongThrow = listOfPlayer.longthrow
                specialAbilities.Marking = listOfPlayer.marking
                specialAbilities.OneTouchPass = listOfPlayer.onetouchpass
                specialAbilities.Outside = listOfPlayer.outside
                specialAbilities.Passing = listOfPlayer.passing
                specialAbilities.Penalties = listOfPlayer.penalties
                specialAbilities.PenaltyStopper = listOfPlayer.penaltystop
                specialAbilities.Playmaking = listOfPlayer.playmaking
                specialAbilities.Position = listOfPlayer.positioning
                specialAbilities.PostPlayer = listOfPlayer.postplayer
                specialAbilities.Reaction = listOfPlayer.reaction
                specialAbilities.Scoring = listOfPlayer.scoring
                specialAbilities.Scoring1on1 = listOfPlayer.oneononescoring
                specialAbilities.Side = listOfPlayer.side
                specialAbilities.SlideTackle = listOfPlayer.sliding
                specialAbilities.Stopper1on1 = listOfPlayer.oneononestop
                specialAbilities.TacticalDribbling = listOfPlayer.tacticdrible


                Buffer.BlockCopy(byteArray, 0, playerFile, 680 + i * 220, 220)
                i += 1
            Next

            ' The second write again replaces the file with the whole array. The BinaryWriter
            ' below depends on this file existing, since FileMode.Open throws if it does not.
            IO.File.WriteAllBytes(textBoxPfad_PES2010_OF.Text, playerFile)

            ' The writer opens the saved file for in-place edits. Every write first sets
            ' BaseStream.Position, so nothing depends on where the previous write ended.
            Dim aFileStream As New BinaryWriter(File.Open(textBoxPfad_PES2010_OF.Text, FileMode.Open))
            Try
                ' This loop runs exactly once, for the selected player.
                For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    ' The age byte is 172 bytes into the record starting at 682, so for player 2
                    ' it sits at 854 + 440 = 1294.
                    aFileStream.BaseStream.Position = 854 + i * 220
                    ' The text converts implicitly to Byte, so non-numeric text or a value above
                    ' 255 throws here, before any byte is written.
                    Dim Dez As Byte = textBoxAge.Text
                    ' The file stores the age minus 15 in one byte, so an age of 25 is written as 10.
                    ' An age below 15 does not fit in the byte and throws.
                    aFileStream.Write(CByte(Dez - 15))
                Next


                'habe nur die standart vorhandenen Möglichkeiten im 2011er OF belasse
                If comboBoxBoots.Text = "Adidas Predator" Then
                    ' Each branch fires only on an exact match with its boot name. Any other combo
                    ' text writes no boot bytes and leaves the stored ones as they were.
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        ' Boot data sits 158 bytes into each 220-byte record from 682, 14 bytes before
                        ' the age. For player 2 that is 840 + 440 = 1280.
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' The string literal converts to Short at run time.
                        ' BinaryWriter.Write(Short) puts two bytes at the position, low byte
                        ' first.
                        Dim Dez As Short = "8192"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                ElseIf comboBoxBoots.Text = "Adidas Adipur" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' UShort is needed here because 33552 is above the Short maximum of 32767
                        ' and would overflow on conversion.
                        Dim Dez As UShort = "33552"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next

                ElseIf comboBoxBoots.Text = "Adidas F50" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        Dim Dez As Short = "25376"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                End If

                ' The following checks are separate Ifs rather than ElseIf, but each compares
                ' against a different exact string, so at most one branch of the whole chain runs.
                If comboBoxBoots.Text = "Nike Mercurial Vapor" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' 49152 exceeds the Short range as well, so it is declared UShort.
                        Dim Dez As UShort = "49152"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                End If

                If comboBoxBoots.Text = "Nike 2" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' Also above 32767, hence UShort.
                        Dim Dez As UShort = "57360"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                End If

                If comboBoxBoots.Text = "Nike 3" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' 785 fits in Short. Both types write the same two bytes for values up to
                        ' 32767.
                        Dim Dez As Short = "785"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                End If

                If comboBoxBoots.Text = "Nike 4" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        Dim Dez As UShort = "41136"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                End If

                If comboBoxBoots.Text = "Black Standard" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' Above 32767, so UShort.
                        Dim Dez As UShort = "33329"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                End If


                If comboBoxBoots.Text = "White Standard" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' UShort for the same range reason as 33329.
                        Dim Dez As UShort = "41489"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                End If

                If comboBoxBoots.Text = "Red Standard" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' 65041 is close to the UShort maximum of 65535 and still fits in two
                        ' bytes.
                        Dim Dez As UShort = "65041"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                End If

                If comboBoxBoots.Text = "Yellow/Gold Standard" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' Short suffices for 8210.
                        Dim Dez As Short = "8210"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                End If
                If comboBoxBoots.Text = "Black-Red Adidas Predator" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' 16912 fits in Short.
                        Dim Dez As Short = "16912"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                End If
                If comboBoxBoots.Text = "Puma 1" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' Fits in Short.
                        Dim Dez As Short = "16641"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next
                End If

                If comboBoxBoots.Text = "Puma 2" Then
                    For i = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                        aFileStream.BaseStream.Position = 840 + i * 220
                        ' Fits in Short. Like every branch, it writes two bytes at 840 + 220i for
                        ' the selected player.
                        Dim Dez As Short = "8721"
                        aFileStream.Write(Dez)
                        aFileStream.Close()
                    Next

                End If
            Finally
                ' Also closes the writer when the age conversion throws, so the file is released.
                aFileStream.Close()
            End Try


        End If
    End Sub

    ''' <summary>
    ''' Recomputes the file checksum. The bytes from offset 384 to the end are copied to
    ''' checksum.tmp, and the four checksum bytes in that copy are zeroed. A CRC32 is computed over
    ''' the temp file, its bytes are stored little-endian at file offsets 392 to 395, and the whole
    ''' file is written back. Run it after the player save, since the CRC covers the bytes as they
    ''' are at this moment.
    ''' </summary>
    Private Sub SaveOFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveOFToolStripMenuItem.Click
        Dim buff As Byte() = My.Computer.FileSystem.ReadAllBytes(textBoxPfad_PES2010_OF.Text)

        Dim d As New PesComplete.CRC32()
        Dim crc As Integer = 0
        ' The temp file path is relative, so it lands in the current working directory.
        ' FileMode.Create replaces any leftover copy.
        Dim fio As New IO.FileStream("checksum.tmp", IO.FileMode.Create)
        ' The copy holds Length - 384 bytes. A file shorter than 384 bytes makes the count
        ' negative and Write throws.
        fio.Write(buff, 384, buff.Length - 384)
        fio.Close()

        Dim buff2 As Byte() = My.Computer.FileSystem.ReadAllBytes("checksum.tmp")
        ' Temp indexes 8 to 11 are file offsets 392 to 395, where the CRC is stored, so the old
        ' stored value never feeds into the new checksum.
        For i As Integer = 8 To 11
            buff2(i) = 0
        Next
        ' FileMode.Open with the same length overwrites the temp copy byte for byte.
        fio = New IO.FileStream("checksum.tmp", IO.FileMode.Open)
        fio.Write(buff2, 0, buff2.Length)
        fio.Close()

        Dim fis As IO.FileStream
        fis = New IO.FileStream("checksum.tmp", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read, 8192)
        crc = d.GetCrc32(fis)
        fis.Close()

        ' X8 always yields eight uppercase hex digits, zero-padded. A negative Integer CRC prints
        ' as its two's complement, for example -1 as FFFFFFFF.
        Dim h As String = String.Format("{0:X8}", crc)
        Dim s As String = ""
        Dim y As Integer
        ' With eight digits, y starts at 6, the index of the last pair.
        y = Len(h) - 2
        Dim ii As Integer
        ii = 392
        ' y takes 6, 4, 2, 0 and stops at -2, so exactly four pairs are read from the end. For h =
        ' "1A2B3C4D", bytes 4D, 3C, 2B and 1A go to offsets 392, 393, 394 and 395.
        While y >= -1
            s = ""
            For ix As Integer = y To y + 1
                s &= h.Chars(ix)
            Next
            y -= 2
            ' The &H prefix makes Val read the pair as hex, so "4D" gives 77, which then narrows
            ' to Byte.
            buff(ii) = Val("&H" & s)
            ii += 1
        End While

        ' OpenOrCreate writes from the start. buff has the length the file had when read, so every
        ' byte is replaced.
        fio = New IO.FileStream(textBoxPfad_PES2010_OF.Text, IO.FileMode.OpenOrCreate)
        fio.Write(buff, 0, buff.Length)
        fio.Close()
        ' The temp file is removed only if nothing above threw.
        My.Computer.FileSystem.DeleteFile("checksum.tmp")

        MessageBox.Show("PES 2011 OF saved...", "Done...", MessageBoxButtons.OK)
    End Sub
    Private Sub ExportStadiumToCSVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportStadiumToCSVToolStripMenuItem.Click

        ' The CSV goes to an output folder beside the executable, and SaveListToCsv creates that
        ' folder if it is missing.
        Dim FilePath As String = Application.StartupPath & "\output\Stadium.csv"
        SaveListToCsv(listBoxStadium, FilePath)

        MessageBox.Show("Stadiums exportet, you find the File in the output Folder !")

    End Sub

    ''' <summary>
    ''' Writes each item of list as one line of the CSV file at path. The folder part is found at
    ''' the last "\" or "/", so a backslash path works on Windows and under Mono alike.
    ''' </summary>
    Private Sub SaveListToCsv(ByVal list As ListBox, ByVal path As String)
        ' LastIndexOf returns -1 when a separator is absent, so Max picks whichever kind appears
        ' last.
        Dim cut As Integer = Math.Max(path.LastIndexOf("\"), path.LastIndexOf("/"))
        ' When cut is not above 0, either there is no folder part or the separator is the first
        ' character, and no folder is created.
        If cut > 0 Then
            ' CreateDirectory also creates missing parent folders and does nothing if the folder
            ' already exists.
            Directory.CreateDirectory(path.Substring(0, cut))
        End If
        ' This StreamWriter constructor replaces an existing file rather than appending.
        Dim writer As New StreamWriter(path)
        For Each item As Object In list.Items
            ' Items are written as plain ToString text with no quoting, so a comma inside an item
            ' splits it into extra columns.
            writer.WriteLine(item.ToString())
        Next
        ' Closing flushes the buffered lines. Until then the file may be incomplete.
        writer.Close()
    End Sub
End Class
