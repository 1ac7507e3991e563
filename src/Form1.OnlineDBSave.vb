' Writes edited player data back into a binary file whose path is in TextBox3, treating it as a
' run of 220-byte records where record i's windows start at fixed bases (296, 298, 304, 306) plus
' i * 220. Each pass reads the whole file into memory and copies one record window into a scratch
' buffer. It builds a PESLib.Player.Player from that buffer and fills PESLib helper objects from
' the matching _ListOfPlayers entry. It then copies the buffer back to the same offset and
' rewrites the file. Both handlers rely on _ListOfPlayers being indexed the same way as
' listBoxPlayerList. The second handler then reopens the file with a BinaryWriter to patch the age
' byte and the boots value of the selected record, so every WriteAllBytes must come before that
' stream is opened.
Imports System.IO
Imports PESLib
Imports checksum
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Private vars"
#End Region

    ''' <summary>
    ''' Runs two passes over records 0 through the selected list index, one at base 298 and one at
    ''' base 296, then overwrites the source file with the patched image.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        ' With no loaded players there is nothing to map, so the file is neither read nor
        ' rewritten.
        If _ListOfPlayers.Count = 0 Then
            Return
        End If

        Dim b1() As Byte
        Dim b2() As Byte
        Dim sfd As New SaveFileDialog
        Dim _player As PESLib.Player.Player
        Dim _ability As PESLib.Player.Abilities

        sfd.DefaultExt = "bin"
        sfd.FileName = "*.*"
        sfd.Filter = "Bin-File (*.*)|*.*"
        sfd.FilterIndex = 1
        sfd.OverwritePrompt = True
        sfd.Title = "Datei speichern"

        ' The path in TextBox3 must name an existing file, and the whole file is held in b2. Every
        ' record window is patched in this array before a single write at the end.
        b2 = File.ReadAllBytes(TextBox3.Text)
        ' The upper bound of 220 gives 221 elements. The copies fill only elements 0 to 219, so
        ' the last element stays 0.
        b1 = New Byte(220) {}

        ' A SelectedIndex of -1 makes the range 0 To -1, so the loop body never runs and the file
        ' is written back unchanged.
        For i As Integer = 0 To listBoxPlayerList.SelectedIndex

            With _ListOfPlayers(i)

                ' The window for player i starts at 298 + i * 220; for i = 2 that is byte 738, and
                ' the copy reads 738 to 957. A file shorter than the last window's end makes
                ' BlockCopy throw ArgumentException.
                Buffer.BlockCopy(b2, 298 + i * 220, b1, 0, 220)

                ' The Player is built from b1 after the copy, so it sees the stored bytes of this
                ' record.
                _player = New Player.Player(b1)



                Dim _playerName As New Player.PlayerName()
                _playerName.Name = .name
                _playerName.Shirts = .shirtname
                _playerName.Commentary = .commentary
                _playerName.Spacing = .spacing

                Dim _basicSetting As New Player.BasicSettings()
                _basicSetting.Injury = .injury
                _basicSetting.Nationality = .nationality
                _basicSetting.StrongerFoot = .strongerfoot


                Dim _physique As New Player.Physique
                _physique.Height = .height
                _physique.Weigth = .weight


                ' Whatever b1 holds now goes back to the same window, so the final WriteAllBytes
                ' persists it.
                Buffer.BlockCopy(b1, 0, b2, 298 + i * 220, 220)

            End With
        Next
        ' This pass uses base 296, two bytes before the first pass's windows, so the windows
        ' overlap by 218 bytes. Running second, its copies decide the final content of the shared
        ' bytes.
        For i As Integer = 0 To listBoxPlayerList.SelectedIndex

            With _ListOfPlayers(i)

                Buffer.BlockCopy(b2, 296 + i * 220, b1, 0, 220)

                _player = New Player.Player(b1)

                _ability = New Player.Abilities()

                _ability.Attack = .attack
                _ability.Acceleration = .acceleration
                _ability.Aggression = .aggression
                _ability.Agility = .agility
                _ability.Body = .body
                _ability.Condition = .condition
                _ability.Defense = .defence
                _ability.DribbleAcc = .dribleacc
                _ability.DribbleSpeed = .driblespeed
                _ability.FKAcc = .fkacc
                _ability.GKSkill = .gkskill
                _ability.Header = .header
                _ability.Jump = .jump
                _ability.LongPassAcc = .longpassacc
                _ability.LongPassSpd = .longpassspeed
                _ability.Mentality = .mentality
                _ability.Response = .response
                _ability.ShootAcc = .shotacc
                _ability.ShootPower = .shotpower
                _ability.ShootTech = .shottech
                _ability.ShortPassAcc = .shortpassacc
                _ability.ShortPassSpd = .shortpassspd
                _ability.Stamina = .stamina
                _ability.Swerve = .swerve
                _ability.Teamwork = .teamwork
                _ability.Technique = .technique
                _ability.TopSpeed = .topspeed
                _ability.WeakFootAccurancy = .weakfootacc
                _ability.WeakFootFreq = .weakfootfreq

                Buffer.BlockCopy(b1, 0, b2, 296 + i * 220, 220)

            End With

        Next
        ' Replaces the whole file with the patched image; the dialog configured above is never
        ' shown, so the target is always the file that was read.
        File.WriteAllBytes(TextBox3.Text, b2)

    End Sub

    ''' <summary>
    ''' Needs a selected player as well as a loaded list. It runs several copy passes at different
    ''' bases, writes the file twice, and finally patches age and boots in place through a stream.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSavePlayerOnlineDB.Click

        If _ListOfPlayers.Count = 0 Then
            Return
        End If
        ' Without this guard, the stream section further down would compute offsets from an index
        ' of -1.
        If listBoxPlayerList.SelectedIndex < 0 Then Return

        Dim b1() As Byte
        Dim b2() As Byte
        Dim sfd As New SaveFileDialog
        Dim _player As PESLib.Player.Player
        Dim _basicSetting As PESLib.Player.BasicSettings
        Dim _Physique As PESLib.Player.Physique
        Dim _spec As PESLib.Player.SpecialAbilities
        Dim _Motion As PESLib.Player.Motion
        Dim _pos As PESLib.Player.Position
        Dim _ability As PESLib.Player.Abilities

        sfd.DefaultExt = "bin"
        sfd.FileName = "*.*"
        sfd.Filter = "Bin-File (*.*)|*.*"
        sfd.FilterIndex = 1
        sfd.OverwritePrompt = True
        sfd.Title = "Datei speichern"

        b2 = File.ReadAllBytes(TextBox3.Text)
        b1 = New Byte(220) {}

        ' Because the body also adds 1 to i, each iteration advances i by two. For SelectedIndex =
        ' 3, records 0 and 2 are processed, and i then becomes 4, which ends the loop.
        For i As Integer = 0 To listBoxPlayerList.SelectedIndex

            With _ListOfPlayers(i)

                Buffer.BlockCopy(b2, 298 + i * 220, b1, 0, 220)

                _player = New Player.Player(b1)

                Dim _playerName As New Player.PlayerName()
                _playerName.Name = .name
                _playerName.Shirts = .shirtname
                _playerName.Spacing = .spacing

                _basicSetting = New Player.BasicSettings()
                _basicSetting.Injury = .injury
                _basicSetting.Nationality = .nationality


                Buffer.BlockCopy(b1, 0, b2, 298 + i * 220, 220)

                ' Changing the For variable inside the body changes the loop's progress. This is
                ' why this pass and the next three visit only even record indexes from 0.
                i = i + 1

            End With

        Next
        For i As Integer = 0 To listBoxPlayerList.SelectedIndex

            With _ListOfPlayers(i)


                ' Base 304 is six bytes past the name pass's base 298. For i = 2 the window is 744
                ' to 963.
                Buffer.BlockCopy(b2, 304 + i * 220, b1, 0, 220)


                _player = New Player.Player(b1)

                _basicSetting = New Player.BasicSettings()
                _basicSetting.Nationality = .nationality


                _Physique = New Player.Physique
                _Physique.Height = .height
                _Physique.Weigth = .weight

                Buffer.BlockCopy(b1, 0, b2, 304 + i * 220, 220)

                i = i + 1

            End With

        Next



        For i As Integer = 0 To listBoxPlayerList.SelectedIndex

            With _ListOfPlayers(i)

                ' Base 306 needs the file to be two bytes longer than the 304 pass for the same
                ' record count.
                Buffer.BlockCopy(b2, 306 + i * 220, b1, 0, 220)

                _player = New Player.Player(b1)

                _basicSetting = New Player.BasicSettings()
                _basicSetting.Nationality = .nationality


                Buffer.BlockCopy(b1, 0, b2, 306 + i * 220, 220)

                i = i + 1

            End With

        Next


        For i As Integer = 0 To listBoxPlayerList.SelectedIndex

            With _ListOfPlayers(i)

                ' Same base 296 as the abilities pass in the menu handler. This pass also fills
                ' stronger foot, positions, motion styles and special abilities from the list
                ' entry.
                Buffer.BlockCopy(b2, 296 + i * 220, b1, 0, 220)

                _player = New Player.Player(b1)

                _ability = New Player.Abilities()

                _ability.Attack = .attack
                _ability.Acceleration = .acceleration
                _ability.Aggression = .aggression
                _ability.Agility = .agility
                _ability.Body = .body
                _ability.Condition = .condition
                _ability.Defense = .defence
                _ability.DribbleAcc = .dribleacc
                _ability.DribbleSpeed = .driblespeed
                _ability.FKAcc = .fkacc
                _ability.GKSkill = .gkskill
                _ability.Header = .header
                _ability.Jump = .jump
                _ability.LongPassAcc = .longpassacc
                _ability.LongPassSpd = .longpassspeed
                _ability.Mentality = .mentality
                _ability.Response = .response
                _ability.ShootAcc = .shotacc
                _ability.ShootPower = .shotpower
                _ability.ShootTech = .shottech
                _ability.ShortPassAcc = .shortpassacc
                _ability.ShortPassSpd = .shortpassspd
                _ability.Stamina = .stamina
                _ability.Swerve = .swerve
                _ability.Teamwork = .teamwork
                _ability.Technique = .technique
                _ability.TopSpeed = .topspeed
                _ability.WeakFootAccurancy = .weakfootacc
                _ability.WeakFootFreq = .weakfootfreq

                _basicSetting = New Player.BasicSettings()
                _basicSetting.StrongerFoot = .strongerfoot

                _pos = New Player.Position()
                _pos.FavoriteSide = .favoriteside
                _pos.Registered = (.registered)
                _pos.AM = (.AM)
                _pos.CB = (.CB)
                _pos.CF = (.CF)
                _pos.CM = (.CM)
                _pos.DM = (.DM)
                _pos.GK = (.GK)
                _pos.SB = (.SB)
                _pos.SM = (.SM)
                _pos.SS = (.SS)
                _pos.SW = (.SW)
                _pos.WB = (.WB)
                _pos.WF = (.WF)


                _Motion = New Player.Motion()
                _Motion.DK = .dkstyle
                _Motion.Dribble = .dribblestyle
                _Motion.FK = .fkstyle
                _Motion.PK = (.pkstyle)


                _spec = New Player.SpecialAbilities()
                _spec.Centre = (.centre)
                _spec.Covering = (.covering)
                _spec.DFControl = (.dlinecontrol)
                _spec.DFPositioning = (.lines)
                _spec.Dribbling = (.dribling)
                _spec.LongShooting = (.midleshoot)
                _spec.LongThrow = (.longthrow)
                _spec.Marking = (.marking)
                _spec.OneTouchPass = (.onetouchpass)
                _spec.Outside = (.outside)
                _spec.Passing = (.passing)
                _spec.Penalties = (.penalties)
                _spec.PenaltyStopper = (.penaltystop)
                _spec.Playmaking = (.playmaking)
                _spec.Position = (.positioning)
                _spec.PostPlayer = (.postplayer)
                _spec.Reaction = (.reaction)
                _spec.Scoring = (.scoring)
                _spec.Scoring1on1 = (.oneononescoring)
                _spec.Side = (.side)
                _spec.SlideTackle = (.sliding)
                _spec.Stopper1on1 = (.oneononestop)
                _spec.TacticalDribbling = (.tacticdrible)

                Buffer.BlockCopy(b1, 0, b2, 296 + i * 220, 220)
                i = i + 1

            End With

        Next

        ' First write, saving the image after the even-index passes; the passes below keep
        ' patching the same b2 in memory.
        File.WriteAllBytes(TextBox3.Text, b2)


        ' Starting at 1 and still stepping by two visits records 1, 3, 5 and so on, the odd
        ' indexes the earlier passes skipped. A SelectedIndex of 0 skips this loop entirely.
        For i As Integer = 1 To listBoxPlayerList.SelectedIndex

            With _ListOfPlayers(i)

                Buffer.BlockCopy(b2, 298 + i * 220, b1, 0, 220)

                _player = New Player.Player(b1)

                Dim _playerName As New Player.PlayerName()
                _playerName.Name = .name
                _playerName.Shirts = .shirtname
                _playerName.Spacing = .spacing

                _basicSetting = New Player.BasicSettings()
                _basicSetting.Injury = .injury
                _basicSetting.Nationality = .nationality


                Buffer.BlockCopy(b1, 0, b2, 298 + i * 220, 220)
                i = i + 1

            End With

        Next


        ' Odd-index counterpart of the base 304 pass; there is no odd-index pass at base 306.
        For i As Integer = 1 To listBoxPlayerList.SelectedIndex

            With _ListOfPlayers(i)


                Buffer.BlockCopy(b2, 304 + i * 220, b1, 0, 220)


                _player = New Player.Player(b1)

                _basicSetting = New Player.BasicSettings()
                _basicSetting.Nationality = .nationality


                _Physique = New Player.Physique
                _Physique.Height = .height
                _Physique.Weigth = .weight


                Buffer.BlockCopy(b1, 0, b2, 304 + i * 220, 220)
                i = i + 1

            End With

        Next


        ' Odd-index counterpart of the base 296 pass, filling the same ability, position, motion
        ' and special-ability objects.
        For i As Integer = 1 To listBoxPlayerList.SelectedIndex

            With _ListOfPlayers(i)

                Buffer.BlockCopy(b2, 296 + i * 220, b1, 0, 220)

                _player = New Player.Player(b1)

                _ability = New Player.Abilities()

                _ability.Attack = .attack
                _ability.Acceleration = .acceleration
                _ability.Aggression = .aggression
                _ability.Agility = .agility
                _ability.Body = .body
                _ability.Condition = .condition
                _ability.Defense = .defence
                _ability.DribbleAcc = .dribleacc
                _ability.DribbleSpeed = .driblespeed
                _ability.FKAcc = .fkacc
                _ability.GKSkill = .gkskill
                _ability.Header = .header
                _ability.Jump = .jump
                _ability.LongPassAcc = .longpassacc
                _ability.LongPassSpd = .longpassspeed
                _ability.Mentality = .mentality
                _ability.Response = .response
                _ability.ShootAcc = .shotacc
                _ability.ShootPower = .shotpower
                _ability.ShootTech = .shottech
                _ability.ShortPassAcc = .shortpassacc
                _ability.ShortPassSpd = .shortpassspd
                _ability.Stamina = .stamina
                _ability.Swerve = .swerve
                _ability.Teamwork = .teamwork
                _ability.Technique = .technique
                _ability.TopSpeed = .topspeed
                _ability.WeakFootAccurancy = .weakfootacc
                _ability.WeakFootFreq = .weakfootfreq

                _basicSetting = New Player.BasicSettings()
                _basicSetting.StrongerFoot = .strongerfoot

                _pos = New Player.Position()
                _pos.FavoriteSide = .favoriteside
                _pos.Registered = (.registered)
                _pos.AM = (.AM)
                _pos.CB = (.CB)
                _pos.CF = (.CF)
                _pos.CM = (.CM)
                _pos.DM = (.DM)
                _pos.GK = (.GK)
                _pos.SB = (.SB)
                _pos.SM = (.SM)
                _pos.SS = (.SS)
                _pos.SW = (.SW)
                _pos.WB = (.WB)
                _pos.WF = (.WF)


                _Motion = New Player.Motion()
                _Motion.DK = .dkstyle
                _Motion.Dribble = .dribblestyle
                _Motion.FK = .fkstyle
                _Motion.PK = (.pkstyle)


                _spec = New Player.SpecialAbilities()
                _spec.Centre = (.centre)
                _spec.Covering = (.covering)
                _spec.DFControl = (.dlinecontrol)
                _spec.DFPositioning = (.lines)
                _spec.Dribbling = (.dribling)
                _spec.LongShooting = (.midleshoot)
                _spec.LongThrow = (.longthrow)
                _spec.Marking = (.marking)
                _spec.OneTouchPass = (.onetouchpass)
                _spec.Outside = (.outside)
                _spec.Passing = (.passing)
                _spec.Penalties = (.penalties)
                _spec.PenaltyStopper = (.penaltystop)
                _spec.Playmaking = (.playmaking)
                _spec.Position = (.positioning)
                _spec.PostPlayer = (.postplayer)
                _spec.Reaction = (.reaction)
                _spec.Scoring = (.scoring)
                _spec.Scoring1on1 = (.oneononescoring)
                _spec.Side = (.side)
                _spec.SlideTackle = (.sliding)
                _spec.Stopper1on1 = (.oneononestop)
                _spec.TacticalDribbling = (.tacticdrible)

                Buffer.BlockCopy(b1, 0, b2, 296 + i * 220, 220)

                i = i + 1

            End With

        Next
        ' This write must finish before the BinaryWriter below opens the file. Otherwise it would
        ' replace the age and boots bytes the stream writes.
        File.WriteAllBytes(TextBox3.Text, b2)

        Dim bw As BinaryWriter

        ' FileMode.Open requires the file to exist and writes in place without truncating, so only
        ' the bytes written below change.
        bw = New BinaryWriter(File.Open(TextBox3.Text, FileMode.Open))
        Try

            ' The range has one element, so the body runs once, for the selected record only.
            For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex

                ' The age byte sits 172 bytes past the record's base of 298. For SelectedIndex =
                ' 2, Position is 470 + 440 = 910.
                bw.BaseStream.Position = 470 + (i * 220)


                Dim B As Byte
                ' The text is converted to Byte at run time. Non-numeric text, or a value outside
                ' 0 to 255, throws before anything is written, and the Finally block still closes
                ' the stream.
                B = textBoxAge.Text


                ' The file stores the age minus 15 in one byte. For example, 25 is stored as 10.
                bw.Write(CByte(B - 15))


            Next

            ' Each recognised boots label writes its own fixed 16-bit value to the same record
            ' offset. A label that matches none of them leaves those bytes as they are.
            If comboBoxBoots.Text = "Adidas Predator" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    ' The boots field sits 158 bytes past the record's base of 298; for
                    ' SelectedIndex = 2 that is byte 896. BinaryWriter writes the 16-bit value as
                    ' two bytes, low byte first.
                    bw.BaseStream.Position = 456 + (i * 220)

                    Dim S5 As Short
                    S5 = "8192"
                    bw.Write(S5)

                    ' Closing inside the loop is possible only because the loop runs exactly once.
                    ' A second iteration would use a closed writer.
                    bw.Close()
                Next

            ElseIf comboBoxBoots.Text = "Adidas Adipur" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    ' Values above 32767 are declared UShort, because converting a string such as
                    ' this one to Short would overflow. Smaller values use Short, and both write
                    ' two bytes.
                    Dim S4 As UShort
                    S4 = "33552"
                    bw.Write(S4)

                    bw.Close()
                Next

            ElseIf comboBoxBoots.Text = "Adidas F50" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    Dim S3 As Short
                    S3 = "25376"
                    bw.Write(S3)

                    bw.Close()
                Next
            ElseIf comboBoxBoots.Text = "Nike Mercurial Vapor" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    ' Same two-byte write as the other branches; only the stored value differs.
                    Dim S8 As UShort
                    S8 = "49152"
                    bw.Write(S8)

                    bw.Close()
                Next
            ElseIf comboBoxBoots.Text = "Nike 2" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    Dim S7 As UShort
                    S7 = "57360"
                    bw.Write(S7)

                    bw.Close()
                Next
            ElseIf comboBoxBoots.Text = "Nike 3" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    Dim S2 As Short
                    S2 = "785"
                    bw.Write(S2)

                    bw.Close()
                Next
            ElseIf comboBoxBoots.Text = "Nike 4" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    Dim S1 As UShort
                    S1 = "41136"
                    bw.Write(S1)

                    bw.Close()
                Next
            ElseIf comboBoxBoots.Text = "Black Standard" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    ' The standard colour entries use the same offset and write size as the
                    ' branded entries.
                    Dim T1 As UShort
                    T1 = "33329"
                    bw.Write(T1)

                    bw.Close()

                Next
            ElseIf comboBoxBoots.Text = "White Standard" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    Dim T2 As UShort
                    T2 = "41489"
                    bw.Write(T2)

                    bw.Close()

                Next
            ElseIf comboBoxBoots.Text = "Red Standard" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    Dim T3 As UShort
                    T3 = "65041"
                    bw.Write(T3)

                    bw.Close()
                Next
            ElseIf comboBoxBoots.Text = "Yellow/Gold Standard" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    ' 8210 fits in Short, so this branch uses the signed type, like the other
                    ' values below 32768.
                    Dim T4 As Short
                    T4 = "8210"
                    bw.Write(T4)

                    bw.Close()
                Next
            ElseIf comboBoxBoots.Text = "Black-Red Adidas Predator" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    Dim T5 As Short
                    T5 = "16912"
                    bw.Write(T5)

                    bw.Close()
                Next
            ElseIf comboBoxBoots.Text = "Puma 1" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    Dim T6 As Short
                    T6 = "16641"
                    bw.Write(T6)

                    bw.Close()
                Next
            ElseIf comboBoxBoots.Text = "Puma 2" Then


                For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
                    bw.BaseStream.Position = 456 + (i * 220)

                    Dim T7 As Short
                    T7 = "8721"
                    bw.Write(T7)

                    bw.Close()
                Next
            Else
                ' No boots value is written for an unrecognised label; the stream is simply
                ' closed.
                bw.Close()
            End If
        Finally
            ' Runs even when the age conversion or a write throws, so the file is released.
            ' Closing an already closed writer again does not fail.
            bw.Close()
        End Try

    End Sub

End Class
