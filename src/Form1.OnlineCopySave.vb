' Event handlers on the form that write edits back into binary files on disk. The Button7 handler
' runs six numeric inputs through the same steps: it turns each into a five-character string,
' joins three of them with a trailing "1", converts the joined string to a number, and writes the
' two resulting 16-bit values into the team record selected in listBoxTeamList. The save menu
' reads Temp\tempd.bin whole into one array. It walks 220-byte player windows at several base
' offsets, writes the array back, then reopens the file to patch the selected player's age byte.
' The remaining handlers open helper files, cycle the progress bar and switch the team lists to
' English names.
Imports System.IO
Imports color = WindowsApplication18.Radar.color

Partial Public Class Form1
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Each of the six NumericUpDown values goes through the same steps. It is divided by
  ''' 8.225806451612904, stored in a second NumericUpDown, turned into a string by bits.binäreZahl,
  ''' and padded to five characters. The text boxes and NumericUpDowns on color serve as scratch
  ''' storage between these steps, so every intermediate value stays visible on that form until the
  ''' clearing at the end.
  ''' </summary>
  Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

    ' FileMode.Open needs an existing file, so a bad path in textBoxPfadunnamed_13 throws here,
    ' before any control on color is changed.
    Dim bw8 As New BinaryWriter(File.Open(textBoxPfadunnamed_13.Text, FileMode.Open))
    color.TextBox12.Text = color.NumericUpDown7.Text
    ' binäreZahl receives NumericUpDown11.Text rather than the raw quotient, so the input goes
    ' through that control's text first; for example, 100 / 8.225806451612904 is about 12.157.
    color.NumericUpDown11.Text = CDbl(color.TextBox12.Text) / 8.225806451612904
    Dim bits As New BitString
    color.TextBox12.Text = bits.binäreZahl(color.NumericUpDown11.Text)
    ' Strings shorter than five characters get zeros appended on the right until they are five
    ' long, so "101" becomes "10100" and an empty result becomes "00000". Strings of five or more
    ' characters pass unchanged and make the joined string longer.
    If color.TextBox12.Text.Length = 0 Then
      color.TextBox12.Text = color.TextBox12.Text & "00000"
    ElseIf color.TextBox12.Text.Length = 1 Then
      color.TextBox12.Text = color.TextBox12.Text & "0000"
    ElseIf color.TextBox12.Text.Length = 2 Then
      color.TextBox12.Text = color.TextBox12.Text & "000"
    ElseIf color.TextBox12.Text.Length = 3 Then
      color.TextBox12.Text = color.TextBox12.Text & "00"
    ElseIf color.TextBox12.Text.Length = 4 Then
      color.TextBox12.Text = color.TextBox12.Text & "0"
    End If

    ' TextBox13 collects the pieces by appending, in the order NumericUpDown7, 6, 5, so it must be
    ' empty when the click starts; the clearing after the write provides that.
    color.TextBox13.Text = color.TextBox13.Text & color.TextBox12.Text
    color.TextBox14.Text = color.NumericUpDown6.Text
    color.NumericUpDown12.Text = CDbl(color.TextBox14.Text) / 8.225806451612904
    color.TextBox14.Text = bits.binäreZahl(color.NumericUpDown12.Text)

    If color.TextBox14.Text.Length = 0 Then
      color.TextBox14.Text = color.TextBox14.Text & "00000"
    ElseIf color.TextBox14.Text.Length = 1 Then
      color.TextBox14.Text = color.TextBox14.Text & "0000"
    ElseIf color.TextBox14.Text.Length = 2 Then
      color.TextBox14.Text = color.TextBox14.Text & "000"
    ElseIf color.TextBox14.Text.Length = 3 Then
      color.TextBox14.Text = color.TextBox14.Text & "00"
    ElseIf color.TextBox14.Text.Length = 4 Then
      color.TextBox14.Text = color.TextBox14.Text & "0"
    End If
    ' The second piece, from NumericUpDown6, lands directly after the first five characters.
    color.TextBox13.Text = color.TextBox13.Text & color.TextBox14.Text

    color.TextBox15.Text = color.NumericUpDown5.Text
    color.NumericUpDown13.Text = CDbl(color.TextBox15.Text) / 8.225806451612904
    color.TextBox15.Text = bits.binäreZahl(color.NumericUpDown13.Text)
    If color.TextBox15.Text.Length = 0 Then
      color.TextBox15.Text = color.TextBox15.Text & "00000"
    ElseIf color.TextBox15.Text.Length = 1 Then
      color.TextBox15.Text = color.TextBox15.Text & "0000"
    ElseIf color.TextBox15.Text.Length = 2 Then
      color.TextBox15.Text = color.TextBox15.Text & "000"
    ElseIf color.TextBox15.Text.Length = 3 Then
      color.TextBox15.Text = color.TextBox15.Text & "00"
    ElseIf color.TextBox15.Text.Length = 4 Then
      color.TextBox15.Text = color.TextBox15.Text & "0"
    End If
    color.TextBox13.Text = color.TextBox13.Text & color.TextBox15.Text
    ' Three five-character pieces plus this "1" make 16 characters, for example "10100" & "00011"
    ' & "11111" & "1". dezimalZahl turns that string into the decimal text that is later written
    ' with CUShort.
    color.TextBox13.Text = color.TextBox13.Text & "1"
    color.TextBox16.Text = bits.dezimalZahl(color.TextBox13.Text)

    ' The second group repeats the same steps for NumericUpDown8, 9 and 10, collecting into
    ' TextBox20 and ending in TextBox17.
    color.TextBox21.Text = color.NumericUpDown8.Text
    color.NumericUpDown16.Text = CDbl(color.TextBox21.Text) / 8.225806451612904
    color.TextBox21.Text = bits.binäreZahl(color.NumericUpDown16.Text)
    If color.TextBox21.Text.Length = 0 Then
      color.TextBox21.Text = color.TextBox21.Text & "00000"
    ElseIf color.TextBox21.Text.Length = 1 Then
      color.TextBox21.Text = color.TextBox21.Text & "0000"
    ElseIf color.TextBox21.Text.Length = 2 Then
      color.TextBox21.Text = color.TextBox21.Text & "000"
    ElseIf color.TextBox21.Text.Length = 3 Then
      color.TextBox21.Text = color.TextBox21.Text & "00"
    ElseIf color.TextBox21.Text.Length = 4 Then
      color.TextBox21.Text = color.TextBox21.Text & "0"
    End If
    color.TextBox20.Text = color.TextBox20.Text & color.TextBox21.Text


    color.TextBox19.Text = color.NumericUpDown9.Text
    color.NumericUpDown15.Text = CDbl(color.TextBox19.Text) / 8.225806451612904
    color.TextBox19.Text = bits.binäreZahl(color.NumericUpDown15.Text)
    If color.TextBox19.Text.Length = 0 Then
      color.TextBox19.Text = color.TextBox19.Text & "00000"
    ElseIf color.TextBox19.Text.Length = 1 Then
      color.TextBox19.Text = color.TextBox19.Text & "0000"
    ElseIf color.TextBox19.Text.Length = 2 Then
      color.TextBox19.Text = color.TextBox19.Text & "000"
    ElseIf color.TextBox19.Text.Length = 3 Then
      color.TextBox19.Text = color.TextBox19.Text & "00"
    ElseIf color.TextBox19.Text.Length = 4 Then
      color.TextBox19.Text = color.TextBox19.Text & "0"
    End If
    color.TextBox20.Text = color.TextBox20.Text & color.TextBox19.Text
    color.TextBox18.Text = color.NumericUpDown10.Text
    color.NumericUpDown14.Text = CDbl(color.TextBox18.Text) / 8.225806451612904
    color.TextBox18.Text = bits.binäreZahl(color.NumericUpDown14.Text)
    If color.TextBox18.Text.Length = 0 Then
      color.TextBox18.Text = color.TextBox18.Text & "00000"
    ElseIf color.TextBox18.Text.Length = 1 Then
      color.TextBox18.Text = color.TextBox18.Text & "0000"
    ElseIf color.TextBox18.Text.Length = 2 Then
      color.TextBox18.Text = color.TextBox18.Text & "000"
    ElseIf color.TextBox18.Text.Length = 3 Then
      color.TextBox18.Text = color.TextBox18.Text & "00"
    ElseIf color.TextBox18.Text.Length = 4 Then
      color.TextBox18.Text = color.TextBox18.Text & "0"
    End If
    color.TextBox20.Text = color.TextBox20.Text & color.TextBox18.Text

    ' The trailing "1" is added here too, so both values share the same 16-character layout.
    color.TextBox20.Text = color.TextBox20.Text & "1"

    color.TextBox17.Text = bits.dezimalZahl(color.TextBox20.Text)

    ' The loop body runs once, for the selected team. Team records are 388 bytes apart, so team 2
    ' writes at 1861322 + 776 = 1862098 and at 1862290. With nothing selected, SelectedIndex is -1
    ' and both positions fall 388 bytes before team 0's.
    For i As Integer = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex

      bw8.BaseStream.Position = 1861322 + i * 388
      ' BinaryWriter writes the UShort as two little-endian bytes, and CUShort throws
      ' OverflowException above 65535. TextBox17, built from NumericUpDown8 to 10, goes to the
      ' first offset. TextBox16, built from NumericUpDown7, 6 and 5, goes 192 bytes later.
      bw8.Write(CUShort(color.TextBox17.Text))
      bw8.BaseStream.Position = 1861514 + i * 388
      bw8.Write(CUShort(color.TextBox16.Text))
    Next
    bw8.Close()

    ' The boxes are emptied only when the write succeeds. If a conversion throws earlier,
    ' TextBox13 or TextBox20 keeps its partial bits, and the next click appends to them.
    color.TextBox17.Text = ""
    color.TextBox20.Text = ""
    color.TextBox18.Text = ""
    color.TextBox19.Text = ""
    color.TextBox21.Text = ""
    color.TextBox12.Text = ""
    color.TextBox13.Text = ""
    color.TextBox14.Text = ""
    color.TextBox15.Text = ""
    color.TextBox16.Text = ""

    bw8.Close()
  End Sub

  Private Sub ReadMeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadMeToolStripMenuItem.Click

    ' The file opens with whatever program the desktop associates with .txt. Without xdg-open on
    ' Unix, or without an association on Windows, Process.Start throws.
    OpenInShell(Application.StartupPath & "\Docs\Readme.txt")
  End Sub

  ''' <summary>
  ''' Works on the whole of Temp\tempd.bin held in playerFile. Each loop copies one 220-byte
  ''' (&amp;HDC) window into buffer and builds PESLib objects from buffer and the matching
  ''' _ListOfPlayers entry. It then copies the window back to the offset it came from. The array
  ''' goes to disk after the first four loops and again after the next three.
  ''' </summary>
  Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
    ' An empty list returns before tempd.bin is read, so the file is left as it is.
    If _ListOfPlayers.Count = 0 Then
      Return
    End If
    Dim writer As System.IO.BinaryWriter
    Dim playerFile As Byte() = System.IO.File.ReadAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\tempd.bin")
    ' New Byte(220) has 221 elements; each BlockCopy moves only the first 220.
    Dim buffer As Byte() = New Byte(220) {}
    ' Windows start at base + i * 220; in this pass, i = 3 gives &H12A + 660 = 298 + 660 = 958.
    ' _ListOfPlayers(i) throws if the index reaches past the list, and with no selection (-1) the
    ' loop body never runs.
    For i As Integer = 0 To listBoxPlayerList.SelectedIndex
      Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)
      System.Buffer.BlockCopy(playerFile, &H12A + (i * &HDC), buffer, 0, &HDC)
      Dim player As New PESLib.Player.Player(buffer)

      Dim playerName As New PESLib.Player.PlayerName
      playerName.Name = listOfPlayer.name
      playerName.Shirts = listOfPlayer.shirtname
      playerName.Spacing = listOfPlayer.spacing
      Dim basic_settings1 As New PESLib.Player.BasicSettings

      basic_settings1.Injury = listOfPlayer.injury
      basic_settings1.Nationality = listOfPlayer.nationality ' Natiolität bei Spielservariablen
      System.Buffer.BlockCopy(buffer, 0, playerFile, &H12A + (i * &HDC), &HDC)
      i += 1
    Next
    ' The same walk, with each window starting at &H130, six bytes past the first pass's base.
    For i As Integer = 0 To listBoxPlayerList.SelectedIndex
      Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)
      System.Buffer.BlockCopy(playerFile, &H130 + (i * &HDC), buffer, 0, &HDC)
      Dim player As New PESLib.Player.Player(buffer)

      Dim basic_settings As New PESLib.Player.BasicSettings
      basic_settings.Nationality = listOfPlayer.nationality
      Dim physique1 As New PESLib.Player.Physique
      physique1.Height = listOfPlayer.height
      physique1.Weigth = listOfPlayer.weight
      System.Buffer.BlockCopy(buffer, 0, playerFile, &H130 + (i * &HDC), &HDC)
      i += 1
    Next
    ' Base &H132, two bytes past the previous pass.
    For i As Integer = 0 To listBoxPlayerList.SelectedIndex
      Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)
      System.Buffer.BlockCopy(playerFile, &H132 + (i * &HDC), buffer, 0, &HDC)
      Dim player As New PESLib.Player.Player(buffer)
      Dim basic_settings1 As New PESLib.Player.BasicSettings
      basic_settings1.Nationality = listOfPlayer.nationality
      System.Buffer.BlockCopy(buffer, 0, playerFile, &H132 + (i * &HDC), &HDC)
      i += 1
    Next
    ' Base &H128, two bytes before the first pass's base, with the largest set of fields taken
    ' from listOfPlayer.
    For i As Integer = 0 To listBoxPlayerList.SelectedIndex
      Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)
      System.Buffer.BlockCopy(playerFile, &H128 + (i * &HDC), buffer, 0, &HDC)
      Dim player As New PESLib.Player.Player(buffer)
      Dim abilities As New PESLib.Player.Abilities

      abilities.Attack = listOfPlayer.attack
      abilities.Acceleration = listOfPlayer.acceleration
      abilities.Aggression = listOfPlayer.aggression
      abilities.Agility = listOfPlayer.agility
      abilities.Body = listOfPlayer.body
      abilities.Condition = listOfPlayer.condition
      abilities.Defense = listOfPlayer.defence
      abilities.DribbleAcc = listOfPlayer.dribleacc
      abilities.DribbleSpeed = listOfPlayer.driblespeed
      abilities.FKAcc = listOfPlayer.fkacc
      abilities.GKSkill = listOfPlayer.gkskill
      abilities.Header = listOfPlayer.header
      abilities.Jump = listOfPlayer.jump
      abilities.LongPassAcc = listOfPlayer.longpassacc
      abilities.LongPassSpd = listOfPlayer.longpassspeed
      abilities.Mentality = listOfPlayer.mentality
      abilities.Response = listOfPlayer.response
      abilities.ShootAcc = listOfPlayer.shotacc
      abilities.ShootPower = listOfPlayer.shotpower
      abilities.ShootTech = listOfPlayer.shottech
      abilities.ShortPassAcc = listOfPlayer.shortpassacc
      abilities.ShortPassSpd = listOfPlayer.shortpassspd
      abilities.Stamina = listOfPlayer.stamina
      abilities.Swerve = listOfPlayer.swerve
      abilities.Teamwork = listOfPlayer.teamwork
      abilities.Technique = listOfPlayer.technique
      abilities.TopSpeed = listOfPlayer.topspeed
      abilities.WeakFootAccurancy = listOfPlayer.weakfootacc
      abilities.WeakFootFreq = listOfPlayer.weakfootfreq
      Dim basic_settings2 As New PESLib.Player.BasicSettings

      basic_settings2.StrongerFoot = listOfPlayer.strongerfoot
      Dim position1 As New PESLib.Player.Position

      position1.FavoriteSide = listOfPlayer.favoriteside
      position1.Registered = listOfPlayer.registered
      position1.AM = listOfPlayer.AM
      position1.CB = listOfPlayer.CB
      position1.CF = listOfPlayer.CF
      position1.CM = listOfPlayer.CM
      position1.DM = listOfPlayer.DM
      position1.GK = listOfPlayer.GK
      position1.SB = listOfPlayer.SB
      position1.SM = listOfPlayer.SM
      position1.SS = listOfPlayer.SS
      position1.SW = listOfPlayer.SW
      position1.WB = listOfPlayer.WB
      position1.WF = listOfPlayer.WF
      Dim motion As New PESLib.Player.Motion

      motion.DK = listOfPlayer.dkstyle
      motion.Dribble = listOfPlayer.dribblestyle
      motion.FK = listOfPlayer.fkstyle
      motion.PK = listOfPlayer.pkstyle
      Dim special_abilities As New PESLib.Player.SpecialAbilities

      special_abilities.Centre = listOfPlayer.centre
      special_abilities.Covering = listOfPlayer.covering
      special_abilities.DFControl = listOfPlayer.dlinecontrol
      special_abilities.DFPositioning = listOfPlayer.lines
      special_abilities.Dribbling = listOfPlayer.dribling
      special_abilities.LongShooting = listOfPlayer.midleshoot
      special_abilities.LongThrow = listOfPlayer.longthrow
      special_abilities.Marking = listOfPlayer.marking
      special_abilities.OneTouchPass = listOfPlayer.onetouchpass
      special_abilities.Outside = listOfPlayer.outside
      special_abilities.Passing = listOfPlayer.passing
      special_abilities.Penalties = listOfPlayer.penalties
      special_abilities.PenaltyStopper = listOfPlayer.penaltystop
      special_abilities.Playmaking = listOfPlayer.playmaking
      special_abilities.Position = listOfPlayer.positioning
      special_abilities.PostPlayer = listOfPlayer.postplayer
      special_abilities.Reaction = listOfPlayer.reaction
      special_abilities.Scoring = listOfPlayer.scoring
      special_abilities.Scoring1on1 = listOfPlayer.oneononescoring
      special_abilities.Side = listOfPlayer.side
      special_abilities.SlideTackle = listOfPlayer.sliding
      special_abilities.Stopper1on1 = listOfPlayer.oneononestop
      special_abilities.TacticalDribbling = listOfPlayer.tacticdrible

      System.Buffer.BlockCopy(buffer, 0, playerFile, &H128 + (i * &HDC), &HDC)
      i += 1
    Next

    ' Writes all four passes at once; until now the passes read and wrote only the in-memory
    ' array.
    System.IO.File.WriteAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\tempd.bin", playerFile)

    ' The next three passes start at index 1 and repeat the &H12A, &H130 and &H128 windows on the
    ' array that was just saved.
    For i As Integer = 1 To listBoxPlayerList.SelectedIndex
      Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)
      System.Buffer.BlockCopy(playerFile, &H12A + (i * &HDC), buffer, 0, &HDC)
      Dim player As New PESLib.Player.Player(buffer)

      Dim playerName As New PESLib.Player.PlayerName
      playerName.Name = listOfPlayer.name
      playerName.Shirts = listOfPlayer.shirtname
      playerName.Spacing = listOfPlayer.spacing
      Dim basic_settings1 As New PESLib.Player.BasicSettings

      basic_settings1.Injury = listOfPlayer.injury
      basic_settings1.Nationality = listOfPlayer.nationality ' Natiolität bei Spielservariablen
      System.Buffer.BlockCopy(buffer, 0, playerFile, &H12A + (i * &HDC), &HDC)
      i += 1
    Next
    For i As Integer = 1 To listBoxPlayerList.SelectedIndex
      Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)
      System.Buffer.BlockCopy(playerFile, &H130 + (i * &HDC), buffer, 0, &HDC)
      Dim player As New PESLib.Player.Player(buffer)

      Dim basic_settings As New PESLib.Player.BasicSettings
      basic_settings.Nationality = listOfPlayer.nationality
      Dim physique1 As New PESLib.Player.Physique
      physique1.Height = listOfPlayer.height
      physique1.Weigth = listOfPlayer.weight
      System.Buffer.BlockCopy(buffer, 0, playerFile, &H130 + (i * &HDC), &HDC)
      i += 1
    Next


    For i As Integer = 1 To listBoxPlayerList.SelectedIndex
      Dim listOfPlayer As ListOfPlayers = _ListOfPlayers(i)
      System.Buffer.BlockCopy(playerFile, &H128 + (i * &HDC), buffer, 0, &HDC)
      Dim player As New PESLib.Player.Player(buffer)
      Dim abilities As New PESLib.Player.Abilities

      abilities.Attack = listOfPlayer.attack
      abilities.Acceleration = listOfPlayer.acceleration
      abilities.Aggression = listOfPlayer.aggression
      abilities.Agility = listOfPlayer.agility
      abilities.Body = listOfPlayer.body
      abilities.Condition = listOfPlayer.condition
      abilities.Defense = listOfPlayer.defence
      abilities.DribbleAcc = listOfPlayer.dribleacc
      abilities.DribbleSpeed = listOfPlayer.driblespeed
      abilities.FKAcc = listOfPlayer.fkacc
      abilities.GKSkill = listOfPlayer.gkskill
      abilities.Header = listOfPlayer.header
      abilities.Jump = listOfPlayer.jump
      abilities.LongPassAcc = listOfPlayer.longpassacc
      abilities.LongPassSpd = listOfPlayer.longpassspeed
      abilities.Mentality = listOfPlayer.mentality
      abilities.Response = listOfPlayer.response
      abilities.ShootAcc = listOfPlayer.shotacc
      abilities.ShootPower = listOfPlayer.shotpower
      abilities.ShootTech = listOfPlayer.shottech
      abilities.ShortPassAcc = listOfPlayer.shortpassacc
      abilities.ShortPassSpd = listOfPlayer.shortpassspd
      abilities.Stamina = listOfPlayer.stamina
      abilities.Swerve = listOfPlayer.swerve
      abilities.Teamwork = listOfPlayer.teamwork
      abilities.Technique = listOfPlayer.technique
      abilities.TopSpeed = listOfPlayer.topspeed
      abilities.WeakFootAccurancy = listOfPlayer.weakfootacc
      abilities.WeakFootFreq = listOfPlayer.weakfootfreq
      Dim basic_settings2 As New PESLib.Player.BasicSettings

      basic_settings2.StrongerFoot = listOfPlayer.strongerfoot
      Dim position2 As New PESLib.Player.Position

      position2.FavoriteSide = listOfPlayer.favoriteside
      position2.Registered = listOfPlayer.registered
      position2.AM = listOfPlayer.AM
      position2.CB = listOfPlayer.CB
      position2.CF = listOfPlayer.CF
      position2.CM = listOfPlayer.CM
      position2.DM = listOfPlayer.DM
      position2.GK = listOfPlayer.GK
      position2.SB = listOfPlayer.SB
      position2.SM = listOfPlayer.SM
      position2.SS = listOfPlayer.SS
      position2.SW = listOfPlayer.SW
      position2.WB = listOfPlayer.WB
      position2.WF = listOfPlayer.WF
      Dim motion As New PESLib.Player.Motion

      motion.DK = listOfPlayer.dkstyle
      motion.Dribble = listOfPlayer.dribblestyle
      motion.FK = listOfPlayer.fkstyle
      motion.PK = listOfPlayer.pkstyle
      Dim special_abilities As New PESLib.Player.SpecialAbilities

      special_abilities.Centre = listOfPlayer.centre
      special_abilities.Covering = listOfPlayer.covering
      special_abilities.DFControl = listOfPlayer.dlinecontrol
      special_abilities.DFPositioning = listOfPlayer.lines
      special_abilities.Dribbling = listOfPlayer.dribling
      special_abilities.LongShooting = listOfPlayer.midleshoot
      special_abilities.LongThrow = listOfPlayer.longthrow
      special_abilities.Marking = listOfPlayer.marking
      special_abilities.OneTouchPass = listOfPlayer.onetouchpass
      special_abilities.Outside = listOfPlayer.outside
      special_abilities.Passing = listOfPlayer.passing
      special_abilities.Penalties = listOfPlayer.penalties
      special_abilities.PenaltyStopper = listOfPlayer.penaltystop
      special_abilities.Playmaking = listOfPlayer.playmaking
      special_abilities.Position = listOfPlayer.positioning
      special_abilities.PostPlayer = listOfPlayer.postplayer
      special_abilities.Reaction = listOfPlayer.reaction
      special_abilities.Scoring = listOfPlayer.scoring
      special_abilities.Scoring1on1 = listOfPlayer.oneononescoring
      special_abilities.Side = listOfPlayer.side
      special_abilities.SlideTackle = listOfPlayer.sliding
      special_abilities.Stopper1on1 = listOfPlayer.oneononestop
      special_abilities.TacticalDribbling = listOfPlayer.tacticdrible

      System.Buffer.BlockCopy(buffer, 0, playerFile, &H128 + (i * &HDC), &HDC)
      i += 1
    Next

    ' This write has to finish before the age writer below opens the file. If the order were
    ' reversed, WriteAllBytes would replace the patched age byte with the array's copy.
    System.IO.File.WriteAllBytes(System.Windows.Forms.Application.StartupPath & "\Temp\tempd.bin", playerFile)


    ' Age speichern

    writer = New System.IO.BinaryWriter(System.IO.File.Open(System.Windows.Forms.Application.StartupPath & "\Temp\tempd.bin", System.IO.FileMode.Open))
    Try
      ' Runs once, for the selected player. &H1D6 + i * 220 places the age byte 174 bytes past
      ' that player's &H128 window start; player 1's age sits at 470 + 220 = 690.
      For i As Integer = listBoxPlayerList.SelectedIndex To listBoxPlayerList.SelectedIndex
        writer.BaseStream.Position = &H1D6 + (i * 220)
        ' CByte throws on non-numeric text or values above 255. Because this happens inside the
        ' Try, the Finally still closes the writer.
        Dim age As Byte = CByte(textBoxAge.Text)
        ' The age is stored minus 15 in one byte, so an entered age of 25 is written as 10. Ages
        ' under 15 make the second CByte throw.
        writer.Write(CByte(age - &HF))
      Next
    Finally
      writer.Close()
    End Try

  End Sub

  ''' <summary>
  ''' Each tick adds 2, so the bar fills in 50 ticks. Reaching 100 resets it to 0 in the same tick,
  ''' so the bar loops for as long as the timer runs.
  ''' </summary>
  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    ProgressBar1.Value += 2
    If (ProgressBar1.Value >= 100) Then
      ProgressBar1.Value = 0
    End If
  End Sub

  Private Sub ZLiBRegToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZLiBRegToolStripMenuItem.Click
    ' Launches reg.bat from the reg folder under the startup path through the shell; if the batch
    ' file is missing, Process.Start throws.
    Process.Start(Application.StartupPath & "\reg\reg.bat")
  End Sub

  Private Sub checkBoxSelectEnglish_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkBoxSelectEnglish.CheckedChanged
    ' Unchecking the other boxes raises their own CheckedChanged events, and those do nothing
    ' while the box is unchecked. Both team lists are cleared and refilled with the English names
    ' only when this box becomes checked, not when it is unchecked.
    If checkBoxSelectEnglish.Checked = True Then
      checkBoxSelectFrance.Checked = False
      checkBoxSelectGerman.Checked = False
      checkBoxSelectItaly.Checked = False
      checkBoxSelectSpain.Checked = False
      checkBoxSelectPortugal.Checked = False
      ' Both lists are emptied before the refresh call, so that call starts from empty lists.
      listBoxTeamList.Items.Clear()
      listBoxTeams2.Items.Clear()
      ButtonRefreshEng_Click(sender, e)
    End If
  End Sub


End Class
