Imports WindowsApplication18

Public Class OptionFileTests

    Private Shared Function Text(main As Form1, name As String) As String
        Return Ctl(Of Control)(main, name).Text
    End Function

    ''' <summary>
    ''' Clicking the form's accept button fails the test unless the message list then holds the
    ''' "player saved" confirmation, so a caller can reopen the file knowing the write took place.
    ''' </summary>
    Private Shared Sub Accept(main As Form1)
        main.ButtonSaveOFNew.PerformClick()
        Assert.Contains("Done...: Player saved...", Messages)
    End Sub

    ''' <summary>Types into a box and moves the focus on, as a user tabbing out of it.</summary>
    Private Shared Sub TypeAndLeave(main As Form1, name As String, value As String)
        ' The focus goes to the box first, so that moving it to the search field afterwards is a
        ' real focus change that runs the box's leave-time handling. The 120-to-99 clamp of the
        ' defence box later depends on this.
        Dim box = Ctl(Of TextBox)(main, name)
        box.Focus()
        box.Text = value
        main.searchPlayer.Focus()
    End Sub

    ''' <summary>
    ''' The file is expected to hold 7285 players, shown at list indices 0 to 7284. Player k's name
    ''' is "Player k", except that index 5 shows "&lt;unnamed_". The first player is shown in the
    ''' form as soon as the file opens.
    ''' </summary>
    <Fact>
    Public Sub OpenFillsThePlayerListAndShowsTheFirstPlayer()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                Assert.Equal(7285, main.listBoxPlayerList.Items.Count)
                Assert.Equal("Player 7284", main.listBoxPlayerList.Items(7284))
                Assert.Equal("<unnamed_", main.listBoxPlayerList.Items(5))
                Assert.Equal("Player 0", Text(main, "textBoxPlayerName"))
                Assert.Equal("P0", Text(main, "textBoxPlayerShirtName"))
                Assert.Equal("170", Text(main, "textBoxHeight"))
                Assert.Equal("Right", Text(main, "comboBoxFoot"))
                Assert.Equal("40", Text(main, "textBoxAttack"))
                Assert.Equal("20", Text(main, "textBoxAge"))
                Assert.True(Ctl(Of CheckBox)(main, "checkBoxPosCF").Checked)
                Assert.False(Ctl(Of CheckBox)(main, "checkBoxPosGK").Checked)
                Assert.Equal("CF", Text(main, "comboBoxRegPosition"))
                Assert.True(Ctl(Of GroupBox)(main, "groupBoxAbilities").Enabled)
                Assert.True(main.SaveOFToolStripMenuItem.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancellingASecondOpenKeepsTheFirstFile()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                ClickRow(main.listBoxPlayerList, 9)
                ' Passing Nothing here stands for a cancelled open dialog. The list, the path box
                ' and the shown player 9 must all stay as they were.
                OpenOF(main, Nothing)
                Assert.Equal(7285, main.listBoxPlayerList.Items.Count)
                Assert.Equal(file, Text(main, "textBoxPfad_PES2010_OF"))
                Assert.Equal("Player 9", Text(main, "textBoxPlayerName"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingARowShowsThatPlayer()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                ClickRow(main.listBoxPlayerList, 123)
                Assert.Equal("Player 123", Text(main, "textBoxPlayerName"))
                ' Mod binds tighter than +, so for row 123 these expect 40 + 23 = 63 for attack,
                ' 170 + 3 = 173 for height and 20 + 3 = 23 for age.
                Assert.Equal(CStr(40 + 123 Mod 50), Text(main, "textBoxAttack"))
                Assert.Equal(CStr(170 + 123 Mod 30), Text(main, "textBoxHeight"))
                Assert.Equal(CStr(20 + 123 Mod 15), Text(main, "textBoxAge"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchSelectsTheNamedPlayerAndReportsAMissingOne()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                ' The lower-case query still finds "Player 4711", so the search ignores case. A
                ' query that matches nothing leaves the selection where it was and only posts a
                ' message.
                main.searchPlayer.Text = "player 4711"
                main.Button3.PerformClick()
                Assert.Equal(4711, main.listBoxPlayerList.SelectedIndex)
                Assert.Equal("Player 4711", Text(main, "textBoxPlayerName"))

                main.searchPlayer.Text = "Nobody"
                main.Button3.PerformClick()
                Assert.Equal(4711, main.listBoxPlayerList.SelectedIndex)
                Assert.Contains("Search...: Player Nobody not found...", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub RatingsAreClampedAndColoured()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                Dim attack = Ctl(Of TextBox)(main, "textBoxAttack")
                ' Setting the text runs the box's own handling at once. Values above 99 become 99
                ' and values below 1 become 1. A non-number empties the box. Only the colours at
                ' these five values are checked, not where one colour band ends and the next
                ' begins.
                attack.Text = "150"
                Assert.Equal("99", attack.Text)
                Assert.Equal(Drawing.Color.Red, attack.BackColor)
                attack.Text = "0"
                Assert.Equal("1", attack.Text)
                Assert.Equal(Drawing.Color.White, attack.BackColor)
                attack.Text = "x"
                Assert.Equal("", attack.Text)
                attack.Text = "77"
                Assert.Equal(Drawing.Color.GreenYellow, attack.BackColor)
                attack.Text = "85"
                Assert.Equal(Drawing.Color.Yellow, attack.BackColor)
                attack.Text = "92"
                Assert.Equal(Drawing.Color.Orange, attack.BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditsReplaceThePlayerAndAClearedBoxKeepsItsValue()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                Dim players = CType(Member(main, "_ListOfPlayers"), List(Of Form1.ListOfPlayers))
                ClickRow(main.listBoxPlayerList, 3)
                Ctl(Of TextBox)(main, "textBoxPlayerName").Text = "Renamed"
                Ctl(Of CheckBox)(main, "checkBoxDribling").Checked = True
                Ctl(Of ComboBox)(main, "comboBoxDribbleStyle").SelectedItem = "3"
                For Each name In {"textBoxShotPwr", "textBoxMentality", "textBoxAge", "textBoxPlayerSpacing"}
                    Dim box = Ctl(Of TextBox)(main, name)
                    box.Text = "88"
                    box.Text = ""
                    box.Text = "x"
                Next
                Assert.Equal("", Text(main, "textBoxShotPwr"))
                ' Moving to another row must replace entry 3 in the shared player list in place.
                ' The count stays 7285 instead of growing by an added copy.
                ClickRow(main.listBoxPlayerList, 4)
                Assert.Equal(7285, players.Count)
                Assert.Equal("Renamed", players(3).name)
                Assert.True(players(3).dribling)
                Assert.Equal(3, players(3).dribblestyle)
                Assert.Equal({88, 88, 88, 88}, {players(3).shotpower, players(3).mentality, players(3).age, players(3).spacing})

                ' Letting go of the row also runs the list's own handler, which fails with no row.
                Try
                    main.listBoxPlayerList.ClearSelected()
                Catch ex As ArgumentOutOfRangeException
                End Try
                ' With no row selected, typing into the boxes must change no entry. Player 4 keeps
                ' its file name and the list keeps its size.
                Ctl(Of TextBox)(main, "textBoxPlayerName").Text = "Nobody"
                Ctl(Of TextBox)(main, "textBoxShotPwr").Text = "50"
                Assert.Equal("Player 4", players(4).name)
                Assert.Equal(7285, players.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub AcceptWritesTheEditedPlayerAndAgeIntoTheFile()
        Dim file = MakeEditBin()
        Dim before = IO.File.ReadAllBytes(file)
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                ClickRow(main.listBoxPlayerList, 3)
                Ctl(Of TextBox)(main, "textBoxPlayerName").Text = "Renamed"
                ' TypeAndLeave is used for the two ratings because their clamping (120 becomes 99)
                ' is checked after the focus leaves. The other fields are set directly.
                TypeAndLeave(main, "textBoxShotAcc", "88")
                TypeAndLeave(main, "textBoxDefence", "120")
                Ctl(Of TextBox)(main, "textBoxAge").Text = "31"
                Ctl(Of TextBox)(main, "textBoxHeight").Text = "190"
                Ctl(Of ComboBox)(main, "comboBoxFoot").SelectedItem = "Left"
                Ctl(Of CheckBox)(main, "checkBoxPosGK").Checked = True
                Ctl(Of ComboBox)(main, "comboBoxDribbleStyle").SelectedItem = "3"
                Accept(main)

                ' Reopening the same file reads everything back from disk. This proves the edits
                ' were written, not just kept in memory, and player 2's defence 42 shows that its
                ' neighbour was left alone.
                OpenOF(main, file)
                ClickRow(main.listBoxPlayerList, 3)
                Assert.Equal("Renamed", Text(main, "textBoxPlayerName"))
                Assert.Equal("88", Text(main, "textBoxShotAcc"))
                Assert.Equal("99", Text(main, "textBoxDefence"))
                Assert.Equal("31", Text(main, "textBoxAge"))
                Assert.Equal("190", Text(main, "textBoxHeight"))
                Assert.Equal("Left", Text(main, "comboBoxFoot"))
                Assert.True(Ctl(Of CheckBox)(main, "checkBoxPosGK").Checked)
                Assert.Equal("3", Text(main, "comboBoxDribbleStyle"))
                ClickRow(main.listBoxPlayerList, 2)
                Assert.Equal("Player 2", Text(main, "textBoxPlayerName"))
                Assert.Equal("42", Text(main, "textBoxDefence"))
            End Sub)
        Dim after = IO.File.ReadAllBytes(file)
        ' The bytes before Record(0) and from Record(4) onward must be identical. The save may
        ' only touch the span of the first four records.
        Assert.Equal(before.Take(Record(0)), after.Take(Record(0)))
        Assert.Equal(before.Skip(Record(4)), after.Skip(Record(4)))
    End Sub

    <Fact>
    Public Sub RatingAndSkillEditsStayInTheSelectedPlayersEntry()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                ClickRow(main.listBoxPlayerList, 3)
                Dim players = CType(Member(main, "_ListOfPlayers"), IList)
                Dim count = players.Count
                TypeAndLeave(main, "textBoxShotAcc", "88")
                ' Clearing the attack box keeps player 3's value from the file, 40 + 3 = 43.
                ' Raising the checkbox handlers directly must neither add entries nor move the
                ' edits to another player.
                TypeAndLeave(main, "textBoxAttack", "")
                For Each handler In {"checkBoxDribling_CheckedChanged", "checkBoxTacticDribling_CheckedChanged", "checkBoxPositioning_CheckedChanged", "checkBoxReaction_CheckedChanged"}
                    Raise(main, handler)
                Next
                Assert.Equal(count, players.Count)
                Assert.Equal(88, Member(players(3), "shotacc"))
                Assert.Equal(43, Member(players(3), "attack"))
            End Sub)
    End Sub

    <Fact>
    Public Sub OldPlayerSaveWritesTheAgeAsOneByteAndTheBootsInTheRecord()
        Dim file = MakeEditBin()
        Dim data = IO.File.ReadAllBytes(file)
        ' The old save ("Save Player Data ( OF ) alt") keeps player k's boots at 840 + k * 220
        ' and age at 854 + k * 220.
        For b = 1515 To 1517
            data(b) = 99
        Next
        IO.File.WriteAllBytes(file, data)
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                ClickRow(main.listBoxPlayerList, 3)
                Ctl(Of TextBox)(main, "textBoxAge").Text = "31"
                Ctl(Of ComboBox)(main, "comboBoxBoots").Text = "Adidas Predator"
                Raise(main, "Button4_Click_2")
            End Sub)
        Dim after = IO.File.ReadAllBytes(file)
        ' The boots are read as a little-endian 16-bit value at 840 + 660 = 1500. "Adidas
        ' Predator" is expected to be stored as 8192.
        Assert.Equal(8192, CInt(BitConverter.ToInt16(after, 840 + 3 * 220)))
        Assert.Equal({16, 99, 99, 99}, after.Skip(854 + 3 * 220).Take(4).Select(Function(b) CInt(b)))
    End Sub

    <Fact>
    Public Sub SpecialAbilitiesSurviveAcceptInTheirOwnBoxes()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                ' Both boxes must come back checked after a save and a reopen. The neighbouring
                ' positioning and post-player boxes must stay clear, so each ability must be read
                ' back into its own box and not into the one beside it.
                Ctl(Of CheckBox)(main, "checkBoxMidleShooting").Checked = True
                Ctl(Of CheckBox)(main, "checkBoxLines").Checked = True
                Accept(main)

                OpenOF(main, file)
                Assert.True(Ctl(Of CheckBox)(main, "checkBoxMidleShooting").Checked)
                Assert.True(Ctl(Of CheckBox)(main, "checkBoxLines").Checked)
                Assert.False(Ctl(Of CheckBox)(main, "checkBoxPositioning").Checked)
                Assert.False(Ctl(Of CheckBox)(main, "checkBoxPostPlayer").Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub ASecondFileShowsItsOwnAges()
        ' The argument replaces the 20 in the age pattern. Row 7 of the second file is expected to
        ' show 30 + 7 = 37, and its age list has 7285 entries, not the first file's entries plus
        ' the second file's.
        Dim first = MakeEditBin(20)
        Dim second = MakeEditBin(30)
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, first)
                OpenOF(main, second)
                Assert.Equal(7285, Ctl(Of ListBox)(main, "listBoxPlayerAge").Items.Count)
                ClickRow(main.listBoxPlayerList, 7)
                Assert.Equal("37", Text(main, "textBoxAge"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SkillAndCardBoxesAreKeptPerPlayer()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                ' Checking these boxes for player 1 must not carry over to player 0, and they must
                ' come back when player 1 is selected again. The overlapping box, never touched,
                ' stays clear.
                Dim boxes = {"checkBoxQuickTurn", "checkBoxScooping", "checkBoxSuperSub", "checkBoxdeepCover", "checkBoxfoxintheBox"}
                ClickRow(main.listBoxPlayerList, 1)
                For Each name In boxes
                    Ctl(Of CheckBox)(main, name).Checked = True
                Next
                ClickRow(main.listBoxPlayerList, 0)
                Assert.All(boxes, Sub(name) Assert.False(Ctl(Of CheckBox)(main, name).Checked))
                ClickRow(main.listBoxPlayerList, 1)
                Assert.All(boxes, Sub(name) Assert.True(Ctl(Of CheckBox)(main, name).Checked))
                Assert.False(Ctl(Of CheckBox)(main, "checkBoxoverlapping").Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveIntoTheOnlineCopyWritesEveryPlayerUpToTheSelectedOneAndAOneByteAge()
        Dim file = MakeEditBin()
        Dim copy = Path.Combine(Application.StartupPath, "Temp", "tempd.bin")
        ' Filling the copy with &HAA makes any byte the save leaves alone easy to see. The 4000
        ' bytes reach past player 3's age byte at 470 + 660 = 1130.
        IO.File.WriteAllBytes(copy, Enumerable.Repeat(CByte(&HAA), 4000).ToArray())
        Try
            Run(Sub()
                    Dim main = NewForm1()
                    OpenOF(main, file)
                    ClickRow(main.listBoxPlayerList, 3)
                    Ctl(Of TextBox)(main, "textBoxPlayerName").Text = "Renamed"
                    Ctl(Of TextBox)(main, "textBoxAge").Text = "31"
                    Raise(main, "SaveToolStripMenuItem1_Click")
                End Sub)
            Dim data = IO.File.ReadAllBytes(copy)
            ' Name k is read from 298 + k * 220. "Renamed" has seven characters, so the eighth
            ' byte of its slot is expected to be zero.
            Dim names = Enumerable.Range(0, 4).Select(Function(k) System.Text.Encoding.UTF8.GetString(data, 298 + k * 220, 8))
            Assert.Equal({"Player 0", "Player 1", "Player 2", "Renamed" & ChrW(0)}, names.ToArray())
            ' age 31 is stored as 16 in one byte; the bytes after it keep their value
            Assert.Equal({CByte(16), CByte(&HAA), CByte(&HAA), CByte(&HAA)}, data.Skip(470 + 3 * 220).Take(4).ToArray())
        Finally
            IO.File.Delete(copy)
        End Try
    End Sub

    <Fact>
    Public Sub PickingALeagueShowsItsName()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                ' Choosing index 2 in the first league list is expected to put that league's name
                ' into the text box.
                Ctl(Of ListBox)(main, "listboxLeague1").SelectedIndex = 2
                Assert.Equal("Französicher Pokal", Text(main, "textBoxLeagues"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveOFStoresTheChecksumLittleEndian()
        Dim file = MakeEditBin()
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                main.SaveOFToolStripMenuItem.PerformClick()
            End Sub)
        Dim data = IO.File.ReadAllBytes(file)
        ' The stored checksum sits at 392, inside the span from 384 onward that it covers. Its own
        ' four bytes are zeroed before the CRC is recomputed, so the recomputed value matches the
        ' one the save computed. BitConverter reads it in the machine's byte order, which is
        ' little-endian on the usual platforms.
        Dim stored = BitConverter.ToUInt32(data, 392)
        Array.Clear(data, 392, 4)
        Assert.Equal(Crc32(data.Skip(384).ToArray()), stored)
        Assert.NotEqual(0UI, stored)
    End Sub

    ''' <summary>The standard CRC-32 (reflected, polynomial EDB88320), bit by bit.</summary>
    Private Shared Function Crc32(bytes As Byte()) As UInteger
        ' The register starts as all ones. Each byte is XORed into its low bits and then shifted
        ' out over eight steps, and the result is inverted at the end. For an empty array the loop
        ' never runs, so the result is Not &HFFFFFFFF = 0.
        Dim crc As UInteger = &HFFFFFFFFUI
        For Each b In bytes
            crc = crc Xor b
            For i = 1 To 8
                crc = If((crc And 1UI) <> 0, (crc >> 1) Xor &HEDB88320UI, crc >> 1)
            Next
        Next
        Return Not crc
    End Function

End Class
