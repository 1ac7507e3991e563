Imports WindowsApplication18

Public Class ProgramTests

    ''' <summary>What the opener stand-in was asked to open, waiting for it to start.</summary>
    Private Shared Function Opened(log As String, lines As Integer) As String()
        ' Polls for up to 30 seconds because the opener runs on its own and appends one line per
        ' request at some later time.
        Dim deadline = DateTime.Now.AddSeconds(30)
        While DateTime.Now < deadline
            If IO.File.Exists(log) AndAlso IO.File.ReadAllLines(log).Length >= lines Then Return IO.File.ReadAllLines(log)
            Threading.Thread.Sleep(100)
        End While
        ' On timeout it returns whatever is there (or an empty array), so the caller's assertion
        ' reports the actual count rather than hanging.
        Return If(IO.File.Exists(log), IO.File.ReadAllLines(log), {})
    End Function

    <Fact>
    Public Sub ReadMeAndWebLinksReachTheDesktopOpener()
        Dim log = Path.GetTempFileName()
        IO.File.Delete(log)
        Environment.SetEnvironmentVariable("OPENER_LOG", log)
        Run(Sub()
                Dim main = NewForm1()
                main.ReadMeToolStripMenuItem.PerformClick()
                Assert.Equal(1, Opened(log, 1).Length)
                main.PesonlinedeToolStripMenuItem.PerformClick()
                Assert.Equal(2, Opened(log, 2).Length)
                main.ModdingwaycomToolStripMenuItem.PerformClick()
                Assert.Equal(3, Opened(log, 3).Length)
                ' This last click is not waited for inside the UI thread; the Opened call with 4
                ' lines below does the waiting.
                main.PesconernetToolStripMenuItem.PerformClick()
            End Sub)
        ' One log line per click, in click order: the readme as an absolute path under the program
        ' folder, then the three sites.
        Assert.Equal({Application.StartupPath & "\Docs\Readme.txt", "http://www.pes-online.de", "http://www.moddingway.com", "http://pescorner.net"},
                     Opened(log, 4))
        Assert.True(IO.File.Exists(Path.Combine(Application.StartupPath, "Docs", "Readme.txt")))
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsTitleVersionAndCopyright()
        Run(Sub()
                Dim main = NewForm1()
                main.AboutToolStripMenuItem.PerformClick()
                ' Single fails if the click opened no About form or more than one.
                Dim box = Application.OpenForms.OfType(Of About)().Single()
                ' The labels are compared with the program's own assembly info here, and that info
                ' is pinned to literal values below.
                Dim info = WindowsApplication18.My.MyProject.Application.Info
                Assert.Equal("Version " & info.Version.ToString(), box.LabelVersion.Text)
                Assert.Equal(info.Copyright, box.LabelCopyright.Text)
            End Sub)
        Dim program = GetType(Form1).Assembly
        Assert.Equal(New Version(1, 0, 0, 0), program.GetName().Version)
        Assert.Equal("Copyright © 2009 by LorroTo", program.GetCustomAttributes(GetType(Reflection.AssemblyCopyrightAttribute), False).Cast(Of Reflection.AssemblyCopyrightAttribute)().Single().Copyright)
    End Sub

    <Fact>
    Public Sub UpdaterComparesThePublishedVersionWithThisOne()
        ' A fresh GUID folder keeps files from earlier runs out of the check.
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim current = WindowsApplication18.My.MyProject.Application.Info.Version
        IO.File.WriteAllText(Path.Combine(folder, "same.txt"), current.ToString())
        IO.File.WriteAllText(Path.Combine(folder, "newer.txt"), New Version(current.Major + 1, 0).ToString())
        Run(Sub()
                Dim check = WindowsApplication18.My.MyProject.Forms.updater
                Assert.Equal("This version is up to date.", check.CheckForUpdate(Path.Combine(folder, "same.txt")))
                Assert.Equal("A newer version " & (current.Major + 1) & ".0 is available.", check.CheckForUpdate(Path.Combine(folder, "newer.txt")))
                ' A missing version file must come back as a message with this prefix, not as an
                ' exception.
                Assert.StartsWith("Update check failed: ", check.CheckForUpdate(Path.Combine(folder, "missing.txt")))
            End Sub)
    End Sub

    <Fact>
    Public Sub WelcomeWithAutoUpdateShowsTheUpdaterWithTheShippedVersionFile()
        Dim shown As String = Nothing
        Run(Sub()
                ' Two answers are queued in order, and AnswerDialog only takes one whose form type
                ' matches the front of the queue. The updater answer therefore waits until the
                ' welcome form's click brings the updater up.
                Answer(Of start)(
                    Sub(welcome)
                        welcome.CheckBoxAutoUpdate.Checked = True
                        welcome.Button1.PerformClick()
                    End Sub)
                Answer(Of updater)(
                    Sub(f)
                        shown = f.LabelUpdate.Text
                        f.Close()
                    End Sub)
                ' ShowDialog blocks this thread; the polling timer answers both modal forms while
                ' it waits.
                WindowsApplication18.My.MyProject.Forms.start.ShowDialog()
            End Sub)
        ' The shipped version file holds the same version that is pinned on the assembly, so the
        ' updater's text must not report a failure.
        Assert.Equal(IO.File.ReadAllText(Path.Combine(Application.StartupPath, "update", "version.txt")).Trim(), "1.0.0.0")
        Assert.NotNull(shown)
        Assert.DoesNotContain("failed", shown)
    End Sub

    <Fact>
    Public Sub RadarColourIsPackedIntoFifteenBits()
        Dim file = MakeEditBin()
        Dim radar = Path.Combine(Path.GetDirectoryName(file), "unnamed_13.bin")
        ' A VB array bound is the last index, so this file is just long enough to hold the two
        ' bytes written at 1861514.
        IO.File.WriteAllBytes(radar, New Byte(1861514 + 2) {})
        Run(Sub()
                Dim main = NewForm1()
                main.CheckBoxEng.Checked = True
                OpenOF(main, file)
                Dim colours = WindowsApplication18.My.MyProject.Forms.color
                colours.NumericUpDown5.Value = 255
                colours.NumericUpDown6.Value = 0
                colours.NumericUpDown7.Value = 128
                colours.NumericUpDown8.Value = 0
                colours.NumericUpDown9.Value = 255
                colours.NumericUpDown10.Value = 0
                ' This handler writes the plain file named in the text box directly, with no zlib
                ' step, unlike the packed radar save further down.
                Ctl(Of TextBox)(main, "textBoxPfadunnamed_13").Text = radar
                Raise(main, "Button7_Click")
            End Sub)
        Dim data = IO.File.ReadAllBytes(radar)
        ' bits 0-4: box 7 (128 -> 16), 5-9: box 6, 10-14: box 5 (255 -> 31), 15: set
        Assert.Equal(16 + (31 << 10) + (1 << 15), BitConverter.ToUInt16(data, 1861514))
        ' The second colour comes from boxes 8-10 (0, 255, 0) and sits 192 bytes earlier: 255
        ' gives 31 in bits 5-9, so 992 + 32768 = 33760.
        Assert.Equal((31 << 5) + (1 << 15), BitConverter.ToUInt16(data, 1861322))
    End Sub

    <Fact>
    Public Sub KitRelinkUnpacksPatchesAndRepacksThroughZlibtool()
        Dim file = MakeEditBin()
        Dim edit = IO.File.ReadAllBytes(file)
        ' Fills 127265 bytes from 1861216 with the values 1 to 7 in turn. None of them is zero, so
        ' a copied block is easy to tell apart.
        For i = 0 To 127264
            edit(1861216 + i) = CByte(i Mod 7 + 1)
        Next
        IO.File.WriteAllBytes(file, edit)
        ' The kit file holds 200000 bytes of i Mod 251, so any byte that was moved or lost shows
        ' up in the comparison.
        Dim original(199999) As Byte
        For i = 0 To original.Length - 1
            original(i) = CByte(i Mod 251)
        Next
        Dim kits = Path.Combine(Path.GetDirectoryName(file), "unnamed_13.bin")
        IO.File.WriteAllBytes(kits, Zlib(original))
        InTemp(Sub()
                   Dim main = NewForm1()
                   OpenOF(main, file)
                   ' This answers the file dialog the handler opens with the packed kit file.
                   Answers.Enqueue(kits)
                   Raise(main, "Button4_Click_3")
                   Assert.Contains("Done...: Kit´s relinked !!", Messages)
               End Sub)
        ' Expected result: the original bytes, with the 127265-byte block from the option file
        ' placed at offset 32 and everything else left as it was.
        Dim expected = original.ToArray()
        Array.Copy(edit, 1861216, expected, 32, 127265)
        Assert.Equal(expected, Unzlib(IO.File.ReadAllBytes(kits)))
        ' Repacking must also remove the unpacked copy it left in Temp.
        Assert.False(IO.File.Exists(Path.Combine(Application.StartupPath, "Temp", "unnamed_13.bin")))
    End Sub

    ''' <summary>Runs a save in the program's Temp folder, where zlibtool.exe is found by its bare name.</summary>
    Private Shared Sub InTemp(test As Action)
        ' The previous directory is restored in Finally, so a failing save does not leave later
        ' tests running in Temp.
        Dim folder = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.Combine(Application.StartupPath, "Temp")
        Try
            Run(test)
        Finally
            Environment.CurrentDirectory = folder
        End Try
    End Sub

    <Fact>
    Public Sub TeamSaveWritesTheNameAndHomeStadiumIntoThePackedFile()
        Dim file = MakeEditBin()
        Dim teams = Path.Combine(Path.GetDirectoryName(file), "unnamed_1973.bin")
        ' 410000 zero bytes, packed, so the only non-zero bytes after the save are the ones it
        ' wrote.
        IO.File.WriteAllBytes(teams, Zlib(New Byte(409999) {}))
        InTemp(Sub()
                   Dim main = NewForm1()
                   main.CheckBoxEng.Checked = True
                   OpenOF(main, file)
                   main.listBoxTeamList.SelectedIndex = 2
                   Ctl(Of TextBox)(main, "TextBoxHomeStadium").Text = "7"
                   Answers.Enqueue(teams)
                   Raise(main, "Button10_Click")
                   Assert.Contains("Done...: Team´s relinked !!", Messages)
               End Sub)
        Dim data = Unzlib(IO.File.ReadAllBytes(teams))
        ' The stadium typed for team index 2 is stored as a single byte at 1214 plus 1140 per team
        ' index.
        Assert.Equal(7, CInt(data(1214 + 2 * 1140)))
        ' the name of the entry at the team's index (see textBoxTeamsRename_TextChanged)
        Assert.Equal("Player 2", Text.Encoding.UTF8.GetString(data, 401132 + 2 * 148, 8))
    End Sub

    <Fact>
    Public Sub RadarColoursGoIntoThePackedFile()
        Dim file = MakeEditBin()
        Dim radar = Path.Combine(Path.GetDirectoryName(file), "unnamed_1975.bin")
        ' 1900000 zero bytes, packed.
        IO.File.WriteAllBytes(radar, Zlib(New Byte(1899999) {}))
        InTemp(Sub()
                   Dim main = NewForm1()
                   main.CheckBoxEng.Checked = True
                   OpenOF(main, file)
                   main.listBoxTeamList.SelectedIndex = 1
                   Dim colours = WindowsApplication18.My.MyProject.Forms.color
                   colours.NumericUpDown5.Value = 255
                   colours.NumericUpDown9.Value = 255
                   Answers.Enqueue(radar)
                   Raise(main, "Button9_Click")
                   Assert.Contains("Done...: Radar Color´s relinked !!", Messages)
               End Sub)
        Dim data = Unzlib(IO.File.ReadAllBytes(radar))
        ' Box 5 at 255 gives 31 in bits 10-14, plus the set bit: 31744 + 32768 = 64512. The next
        ' line checks box 9 the same way in bits 5-9: 992 + 32768 = 33760.
        Assert.Equal((31 << 10) + (1 << 15), BitConverter.ToUInt16(data, &H1C678A + &H184))
        Assert.Equal((31 << 5) + (1 << 15), BitConverter.ToUInt16(data, &H1C66CA + &H184))
    End Sub

    <Fact>
    Public Sub BootSaveWritesTheSelectedEntrysNameAndNothingWithoutOne()
        Dim file = MakeEditBin()
        Dim boots = Path.Combine(Path.GetDirectoryName(file), "unnamed_9.bin")
        ' 1000 zero bytes, packed.
        IO.File.WriteAllBytes(boots, Zlib(New Byte(999) {}))
        ' what unpacking the picked file leaves in Temp
        Dim temp = Path.Combine(Application.StartupPath, "Temp", "unnamed_9.bin")
        IO.File.Copy(boots, temp, True)
        ' Also creates the ".unzlib" file that the unpack step would leave, with the same 1000
        ' zero bytes.
        IO.File.WriteAllBytes(temp & ".unzlib", New Byte(999) {})
        InTemp(Sub()
                   Dim main = NewForm1()
                   OpenOF(main, file)
                   Ctl(Of TextBox)(main, "textBoxPfadunnamed_9").Text = boots
                   Dim list = Ctl(Of ListBox)(main, "listBoxBoot")
                   list.Items.AddRange({"Boot 0", "Boot 1"})
                   ' With no boot selected the save must do nothing at all, not even show a
                   ' message.
                   Raise(main, "ButtonSaveBoots_Click")
                   Assert.Empty(Messages)
                   list.SelectedIndex = 1
                   Ctl(Of TextBox)(main, "textBoxBoots").Text = "Speed"
                   Raise(main, "ButtonSaveBoots_Click")
                   Assert.Contains("Done...: Boot´s Saved... !!", Messages)
               End Sub)
        ' &H1C + &H4C is 28 + 76, which is the offset of entry 1 in a 76-byte-record file with a
        ' 28-byte header, as in the boot save test further down.
        Assert.Equal("Speed", Text.Encoding.UTF8.GetString(Unzlib(IO.File.ReadAllBytes(boots)), &H1C + &H4C, 5))
    End Sub

    <Fact>
    Public Sub TeamSaveRenamesInPlaceAndStoresTheStadiumBeforeRepacking()
        Dim file = MakeEditBin()
        Dim original(409999) As Byte
        For i = 0 To original.Length - 1
            original(i) = CByte(i Mod 251)
        Next
        Dim teams = Path.Combine(Path.GetDirectoryName(file), "unnamed_11.bin")
        IO.File.WriteAllBytes(teams, Zlib(original))
        InTemp(Sub()
                   Dim main = NewForm1()
                   ' No team list yet, so no team is selected: nothing is asked for.
                   Answers.Enqueue(teams)
                   Raise(main, "ButtonSaveTeamDB_Click")
                   ' The queued path is still there, which shows no file dialog was opened;
                   ' dequeuing it also clears it before the next answer is queued.
                   Assert.Equal(teams, Answers.Dequeue())
                   main.CheckBoxEng.Checked = True
                   OpenOF(main, file)
                   main.listBoxTeamList.SelectedIndex = 2
                   Dim players = CType(Member(main, "_ListOfPlayers"), IList)
                   Dim count = players.Count
                   Dim rename = Ctl(Of TextBox)(main, "textBoxTeamsRename")
                   ' Typing one character at a time fires TextChanged four times; the count check
                   ' below shows a rename changes an entry in place and does not add one.
                   For Each c In "Club"
                       rename.Text &= c
                   Next
                   Assert.Equal(count, players.Count)
                   Ctl(Of TextBox)(main, "TextBoxHomeStadium").Text = "7"
                   Answers.Enqueue(teams)
                   Raise(main, "ButtonSaveTeamDB_Click")
                   Assert.Contains("Done...: Team´s relinked !!", Messages)
               End Sub)
        ' The stadium byte sits at the same offset as in the other team save, even though this
        ' file is named differently.
        Assert.Equal(7, CInt(Unzlib(IO.File.ReadAllBytes(teams))(1214 + 2 * 1140)))
    End Sub

    <Fact>
    Public Sub FileSizeIsShownInItsUnit()
        Dim file = Path.GetTempFileName()
        ' 1536 bytes is 1.5 KB when 1 KB is 1024 bytes. Format is used on the expected side as
        ' well, so the culture's decimal separator matches.
        IO.File.WriteAllBytes(file, New Byte(1535) {})
        Assert.Equal(Format(1.5, "0.00") & " KB", WindowsApplication18.Size.GetFileSize(file))
        ' 3 × 1048576 bytes gives exactly "3.00 MB".
        IO.File.WriteAllBytes(file, New Byte(3 * 1048576 - 1) {})
        Assert.Equal(Format(3, "0.00") & " MB", WindowsApplication18.Size.GetFileSize(file))
    End Sub

    ''' <summary>zlib data: 2-byte header, deflate, big-endian Adler-32.</summary>
    Private Shared Function Zlib(data As Byte()) As Byte()
        Dim packed As New MemoryStream()
        ' &H78 &H9C is the usual zlib header for default compression.
        packed.Write({&H78, &H9C}, 0, 2)
        ' leaveOpen is True so that disposing the DeflateStream flushes it while the MemoryStream
        ' stays open for the trailer.
        Using deflate As New Compression.DeflateStream(packed, Compression.CompressionMode.Compress, True)
            deflate.Write(data, 0, data.Length)
        End Using
        ' Adler-32: a starts at 1 and b at 0, and each byte adds to a and then a to b, both mod
        ' 65521. For the data {1}, a = 2 and b = 2, so the trailer is 00 02 00 02.
        Dim a As UInteger = 1, b As UInteger = 0
        For Each x In data
            a = (a + x) Mod 65521UI
            b = (b + a) Mod 65521UI
        Next
        packed.Write({CByte(b >> 8), CByte(b And 255), CByte(a >> 8), CByte(a And 255)}, 0, 4)
        Return packed.ToArray()
    End Function

    Private Shared Function Unzlib(data As Byte()) As Byte()
        Assert.Equal(&H78, CInt(data(0)))
        Dim plain As New MemoryStream()
        ' Skips the 2-byte header and the 4-byte Adler-32 trailer; the checksum is not checked.
        Using inflate As New Compression.DeflateStream(New MemoryStream(data, 2, data.Length - 6), Compression.CompressionMode.Decompress)
            inflate.CopyTo(plain)
        End Using
        Return plain.ToArray()
    End Function

    ''' <summary>A file for the hidden "Open OF...alt": team k's short name at 2775932 + k * 1140,
    ''' team ID i at 2016416 + i * 1896.</summary>
    Private Shared Function MakeAltEditBin(prefix As String) As String
        ' The length is one more than the highest index, so the 2-byte ID of team 680 at 2016416 +
        ' 680 × 1896 fits.
        Dim data(2016416 + 680 * 1896 + 1) As Byte
        For k = 0 To 340
            Poke(data, 2775932 + k * 1140, 570, Sub()
                                                     Dim n As New PESLib.Player.PlayerName
                                                     n.Name = prefix & k
                                                 End Sub)
        Next
        For i = 0 To 680
            ' File "B" adds 1000 to each ID, so team 3 reads 1003 and its IDs cannot be mistaken
            ' for those of file "A".
            BitConverter.GetBytes(CUShort(If(prefix = "B", 1000, 0) + i)).CopyTo(data, 2016416 + i * 1896)
        Next
        Dim folder = Path.Combine(Path.GetTempPath(), "ofedit-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim file = Path.Combine(folder, "PES2010_EDIT.bin")
        IO.File.WriteAllBytes(file, data)
        Return file
    End Function

    <Fact>
    Public Sub AltOpenReadsTheChosenFileOnlyAndACancelReadsNothing()
        Dim first = MakeAltEditBin("A")
        Dim second = MakeAltEditBin("B")
        Run(Sub()
                Dim main = NewForm1()
                Dim shorts = Ctl(Of ListBox)(main, "listBoxTeamsShort")
                Dim ids = Ctl(Of ListBox)(main, "listBoxTeamID")
                ' Nothing cancels the file dialog; nothing may be read in that case.
                Answers.Enqueue(Nothing)
                Raise(main, "OFLadenToolStripMenuItem_Click")
                Assert.Equal(0, ids.Items.Count)
                Answers.Enqueue(first)
                Raise(main, "OFLadenToolStripMenuItem_Click")
                Assert.Equal("A1", shorts.Items(1))
                Answers.Enqueue(second)
                Raise(main, "OFLadenToolStripMenuItem_Click")
                ' The second file replaces the first one's lists instead of adding to them, so the
                ' counts stay 341 and 681.
                Assert.Equal("B1", shorts.Items(1))
                Assert.Equal(341, shorts.Items.Count)
                Assert.Equal(681, ids.Items.Count)
                Assert.Equal(1003US, ids.Items(3))
                Assert.Equal(14265, Ctl(Of ListBox)(main, "listBoxBoots").Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub BannerBoxesFollowTheSelectedTeam()
        Dim file = MakeEditBin()
        Dim banners = Path.Combine(Path.GetDirectoryName(file), "unnamed_11.bin")
        ' Every byte is 7, so any byte the save leaves alone still reads 7 afterwards.
        IO.File.WriteAllBytes(banners, Zlib(Enumerable.Repeat(CByte(7), 400000).ToArray()))
        InTemp(Sub()
                   Dim main = NewForm1()
                   main.CheckBoxEng.Checked = True
                   OpenOF(main, file)
                   Dim teams = Ctl(Of ListBox)(main, "listBoxTeams2")
                   Dim four = Ctl(Of CheckBox)(main, "CheckBoxBannerRelink4")
                   Dim eighteen = Ctl(Of CheckBox)(main, "CheckBoxBannerRelink18")
                   ' Index 293 ticks box 18. Moving to 294 ticks box 4 and clears box 18.
                   teams.SelectedIndex = 293
                   Assert.True(eighteen.Checked)
                   teams.SelectedIndex = 294
                   Assert.True(four.Checked)
                   Assert.False(eighteen.Checked)
                   Ctl(Of ComboBox)(main, "ComboBoxBannerRelink").Text = "100"
                   Answers.Enqueue(banners)
                   Raise(main, "ButtonSaveBanner_11_Click_1")
               End Sub)
        ' banner 100 less 4, in one byte; the rest of the 12-byte slot keeps its bytes
        Assert.Equal({96, 7, 7, 7}, Unzlib(IO.File.ReadAllBytes(banners)).Skip(394288 + 294 * 12).Take(4).Select(Function(b) CInt(b)))
    End Sub

    <Fact>
    Public Sub HomeStadiumListAndComboNameTheSameStadium()
        Run(Sub()
                Dim main = NewForm1()
                Dim list = Ctl(Of ListBox)(main, "listBoxHomeStadium")
                ' The list holds "1" to "22", so the text at index n − 1 must be n; an index that
                ' was off by one would show.
                For n = 1 To 22
                    list.Items.Add(CStr(n))
                Next
                For n = 1 To 22
                    list.SelectedIndex = n - 1
                    Raise(main, "comboBoxHomeStadium_SelectedIndexChanged")
                    Assert.Equal(CStr(n), Ctl(Of TextBox)(main, "TextBoxHomeStadium").Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub BootAndBallSavesWriteTheTypedNameIntoTheirRecord()
        Dim file = MakeEditBin()
        Dim folder = Path.GetDirectoryName(file)
        Dim boots = Path.Combine(folder, "unnamed_1971.bin")
        Dim balls = Path.Combine(folder, "unnamed_1964.bin")
        ' A 28-byte header plus three 76-byte boot records; the balls file has 72-byte records.
        IO.File.WriteAllBytes(boots, Zlib(New Byte(28 + 3 * 76 - 1) {}))
        IO.File.WriteAllBytes(balls, Zlib(New Byte(28 + 3 * 72 - 1) {}))
        InTemp(Sub()
                   Dim main = NewForm1()
                   OpenOF(main, file)
                   Dim bootList = Ctl(Of ListBox)(main, "listBoxBoot")
                   bootList.Items.AddRange({"Boot 0", "Boot 1", "Boot 2"})
                   bootList.SelectedIndex = 1
                   Ctl(Of TextBox)(main, "textBoxBoots").Text = "New Boot"
                   Answers.Enqueue(boots)
                   Raise(main, "ButtonSaveBoots1971_Click")
                   Dim ballList = Ctl(Of ListBox)(main, "listBoxBalls")
                   ballList.Items.AddRange({"Ball 0", "Ball 1", "Ball 2"})
                   ballList.SelectedIndex = 2
                   Ctl(Of TextBox)(main, "textBoxBalls").Text = "New Ball"
                   Answers.Enqueue(balls)
                   Raise(main, "ButtonSaveBalls1964_Click")
                   ' Exactly these two messages, in this order, and nothing else.
                   Assert.Equal({"Done...: Boot´s Saved... !!", "Done...: Ball´s Saved... !!"}, Messages)
               End Sub)
        Assert.Equal("New Boot", Text.Encoding.UTF8.GetString(Unzlib(IO.File.ReadAllBytes(boots)), 28 + 76, 8))
        Assert.Equal("New Ball", Text.Encoding.UTF8.GetString(Unzlib(IO.File.ReadAllBytes(balls)), 28 + 2 * 72, 8))
    End Sub

    ''' <summary>An online database file beside the option file: 220-byte records from 298, all bytes 170.</summary>
    Private Shared Function MakeDatabase(file As String) As String
        Dim db = Path.Combine(Path.GetDirectoryName(file), "db.bin")
        ' 298 + 8 × 220 = 2058 bytes, all 170, so any byte the program did not write still reads
        ' 170.
        IO.File.WriteAllBytes(db, Enumerable.Repeat(CByte(170), 298 + 8 * 220).ToArray())
        Return db
    End Function

    ''' <summary>The name read through the window of a database record.</summary>
    Private Shared Function DbName(data As Byte(), k As Integer) As String
        ' Reads the 220-byte record k at 298 + k × 220, through the same kind of PESLib window
        ' that Poke in UI uses.
        Dim current As New PESLib.Player.Player(data.Skip(298 + k * 220).Take(220).ToArray())
        Return New PESLib.Player.PlayerName().Name
    End Function

    <Fact>
    Public Sub OnlineDatabaseSaveWritesEveryPlayerUpToTheSelectedOne()
        Dim file = MakeEditBin()
        Dim db = MakeDatabase(file)
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                ' Selecting row 3 should write records 0 to 3.
                ClickRow(main.listBoxPlayerList, 3)
                Ctl(Of TextBox)(main, "TextBox3").Text = db
                Raise(main, "SaveToolStripMenuItem_Click")
            End Sub)
        Dim data = IO.File.ReadAllBytes(db)
        For k = 0 To 3
            Assert.Equal("Player " & k, DbName(data, k))
            ' This window starts 2 bytes before the one DbName uses. The attack read here must be
            ' 40 + k, the rating that MakeEditBin gave player k.
            Dim current As New PESLib.Player.Player(data.Skip(296 + k * 220).Take(220).ToArray())
            Assert.Equal(40 + k, New PESLib.Player.Abilities().Attack)
        Next
        ' Record 4 is past the selected player and must still be all 170.
        Assert.Equal(170, CInt(data(298 + 4 * 220)))
    End Sub

    <Fact>
    Public Sub OnlineDatabaseAcceptWritesTheAgeAsOneByteAndNothingWithoutARow()
        Dim file = MakeEditBin()
        Dim db = MakeDatabase(file)
        Run(Sub()
                Dim main = NewForm1()
                OpenOF(main, file)
                ClickRow(main.listBoxPlayerList, 1)
                Ctl(Of TextBox)(main, "TextBox3").Text = db
                Ctl(Of TextBox)(main, "textBoxAge").Text = "25"
                ' The first click has row 1 selected. The second click, after ClearSelected, has
                ' no row and must write nothing.
                Raise(main, "Button1_Click")
                main.listBoxPlayerList.ClearSelected()
                Ctl(Of TextBox)(main, "textBoxAge").Text = "25"
                Raise(main, "Button1_Click")
            End Sub)
        Dim data = IO.File.ReadAllBytes(db)
        ' 470 + 220 is offset 172 of record 1 (298 + 220 + 172). The typed 25 lands there as the
        ' single byte 10, and the bytes after it stay 170.
        Assert.Equal({10, 170, 170, 170}, data.Skip(470 + 220).Take(4).Select(Function(b) CInt(b)))
        Assert.Equal("Player 1", DbName(data, 1))
        ' The 298 bytes before the first record stay untouched.
        Assert.Equal(Enumerable.Repeat(170, 298), data.Take(298).Select(Function(b) CInt(b)))
    End Sub

    <Fact>
    Public Sub StadiumExportWritesOneLinePerItem()
        Dim csv = Path.Combine(Application.StartupPath, "output", "Stadium.csv")
        ' Deleting the output folder first shows that the export creates it.
        If Directory.Exists(Path.GetDirectoryName(csv)) Then Directory.Delete(Path.GetDirectoryName(csv), True)
        Run(Sub()
                Dim main = NewForm1()
                Dim stadiums = Ctl(Of ListBox)(main, "listBoxStadium")
                stadiums.Items.AddRange({"Arena", "Old Ground"})
                main.ExportStadiumToCSVToolStripMenuItem.PerformClick()
            End Sub)
        Assert.Equal({"Arena", "Old Ground"}, IO.File.ReadAllLines(csv))
    End Sub

End Class
