' Patches fixed byte ranges inside zlib-packed .bin files by working on copies in the Temp folder
' under the program's start path. Each handler runs zlibtool.exe with "-d" to unpack, and without
' it to repack, waiting for the tool each time. It then swaps the repacked copy in for the user's
' file. The boots handler expects an unpacked unnamed_9.bin.unzlib to be in Temp already, while
' both unnamed_1975.bin handlers ask for the file, copy it and unpack it themselves. All handlers
' reuse the same Temp file names, so each run must finish its cleanup and rename before another
' starts.
Imports System.IO
Imports PESLib.Player

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites one 76-byte (&amp;H4C) record of the unpacked unnamed_9 data and repacks it over
    ''' the path in textBoxPfadunnamed_9; the record for list index i starts at &amp;H1C +
    ''' i*&amp;H4C, so index 3 gives 28 + 228 = 256 (&amp;H100).
    ''' </summary>
    Private Sub ButtonSaveBoots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveBoots.Click
        ' In VB a string compared with Nothing counts as equal when it is empty, so an empty path
        ' box also exits here.
        If textBoxPfadunnamed_9.Text = Nothing Then Exit Sub
        ' SelectedIndex is -1 when nothing is selected; without this exit, the offset below would
        ' fall before the first record.
        If listBoxBoot.SelectedIndex < 0 Then Exit Sub
        ' File.ReadAllBytes throws if the unpacked file is not already in Temp; nothing in this
        ' handler creates it.
        Dim originalData As Byte() = File.ReadAllBytes(Application.StartupPath & "/Temp/unnamed_9.bin.unzlib")

        Dim index As Integer

        ' New Byte(&H4C) sets the upper bound, giving 77 bytes; the block copies use only the
        ' first 76.
        Dim playerdata As Byte() = New Byte(&H4C) {}

        ' Both bounds equal the selection, so the body handles the selected record.
        For index = listBoxBoot.SelectedIndex To listBoxBoot.SelectedIndex

            ' Uses the same index into _ListOfPlayers as into listBoxBoot, so both must keep the
            ' same order.
            Dim YourItem = _ListOfPlayers.Item(index)

            Buffer.BlockCopy(originalData, &H1C + (index * &H4C), playerdata, 0, &H4C)
            Dim Player As Player = New Player(playerdata)
            Dim name As PlayerName = New PlayerName
            name.Name = YourItem.BootName
            ' Copies the buffer back to the offset it was read from, so bytes outside this record
            ' keep their values.
            Buffer.BlockCopy(playerdata, 0, originalData, &H1C + (index * &H4C), &H4C)

            index += 1

        Next

        ' Overwrites the whole unpacked file with the patched array before it is packed.
        File.WriteAllBytes((Application.StartupPath & "/Temp/" & "unnamed_9.bin.unzlib"), originalData)

        ' Without "-d" the tool packs, and the code below expects its output as
        ' unnamed_9.bin.unzlib.zlib; WaitForExit ensures that file exists before the rename.
        Dim zcomp As New Process
        zcomp.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
        zcomp.StartInfo.FileName = "zlibtool.exe"
        zcomp.StartInfo.Arguments = "unnamed_9.bin.unzlib"
        zcomp.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        zcomp.Start()
        zcomp.WaitForExit()

        zcomp.Close()

        ' Both temp inputs are removed first so that the name unnamed_9.bin is free for the
        ' rename.
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_9.bin")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_9.bin.unzlib")

        My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_9.bin.unzlib.zlib", "unnamed_9.bin")

        ' MoveFile without an overwrite flag throws when the target exists, so the user's file is
        ' deleted before the repacked copy takes its place.
        My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_9.Text)

        My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_9.bin", textBoxPfadunnamed_9.Text)

        MessageBox.Show("Boot´s Saved... !!", "Done...", MessageBoxButtons.OK)

    End Sub

    ''' <summary>
    ''' Copies a fixed block from kompletniOF into the unpacked unnamed_1975.bin at offset &amp;H20,
    ''' then repacks and replaces the chosen file.
    ''' </summary>
    Private Sub ButtonRelinkKitsdt0f_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRelinkKitsdt0f.Click

        Dim dlgOpenFile As New OpenFileDialog()
        dlgOpenFile.Filter = "Bin-File (unnamed_1975.bin)|unnamed_1975.bin"
        dlgOpenFile.FileName = "unnamed_1975.bin"
        dlgOpenFile.Title = "Datei Öffnen"

        If dlgOpenFile.ShowDialog() = DialogResult.OK Then

            Dim Dateiname As String = dlgOpenFile.FileName

            Me.textBoxPfadunnamed_1975.Text = Dateiname

            ' CopyFile without overwrite throws if the target exists, so stale copies go first; a
            ' leftover .unzlib is removed only when a leftover .bin also exists.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1975.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1975.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1975.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1975.bin.unzlib")
                End If
            End If
            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_1975.Text, Application.StartupPath & "/Temp/unnamed_1975.bin")

            Dim zcomp As New Process
            zcomp.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            zcomp.StartInfo.FileName = "zlibtool.exe"
            ' "-d" unpacks; the writer below opens unnamed_1975.bin.unzlib, the name this step
            ' must produce.
            zcomp.StartInfo.Arguments = "unnamed_1975.bin -d"
            zcomp.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            zcomp.Start()
            zcomp.WaitForExit()
            zcomp.Close()

            ' FileMode.Open keeps the existing content, so the write below overwrites bytes in
            ' place and leaves the rest of the file as it was.
            Dim wr As New BinaryWriter(File.Open(Application.StartupPath & "\Temp\" & "unnamed_1975.bin.unzlib", FileMode.Open))

            Dim data As Byte()
            ' The upper bound &H1F120 gives a length of &H1F121 (127,265) bytes; kompletniOF must
            ' hold at least &H1C6660 + &H1F121 bytes, or BlockCopy throws ArgumentException.
            ReDim data(&H1F120)
            Buffer.BlockCopy(kompletniOF, &H1C6660, data, 0, data.Length)

            ' The block covers offsets &H20 through &H1F140 of the unpacked file.
            wr.BaseStream.Position = &H20
            wr.Write(data)
            wr.Close()

            ' Packing writes unnamed_1975.bin.unzlib.zlib, which the rename below turns into
            ' unnamed_1975.bin.
            Dim zcomp2 As New Process
            zcomp2.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            zcomp2.StartInfo.FileName = "zlibtool.exe"
            zcomp2.StartInfo.Arguments = "unnamed_1975.bin.unzlib"
            zcomp2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            zcomp2.Start()
            zcomp2.WaitForExit()

            zcomp2.Close()

            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1975.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1975.bin.unzlib")

            My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_1975.bin.unzlib.zlib", "unnamed_1975.bin")

            ' As in the boots handler, the original is removed because MoveFile will not overwrite
            ' an existing target.
            My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_1975.Text)

            My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_1975.bin", textBoxPfadunnamed_1975.Text)

            MessageBox.Show("Kit´s relinked !!", "Done...", MessageBoxButtons.OK)

        End If
    End Sub

    ''' <summary>
    ''' Packs three colour channels into one 16-bit value per radar colour, then stores both
    ''' values for the selected team.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave1975.Click
        Dim dlgOpenFile As New OpenFileDialog()
        dlgOpenFile.Filter = "Bin-File (unnamed_1975.bin)|unnamed_1975.bin"
        dlgOpenFile.FileName = "unnamed_1975.bin"
        dlgOpenFile.Title = "Datei Öffnen"

        If dlgOpenFile.ShowDialog() = DialogResult.OK Then

            Dim Dateiname As String = dlgOpenFile.FileName

            Me.textBoxPfadunnamed_1975.Text = Dateiname

            If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1975.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1975.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "/Temp/unnamed_1975.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/Temp/unnamed_1975.bin.unzlib")
                End If
            End If
            My.Computer.FileSystem.CopyFile(textBoxPfadunnamed_1975.Text, Application.StartupPath & "/Temp/unnamed_1975.bin")

            Dim zcomp As New Process
            zcomp.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            zcomp.StartInfo.FileName = "zlibtool.exe"
            zcomp.StartInfo.Arguments = "unnamed_1975.bin -d"
            zcomp.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            zcomp.Start()
            zcomp.WaitForExit()
            zcomp.Close()

            ' The colours go into the unpacked copy, which is packed again below.
            Dim bw As New BinaryWriter(File.Open(Application.StartupPath & "\Temp\" & "unnamed_1975.bin.unzlib", FileMode.Open))

            ' First colour, first channel: the value from NumericUpDown7 is divided by the
            ' constant (200 gives about 24.31), and the quotient passes through
            ' NumericUpDown11.Text before bits.binäreZahl reads it back.
            My.Forms.color.TextBox12.Text = My.Forms.color.NumericUpDown7.Text
            My.Forms.color.NumericUpDown11.Text = My.Forms.color.TextBox12.Text / 8.225806451612904
            Dim bits As New BitString
            My.Forms.color.TextBox12.Text = bits.binäreZahl(My.Forms.color.NumericUpDown11.Text)
            ' Brings the returned string to five characters by appending zeros after it, so "101"
            ' becomes "10100"; a string of five or more characters passes unchanged.
            If My.Forms.color.TextBox12.Text.Length = 0 Then
                My.Forms.color.TextBox12.Text = My.Forms.color.TextBox12.Text + "00000"
            ElseIf My.Forms.color.TextBox12.Text.Length = 1 Then
                My.Forms.color.TextBox12.Text = My.Forms.color.TextBox12.Text + "0000"
            ElseIf My.Forms.color.TextBox12.Text.Length = 2 Then
                My.Forms.color.TextBox12.Text = My.Forms.color.TextBox12.Text + "000"
            ElseIf My.Forms.color.TextBox12.Text.Length = 3 Then
                My.Forms.color.TextBox12.Text = My.Forms.color.TextBox12.Text + "00"
            ElseIf My.Forms.color.TextBox12.Text.Length = 4 Then
                My.Forms.color.TextBox12.Text = My.Forms.color.TextBox12.Text + "0"
            End If
            ' TextBox13 collects the channels in order and must start empty; the clearing after
            ' the write keeps that true for the next run.
            My.Forms.color.TextBox13.Text = My.Forms.color.TextBox13.Text + My.Forms.color.TextBox12.Text

            ' Second channel of the first colour, same steps, taken from NumericUpDown6.
            My.Forms.color.TextBox14.Text = My.Forms.color.NumericUpDown6.Text
            My.Forms.color.NumericUpDown12.Text = My.Forms.color.TextBox14.Text / 8.225806451612904
            My.Forms.color.TextBox14.Text = bits.binäreZahl(My.Forms.color.NumericUpDown12.Text)
            If My.Forms.color.TextBox14.Text.Length = 0 Then
                My.Forms.color.TextBox14.Text = My.Forms.color.TextBox14.Text + "00000"
            ElseIf My.Forms.color.TextBox14.Text.Length = 1 Then
                My.Forms.color.TextBox14.Text = My.Forms.color.TextBox14.Text + "0000"
            ElseIf My.Forms.color.TextBox14.Text.Length = 2 Then
                My.Forms.color.TextBox14.Text = My.Forms.color.TextBox14.Text + "000"
            ElseIf My.Forms.color.TextBox14.Text.Length = 3 Then
                My.Forms.color.TextBox14.Text = My.Forms.color.TextBox14.Text + "00"
            ElseIf My.Forms.color.TextBox14.Text.Length = 4 Then
                My.Forms.color.TextBox14.Text = My.Forms.color.TextBox14.Text + "0"
            End If
            My.Forms.color.TextBox13.Text = My.Forms.color.TextBox13.Text + My.Forms.color.TextBox14.Text

            ' Third channel of the first colour, taken from NumericUpDown5.
            My.Forms.color.TextBox15.Text = My.Forms.color.NumericUpDown5.Text
            My.Forms.color.NumericUpDown13.Text = My.Forms.color.TextBox15.Text / 8.225806451612904
            My.Forms.color.TextBox15.Text = bits.binäreZahl(My.Forms.color.NumericUpDown13.Text)
            If My.Forms.color.TextBox15.Text.Length = 0 Then
                My.Forms.color.TextBox15.Text = My.Forms.color.TextBox15.Text + "00000"
            ElseIf My.Forms.color.TextBox15.Text.Length = 1 Then
                My.Forms.color.TextBox15.Text = My.Forms.color.TextBox15.Text + "0000"
            ElseIf My.Forms.color.TextBox15.Text.Length = 2 Then
                My.Forms.color.TextBox15.Text = My.Forms.color.TextBox15.Text + "000"
            ElseIf My.Forms.color.TextBox15.Text.Length = 3 Then
                My.Forms.color.TextBox15.Text = My.Forms.color.TextBox15.Text + "00"
            ElseIf My.Forms.color.TextBox15.Text.Length = 4 Then
                My.Forms.color.TextBox15.Text = My.Forms.color.TextBox15.Text + "0"
            End If
            My.Forms.color.TextBox13.Text = My.Forms.color.TextBox13.Text + My.Forms.color.TextBox15.Text
            ' With three five-character pieces, the trailing "1" makes 3×5 + 1 = 16 characters.
            My.Forms.color.TextBox13.Text = My.Forms.color.TextBox13.Text + "1"
            ' The result of bits.dezimalZahl is kept as text in TextBox16 and converted to UShort
            ' for the home field.
            My.Forms.color.TextBox16.Text = bits.dezimalZahl(My.Forms.color.TextBox13.Text)

            ' Second colour repeats the same steps with NumericUpDown8, 9 and 10, collecting in
            ' TextBox20 and ending in TextBox17.
            My.Forms.color.TextBox21.Text = My.Forms.color.NumericUpDown8.Text
            My.Forms.color.NumericUpDown16.Text = My.Forms.color.TextBox21.Text / 8.225806451612904
            My.Forms.color.TextBox21.Text = bits.binäreZahl(My.Forms.color.NumericUpDown16.Text)
            If My.Forms.color.TextBox21.Text.Length = 0 Then
                My.Forms.color.TextBox21.Text = My.Forms.color.TextBox21.Text + "00000"
            ElseIf My.Forms.color.TextBox21.Text.Length = 1 Then
                My.Forms.color.TextBox21.Text = My.Forms.color.TextBox21.Text + "0000"
            ElseIf My.Forms.color.TextBox21.Text.Length = 2 Then
                My.Forms.color.TextBox21.Text = My.Forms.color.TextBox21.Text + "000"
            ElseIf My.Forms.color.TextBox21.Text.Length = 3 Then
                My.Forms.color.TextBox21.Text = My.Forms.color.TextBox21.Text + "00"
            ElseIf My.Forms.color.TextBox21.Text.Length = 4 Then
                My.Forms.color.TextBox21.Text = My.Forms.color.TextBox21.Text + "0"
            End If
            My.Forms.color.TextBox20.Text = My.Forms.color.TextBox20.Text + My.Forms.color.TextBox21.Text

            My.Forms.color.TextBox19.Text = My.Forms.color.NumericUpDown9.Text
            My.Forms.color.NumericUpDown15.Text = My.Forms.color.TextBox19.Text / 8.225806451612904
            My.Forms.color.TextBox19.Text = bits.binäreZahl(My.Forms.color.NumericUpDown15.Text)
            If My.Forms.color.TextBox19.Text.Length = 0 Then
                My.Forms.color.TextBox19.Text = My.Forms.color.TextBox19.Text + "00000"
            ElseIf My.Forms.color.TextBox19.Text.Length = 1 Then
                My.Forms.color.TextBox19.Text = My.Forms.color.TextBox19.Text + "0000"
            ElseIf My.Forms.color.TextBox19.Text.Length = 2 Then
                My.Forms.color.TextBox19.Text = My.Forms.color.TextBox19.Text + "000"
            ElseIf My.Forms.color.TextBox19.Text.Length = 3 Then
                My.Forms.color.TextBox19.Text = My.Forms.color.TextBox19.Text + "00"
            ElseIf My.Forms.color.TextBox19.Text.Length = 4 Then
                My.Forms.color.TextBox19.Text = My.Forms.color.TextBox19.Text + "0"
            End If
            My.Forms.color.TextBox20.Text = My.Forms.color.TextBox20.Text + My.Forms.color.TextBox19.Text

            My.Forms.color.TextBox18.Text = My.Forms.color.NumericUpDown10.Text
            My.Forms.color.NumericUpDown14.Text = My.Forms.color.TextBox18.Text / 8.225806451612904
            My.Forms.color.TextBox18.Text = bits.binäreZahl(My.Forms.color.NumericUpDown14.Text)
            If My.Forms.color.TextBox18.Text.Length = 0 Then
                My.Forms.color.TextBox18.Text = My.Forms.color.TextBox18.Text + "00000"
            ElseIf My.Forms.color.TextBox18.Text.Length = 1 Then
                My.Forms.color.TextBox18.Text = My.Forms.color.TextBox18.Text + "0000"
            ElseIf My.Forms.color.TextBox18.Text.Length = 2 Then
                My.Forms.color.TextBox18.Text = My.Forms.color.TextBox18.Text + "000"
            ElseIf My.Forms.color.TextBox18.Text.Length = 3 Then
                My.Forms.color.TextBox18.Text = My.Forms.color.TextBox18.Text + "00"
            ElseIf My.Forms.color.TextBox18.Text.Length = 4 Then
                My.Forms.color.TextBox18.Text = My.Forms.color.TextBox18.Text + "0"
            End If
            My.Forms.color.TextBox20.Text = My.Forms.color.TextBox20.Text + My.Forms.color.TextBox18.Text
            My.Forms.color.TextBox20.Text = My.Forms.color.TextBox20.Text + "1"
            My.Forms.color.TextBox17.Text = bits.dezimalZahl(My.Forms.color.TextBox20.Text)

            Dim I As Integer
            ' Runs once, for the team selected in listBoxTeamList.
            For I = listBoxTeamList.SelectedIndex To listBoxTeamList.SelectedIndex

                ' Teams are &H184 (388) bytes apart, so team 2 gives &H1C66CA + &H308 = &H1C69D2.
                bw.BaseStream.Position = &H1C66CA + I * &H184
                Dim awayColor As UShort
                ' Implicit conversion from the text box: non-numeric text throws
                ' InvalidCastException, and a value outside 0 to 65535 throws OverflowException,
                ' before anything is written.
                awayColor = My.Forms.color.TextBox17.Text
                ' BinaryWriter writes the UShort as two little-endian bytes, low byte first.
                bw.Write(awayColor)

                ' The home field sits &HC0 (192) bytes after the away field of the same team; team
                ' 2 gives &H1C6A92.
                bw.BaseStream.Position = &H1C678A + I * &H184
                Dim homeColor As UShort
                homeColor = My.Forms.color.TextBox16.Text
                bw.Write(homeColor)
            Next

            bw.Close()

            ' Clearing every working box lets the next run start its accumulation from empty
            ' strings.
            My.Forms.color.TextBox17.Text = ""
            My.Forms.color.TextBox20.Text = ""
            My.Forms.color.TextBox18.Text = ""
            My.Forms.color.TextBox19.Text = ""
            My.Forms.color.TextBox21.Text = ""

            My.Forms.color.TextBox12.Text = ""
            My.Forms.color.TextBox13.Text = ""
            My.Forms.color.TextBox14.Text = ""
            My.Forms.color.TextBox15.Text = ""
            My.Forms.color.TextBox16.Text = ""

            bw.Close()

            ' Packs the patched file; output is expected as unnamed_1975.bin.unzlib.zlib.
            Dim zcomp2 As New Process
            zcomp2.StartInfo.WorkingDirectory = Application.StartupPath & ".\Temp\"
            zcomp2.StartInfo.FileName = "zlibtool.exe"
            zcomp2.StartInfo.Arguments = "unnamed_1975.bin.unzlib"
            zcomp2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            zcomp2.Start()
            zcomp2.WaitForExit()

            zcomp2.Close()

            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1975.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "./Temp/unnamed_1975.bin.unzlib")

            My.Computer.FileSystem.RenameFile(Application.StartupPath & "./Temp/unnamed_1975.bin.unzlib.zlib", "unnamed_1975.bin")

            ' The user's file must be gone for MoveFile to succeed, since no overwrite is
            ' requested.
            My.Computer.FileSystem.DeleteFile(textBoxPfadunnamed_1975.Text)

            My.Computer.FileSystem.MoveFile(Application.StartupPath & "./Temp/unnamed_1975.bin", textBoxPfadunnamed_1975.Text)

            MessageBox.Show("Radar Color´s relinked !!", "Done...", MessageBoxButtons.OK)

        End If

    End Sub

End Class
