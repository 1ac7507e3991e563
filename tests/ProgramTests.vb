Imports WindowsApplication18

Public Class ProgramTests

    ''' <summary>Runs a private handler of a form, as its event would.</summary>
    Private Shared Sub Raise(target As Object, handler As String)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(target, {target, EventArgs.Empty})
    End Sub

    ''' <summary>What the opener stand-in was asked to open, waiting for it to start.</summary>
    Private Shared Function Opened(log As String, lines As Integer) As String()
        Dim deadline = DateTime.Now.AddSeconds(30)
        While DateTime.Now < deadline
            If IO.File.Exists(log) AndAlso IO.File.ReadAllLines(log).Length >= lines Then Return IO.File.ReadAllLines(log)
            Threading.Thread.Sleep(100)
        End While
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
                main.PesconernetToolStripMenuItem.PerformClick()
            End Sub)
        Assert.Equal({Application.StartupPath & "\Docs\Readme.txt", "http://www.pes-online.de", "http://www.moddingway.com", "http://pescorner.net"},
                     Opened(log, 4))
        Assert.True(IO.File.Exists(Path.Combine(Application.StartupPath, "Docs", "Readme.txt")))
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsTitleVersionAndCopyright()
        Run(Sub()
                Dim main = NewForm1()
                main.AboutToolStripMenuItem.PerformClick()
                Dim box = Application.OpenForms.OfType(Of About)().Single()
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
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim current = WindowsApplication18.My.MyProject.Application.Info.Version
        IO.File.WriteAllText(Path.Combine(folder, "same.txt"), current.ToString())
        IO.File.WriteAllText(Path.Combine(folder, "newer.txt"), New Version(current.Major + 1, 0).ToString())
        Run(Sub()
                Dim check = WindowsApplication18.My.MyProject.Forms.updater
                Assert.Equal("This version is up to date.", check.CheckForUpdate(Path.Combine(folder, "same.txt")))
                Assert.Equal("A newer version " & (current.Major + 1) & ".0 is available.", check.CheckForUpdate(Path.Combine(folder, "newer.txt")))
                Assert.StartsWith("Update check failed: ", check.CheckForUpdate(Path.Combine(folder, "missing.txt")))
            End Sub)
    End Sub

    <Fact>
    Public Sub WelcomeWithAutoUpdateShowsTheUpdaterWithTheShippedVersionFile()
        Dim shown As String = Nothing
        Run(Sub()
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
                WindowsApplication18.My.MyProject.Forms.start.ShowDialog()
            End Sub)
        Assert.Equal(IO.File.ReadAllText(Path.Combine(Application.StartupPath, "update", "version.txt")).Trim(), "1.0.0.0")
        Assert.NotNull(shown)
        Assert.DoesNotContain("failed", shown)
    End Sub

    <Fact>
    Public Sub RadarColourIsPackedIntoFifteenBits()
        Dim file = MakeEditBin()
        Dim radar = Path.Combine(Path.GetDirectoryName(file), "unnamed_13.bin")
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
                Ctl(Of TextBox)(main, "textBoxPfadunnamed_13").Text = radar
                Raise(main, "Button7_Click")
            End Sub)
        Dim data = IO.File.ReadAllBytes(radar)
        ' bits 0-4: box 7 (128 -> 16), 5-9: box 6, 10-14: box 5 (255 -> 31), 15: set
        Assert.Equal(16 + (31 << 10) + (1 << 15), BitConverter.ToUInt16(data, 1861514))
        Assert.Equal((31 << 5) + (1 << 15), BitConverter.ToUInt16(data, 1861322))
    End Sub

    <Fact>
    Public Sub StadiumExportWritesOneLinePerItem()
        Dim csv = Path.Combine(Application.StartupPath, "output", "Stadium.csv")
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
