Imports PESLib
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Drawing2D
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Patches one byte in each of 400 four-byte slots of the decompressed unnamed_1973.bin from
    ''' the chant list box, then recompresses it and writes the result over the file the user
    ''' picked. The chosen path is kept in textBoxPfadunnamed_1973, and every later copy, delete and
    ''' move reads it back from there.
    ''' </summary>
    Private Sub ButtonSaveChants1973_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveChants1973.Click
        Dim Chants1973 As New OpenFileDialog
        Dim binary1 As BinaryWriter

        Chants1973.Filter = "Bin-File (unnamed_1973.bin)|unnamed_1973.bin"
        Chants1973.FileName = "unnamed_1973.bin"
        Chants1973.Title = "Datei Öffnen"
        ' All work runs only when the dialog is confirmed; Cancel leaves both the chosen file and
        ' the Temp folder as they were.
        If Chants1973.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim pfad As String = Chants1973.FileName
            textBoxPfadunnamed_1973.Text = pfad

            ' CopyFile without overwrite throws when the destination exists, so a copy left from
            ' an earlier run is removed first; a leftover .unzlib is only looked for when a
            ' leftover .bin was found.
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1973.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1973.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1973.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1973.bin.unzlib")
                End If
            End If

            My.Computer.FileSystem.CopyFile(Me.textBoxPfadunnamed_1973.Text, Application.StartupPath + "/Temp/unnamed_1973.bin")

            ' zlibtool.exe is given bare file names, so it relies on its working directory being
            ' the Temp folder; with -d it leaves the unpacked data beside the copy as
            ' unnamed_1973.bin.unzlib, which the writer below opens.
            Dim File1 As New Process
            File1.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File1.StartInfo.FileName = "zlibtool.exe"
            File1.StartInfo.Arguments = "unnamed_1973.bin" + " -d"
            File1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File1.Start()
            ' WaitForExit keeps the write from starting before the tool has produced the .unzlib
            ' file; FileMode.Open throws if that file is not there.
            File1.WaitForExit()
            File1.Close()


            binary1 = New BinaryWriter(File.Open(Application.StartupPath + "/temp/unnamed_1973.bin.unzlib", FileMode.Open))
            Dim Value1 As Byte
            Dim q As Integer = 0
            ' Runs for q = 0 through 399, which is 400 passes, so ListBoxLoadChants must hold at
            ' least 400 items or SetSelected throws ArgumentOutOfRangeException.
            Do
                ListBoxLoadChants.SetSelected(q, True)
                ' Both bounds are the same index, so the body runs once per pass, with i taken
                ' from the index SetSelected has just chosen.
                For i As Integer = Me.ListBoxLoadChants.SelectedIndex To Me.ListBoxLoadChants.SelectedIndex
                    ' Entries are 4 bytes apart and only the first byte of each is written, so the
                    ' other three keep their old values; i = 0 writes at 398384 and i = 399 at
                    ' 398384 + 1596 = 399980.
                    binary1.BaseStream.Position = 398384 + (i * 4)
                    ' CByte converts the selected item's text; text that is not a number throws
                    ' InvalidCastException, and a number outside 0..255 throws OverflowException.
                    Value1 = CByte(Me.ListBoxLoadChants.Text)
                    binary1.Write(Value1)
                Next
                q = q + 1
            Loop Until q > 399
            ' Closing flushes the written bytes and releases the file so zlibtool can read it.
            binary1.Close()

            ' Without -d the tool compresses the .unzlib file and writes
            ' unnamed_1973.bin.unzlib.zlib, the name the rename below expects.
            Dim File2 As New Process
            File2.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File2.StartInfo.FileName = "zlibtool.exe"
            File2.StartInfo.Arguments = "unnamed_1973.bin" + ".unzlib"
            File2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File2.Start()
            File2.WaitForExit()
            File2.Close()

            ' Both intermediates are removed before the rename, since RenameFile fails when a file
            ' named unnamed_1973.bin already exists in the folder; its second argument is a bare
            ' name, not a path.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1973.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1973.bin.unzlib")
            My.Computer.FileSystem.RenameFile(Application.StartupPath + "./Temp/unnamed_1973.bin.unzlib.zlib", "unnamed_1973.bin")

            ' MoveFile does not overwrite by default, so the file at the chosen path is deleted
            ' before the rebuilt one is moved into its place.
            My.Computer.FileSystem.DeleteFile(Me.textBoxPfadunnamed_1973.Text)
            My.Computer.FileSystem.MoveFile(Application.StartupPath + "./Temp/unnamed_1973.bin", Me.textBoxPfadunnamed_1973.Text)

            MessageBox.Show("Chant´s relinked !!", "Done...", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Reads the record at the index selected in listBoxBoot from the unpacked unnamed_1971.bin,
    ''' builds PESLib objects from it and from the matching _ListOfPlayers entry, copies the record
    ''' back, and repacks the file over the chosen one with the same Temp-folder steps as the chant
    ''' handler.
    ''' </summary>
    Private Sub ButtonSaveBoots1971_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveBoots1971.Click
        Dim Boots1971 As New OpenFileDialog
        Dim TheFileBytes As Byte()

        Boots1971.Filter = "Bin-File (unnamed_1971.bin)|unnamed_1971.bin"
        Boots1971.FileName = "unnamed_1971.bin"
        Boots1971.Title = "Datei Öffnen"
        If Boots1971.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim pfad As String = Boots1971.FileName
            textBoxPfadunnamed_1971.Text = pfad

            If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1971.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1971.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1971.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1971.bin.unzlib")
                End If
            End If

            My.Computer.FileSystem.CopyFile(Me.textBoxPfadunnamed_1971.Text, Application.StartupPath + "/Temp/unnamed_1971.bin")

            Dim File As New Process
            File.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File.StartInfo.FileName = "zlibtool.exe"
            File.StartInfo.Arguments = "unnamed_1971.bin" + " -d"
            File.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File.Start()
            File.WaitForExit()
            File.Close()

            ' The whole unpacked file is held in memory; the record copy and write-back below work
            ' on this array, and nothing reaches disk until WriteAllBytes.
            TheFileBytes = IO.File.ReadAllBytes(Application.StartupPath + "/Temp/unnamed_1971.bin.unzlib")
            ' VB array bounds are upper bounds, so bbb has 77 elements; only the first 76 are
            ' filled and copied back.
            Dim bbb(76) As Byte
            ' Runs for the selected index only; with nothing selected the index is -1, and the
            ' offset below becomes 28 - 76 = -48, which Buffer.BlockCopy rejects.
            For i As Integer = listBoxBoot.SelectedIndex To Me.listBoxBoot.SelectedIndex
                ' The same index i picks both the _ListOfPlayers entry and the file record, so the
                ' two must be in the same order.
                Dim ListOfPlayers = _ListOfPlayers(i)
                ' Records are 76 bytes long and start at byte 28; selection 2 reads bytes 180
                ' through 255.
                Buffer.BlockCopy(TheFileBytes, 28 + (i * 76), bbb, 0, 76)
                Dim plPlayer = New PESLib.Player.Player(bbb)
                Dim plPlayerName = New PESLib.Player.PlayerName
                plPlayerName.Name = ListOfPlayers.BootName
                ' Writes the 76 bytes back at the offset they were read from, so every other byte
                ' of TheFileBytes stays as read.
                Buffer.BlockCopy(bbb, 0, TheFileBytes, 28 + (i * 76), 76)
                ' Both loop bounds are equal, so the loop ends after this pass whatever value i is
                ' raised to here.
                i = i + 1
            Next
            ' Rewrites the .unzlib file with the same length it was read with, ready to be
            ' repacked.
            IO.File.WriteAllBytes(Application.StartupPath + "/Temp/unnamed_1971.bin.unzlib", TheFileBytes)

            ' Compression step as for the chants: the tool reads unnamed_1971.bin.unzlib and
            ' leaves unnamed_1971.bin.unzlib.zlib, which is renamed below.
            Dim File1 As New Process
            File1.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File1.StartInfo.FileName = "zlibtool.exe"
            File1.StartInfo.Arguments = "unnamed_1971.bin" + ".unzlib"
            File1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File1.Start()
            File1.WaitForExit()
            File1.Close()

            ' The rename needs unnamed_1971.bin gone from Temp, so both intermediates are deleted
            ' first.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1971.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1971.bin.unzlib")
            My.Computer.FileSystem.RenameFile(Application.StartupPath + "./Temp/unnamed_1971.bin.unzlib.zlib", "unnamed_1971.bin")

            ' Delete, then move, because MoveFile does not overwrite an existing destination.
            My.Computer.FileSystem.DeleteFile(Me.textBoxPfadunnamed_1971.Text)
            My.Computer.FileSystem.MoveFile(Application.StartupPath + "./Temp/unnamed_1971.bin", Me.textBoxPfadunnamed_1971.Text)

            MessageBox.Show("Boot´s Saved... !!", "Done...", MessageBoxButtons.OK)
        End If
    End Sub


    ''' <summary>
    ''' Same round trip as the boots handler, here for unnamed_1964.bin and listBoxBalls, with
    ''' 72-byte records and the entry's BallName instead of BootName.
    ''' </summary>
    Private Sub ButtonSaveBalls1964_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveBalls1964.Click
        Dim Balls1964 As New OpenFileDialog
        Dim TheFileBytes As Byte()

        Balls1964.Filter = "Bin-File (unnamed_1964.bin)|unnamed_1964.bin"
        Balls1964.FileName = "unnamed_1964.bin"
        Balls1964.Title = "Datei Öffnen"
        If Balls1964.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim pfad As String = Balls1964.FileName
            textBoxPfadunnamed_1964.Text = pfad

            ' Clearing stale copies keeps CopyFile from throwing on an existing destination.
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1964.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1964.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1964.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1964.bin.unzlib")
                End If
            End If

            My.Computer.FileSystem.CopyFile(Me.textBoxPfadunnamed_1964.Text, Application.StartupPath + "/Temp/unnamed_1964.bin")

            Dim File As New Process
            File.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File.StartInfo.FileName = "zlibtool.exe"
            File.StartInfo.Arguments = "unnamed_1964.bin" + " -d"
            File.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File.Start()
            File.WaitForExit()
            File.Close()

            TheFileBytes = IO.File.ReadAllBytes(Application.StartupPath + "/Temp/unnamed_1964.bin.unzlib")
            ' By VB's upper-bound rule this holds 73 elements, of which 72 are used.
            Dim bbb(72) As Byte
            ' Single pass for the selected index; with no selection the index is -1 and the offset
            ' becomes 28 - 72 = -44.
            For i As Integer = listBoxBalls.SelectedIndex To Me.listBoxBalls.SelectedIndex
                Dim ListOfPlayers = _ListOfPlayers(i)
                ' Record i starts at 28 + i * 72; selection 3 reads bytes 244 through 315.
                Buffer.BlockCopy(TheFileBytes, 28 + (i * 72), bbb, 0, 72)
                Dim plPlayer = New PESLib.Player.Player(bbb)
                Dim plPlayerName = New PESLib.Player.PlayerName
                plPlayerName.Name = ListOfPlayers.BallName
                ' Copies the record back to the same offset, leaving every other byte of the file
                ' as read.
                Buffer.BlockCopy(bbb, 0, TheFileBytes, 28 + (i * 72), 72)
                i = i + 1
            Next
            ' Written in place at the length read, so the compression step sees a file of
            ' unchanged size.
            IO.File.WriteAllBytes(Application.StartupPath + "/Temp/unnamed_1964.bin.unzlib", TheFileBytes)

            Dim File1 As New Process
            File1.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File1.StartInfo.FileName = "zlibtool.exe"
            File1.StartInfo.Arguments = "unnamed_1964.bin" + ".unzlib"
            File1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File1.Start()
            File1.WaitForExit()
            File1.Close()

            ' Same cleanup and rename order as above; the rename needs unnamed_1964.bin gone from
            ' Temp.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1964.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1964.bin.unzlib")
            My.Computer.FileSystem.RenameFile(Application.StartupPath + "./Temp/unnamed_1964.bin.unzlib.zlib", "unnamed_1964.bin")

            ' The original is deleted first because MoveFile will not replace an existing file.
            My.Computer.FileSystem.DeleteFile(Me.textBoxPfadunnamed_1964.Text)
            My.Computer.FileSystem.MoveFile(Application.StartupPath + "./Temp/unnamed_1964.bin", Me.textBoxPfadunnamed_1964.Text)

            MessageBox.Show("Ball´s Saved... !!", "Done...", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Copies a fixed block out of kompletniOF into the unpacked unnamed_13.bin at offset 32, then
    ''' repacks the file over the chosen one. It is declared without a Handles clause, so a click
    ''' reaches it only through an explicit AddHandler.
    ''' </summary>
    Private Sub ButtonRelinkKits1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Kits11 As New OpenFileDialog
        Dim binaryunnamed_13 As BinaryWriter

        Kits11.Filter = "Bin-File (unnamed_13.bin)|unnamed_13.bin"
        Kits11.FileName = "unnamed_13.bin"
        Kits11.Title = "Datei Öffnen"
        If Kits11.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim pfad As String = Kits11.FileName
            textBoxPfadunnamed_13.Text = pfad

            If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_13.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_13.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_13.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_13.bin.unzlib")
                End If
            End If

            My.Computer.FileSystem.CopyFile(Me.textBoxPfadunnamed_13.Text, Application.StartupPath + "/Temp/unnamed_13.bin")

            ' Decompression must finish before the writer opens the .unzlib file, hence
            ' WaitForExit.
            Dim File1 As New Process
            File1.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File1.StartInfo.FileName = "zlibtool.exe"
            File1.StartInfo.Arguments = "unnamed_13.bin" + " -d"
            File1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File1.Start()
            File1.WaitForExit()
            File1.Close()

            ' FileMode.Open neither creates nor truncates, so only the bytes written below change.
            binaryunnamed_13 = New BinaryWriter(File.Open(Application.StartupPath + "\Temp\unnamed_13.bin.unzlib", FileMode.Open))

            ' Upper bound 127264 gives 127265 bytes; kompletniOF must hold at least 1861216 +
            ' 127265 = 1988481 bytes or BlockCopy throws ArgumentException.
            Dim kitunnamed_13(127264) As Byte
            Buffer.BlockCopy(kompletniOF, 1861216, kitunnamed_13, 0, kitunnamed_13.Length)

            ' The block covers bytes 32 through 127296 of the unpacked file; if the file is
            ' shorter, the write extends it.
            binaryunnamed_13.BaseStream.Position = 32
            binaryunnamed_13.Write(kitunnamed_13)

            ' Closing releases the file before zlibtool recompresses it.
            binaryunnamed_13.Close()

            Dim File2 As New Process
            File2.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File2.StartInfo.FileName = "zlibtool.exe"
            File2.StartInfo.Arguments = "unnamed_13.bin" + ".unzlib"
            File2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File2.Start()
            File2.WaitForExit()
            File2.Close()

            ' Intermediates are removed so the .unzlib.zlib output can take the name
            ' unnamed_13.bin.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_13.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_13.bin.unzlib")
            My.Computer.FileSystem.RenameFile(Application.StartupPath + "./Temp/unnamed_13.bin.unzlib.zlib", "unnamed_13.bin")

            ' Delete before move, since MoveFile does not overwrite.
            My.Computer.FileSystem.DeleteFile(Me.textBoxPfadunnamed_13.Text)
            My.Computer.FileSystem.MoveFile(Application.StartupPath + "./Temp/unnamed_13.bin", Me.textBoxPfadunnamed_13.Text)

            MessageBox.Show("Kit´s relinked !!", "Done...", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the unnamed_13 handler but for unnamed_1975.bin and its own text box; it
    ''' copies the same kompletniOF range to the same offset and also has no Handles clause.
    ''' </summary>
    Private Sub ButtonRelinkKitsdt0f1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Kits11 As New OpenFileDialog
        Dim binaryunnamed_1975 As BinaryWriter

        Kits11.Filter = "Bin-File (unnamed_1975.bin)|unnamed_1975.bin"
        Kits11.FileName = "unnamed_1975.bin"
        Kits11.Title = "Datei Öffnen"
        If Kits11.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim pfad As String = Kits11.FileName
            textBoxPfadunnamed_1975.Text = pfad

            If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1975.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1975.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1975.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1975.bin.unzlib")
                End If
            End If

            My.Computer.FileSystem.CopyFile(Me.textBoxPfadunnamed_1975.Text, Application.StartupPath + "/Temp/unnamed_1975.bin")

            Dim File1 As New Process
            File1.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File1.StartInfo.FileName = "zlibtool.exe"
            File1.StartInfo.Arguments = "unnamed_1975.bin" + " -d"
            File1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File1.Start()
            File1.WaitForExit()
            File1.Close()

            binaryunnamed_1975 = New BinaryWriter(File.Open(Application.StartupPath + "\Temp\unnamed_1975.bin.unzlib", FileMode.Open))

            ' Again 127265 bytes, taken from offset 1861216 as for unnamed_13.
            Dim kitunnamed_1975(127264) As Byte
            Buffer.BlockCopy(kompletniOF, 1861216, kitunnamed_1975, 0, kitunnamed_1975.Length)

            ' The block lands at offset 32, covering bytes 32 through 127296.
            binaryunnamed_1975.BaseStream.Position = 32
            binaryunnamed_1975.Write(kitunnamed_1975)

            binaryunnamed_1975.Close()

            Dim File2 As New Process
            File2.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File2.StartInfo.FileName = "zlibtool.exe"
            File2.StartInfo.Arguments = "unnamed_1975.bin" + ".unzlib"
            File2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File2.Start()
            File2.WaitForExit()
            File2.Close()

            ' Cleanup must precede the rename, which fails if unnamed_1975.bin still exists in
            ' Temp.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1975.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1975.bin.unzlib")
            My.Computer.FileSystem.RenameFile(Application.StartupPath + "./Temp/unnamed_1975.bin.unzlib.zlib", "unnamed_1975.bin")

            ' The chosen file is removed so MoveFile can put the rebuilt one at that path.
            My.Computer.FileSystem.DeleteFile(Me.textBoxPfadunnamed_1975.Text)
            My.Computer.FileSystem.MoveFile(Application.StartupPath + "./Temp/unnamed_1975.bin", Me.textBoxPfadunnamed_1975.Text)

            MessageBox.Show("Kit´s relinked !!", "Done...", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Applies the same 400-entry chant write at offset 398384 to unnamed_11.bin instead of
    ''' unnamed_1973.bin, reading ListBoxLoadChants the same way, and repacks the result over the
    ''' chosen file.
    ''' </summary>
    Private Sub ButtonRelinkSound1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRelinkSound.Click
        Dim Chants11 As New OpenFileDialog
        Dim binary1 As BinaryWriter

        Chants11.Filter = "Bin-File (unnamed_11.bin)|unnamed_11.bin"
        Chants11.FileName = "unnamed_11.bin"
        Chants11.Title = "Datei Öffnen"
        If Chants11.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim pfad As String = Chants11.FileName
            textBoxPfadunnamed_11.Text = pfad

            If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_11.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_11.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_11.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_11.bin.unzlib")
                End If
            End If

            My.Computer.FileSystem.CopyFile(Me.textBoxPfadunnamed_11.Text, Application.StartupPath + "/Temp/unnamed_11.bin")

            Dim File1 As New Process
            File1.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File1.StartInfo.FileName = "zlibtool.exe"
            File1.StartInfo.Arguments = "unnamed_11.bin" + " -d"
            File1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File1.Start()
            File1.WaitForExit()
            File1.Close()

            ' Opened without truncation, so only the 400 bytes written below change.
            binary1 = New BinaryWriter(File.Open(Application.StartupPath + "/temp/unnamed_11.bin.unzlib", FileMode.Open))
            Dim Value1 As Byte
            Dim q As Integer = 0
            ' q runs from 0 to 399; the byte for entry i goes to 398384 + i * 4, so entry 10 lands
            ' at 398424.
            Do
                ListBoxLoadChants.SetSelected(q, True)
                For i As Integer = Me.ListBoxLoadChants.SelectedIndex To Me.ListBoxLoadChants.SelectedIndex
                    binary1.BaseStream.Position = 398384 + (i * 4)
                    ' Each list item's text must be a whole number from 0 to 255 for CByte to
                    ' accept it.
                    Value1 = CByte(Me.ListBoxLoadChants.Text)
                    binary1.Write(Value1)
                Next
                q = q + 1
            Loop Until q > 399
            binary1.Close()

            Dim File2 As New Process
            File2.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File2.StartInfo.FileName = "zlibtool.exe"
            File2.StartInfo.Arguments = "unnamed_11.bin" + ".unzlib"
            File2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File2.Start()
            File2.WaitForExit()
            File2.Close()

            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_11.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_11.bin.unzlib")
            ' The rename takes a bare name and its target must not exist, hence the delete just
            ' before it.
            My.Computer.FileSystem.RenameFile(Application.StartupPath + "./Temp/unnamed_11.bin.unzlib.zlib", "unnamed_11.bin")
            My.Computer.FileSystem.DeleteFile(Me.textBoxPfadunnamed_11.Text)
            ' The chosen file was deleted on the line above, since MoveFile does not overwrite.
            My.Computer.FileSystem.MoveFile(Application.StartupPath + "./Temp/unnamed_11.bin", Me.textBoxPfadunnamed_11.Text)

            MessageBox.Show("Chant´s relinked !!", "Done...", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Same body as ButtonSaveChants1973_Click against unnamed_1973.bin, but declared without a
    ''' Handles clause, so it runs only when attached with AddHandler.
    ''' </summary>
    Private Sub ButtonSaveChants19731_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Chants1973 As New OpenFileDialog
        Dim binary1 As BinaryWriter

        Chants1973.Filter = "Bin-File (unnamed_1973.bin)|unnamed_1973.bin"
        Chants1973.FileName = "unnamed_1973.bin"
        Chants1973.Title = "Datei Öffnen"
        If Chants1973.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim pfad As String = Chants1973.FileName
            textBoxPfadunnamed_1973.Text = pfad

            If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1973.bin") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1973.bin")
                If My.Computer.FileSystem.FileExists(Application.StartupPath + "/Temp/unnamed_1973.bin.unzlib") Then
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath + "/Temp/unnamed_1973.bin.unzlib")
                End If
            End If

            My.Computer.FileSystem.CopyFile(Me.textBoxPfadunnamed_1973.Text, Application.StartupPath + "/Temp/unnamed_1973.bin")

            Dim File1 As New Process
            File1.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File1.StartInfo.FileName = "zlibtool.exe"
            File1.StartInfo.Arguments = "unnamed_1973.bin" + " -d"
            File1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File1.Start()
            File1.WaitForExit()
            File1.Close()

            binary1 = New BinaryWriter(File.Open(Application.StartupPath + "/temp/unnamed_1973.bin.unzlib", FileMode.Open))
            Dim Value1 As Byte
            Dim q As Integer = 0
            Do
                ' As in the other chant handlers, the list must hold at least 400 items.
                ListBoxLoadChants.SetSelected(q, True)
                For i As Integer = Me.ListBoxLoadChants.SelectedIndex To Me.ListBoxLoadChants.SelectedIndex
                    ' Same 4-byte spacing: entry 399 is written at 399980.
                    binary1.BaseStream.Position = 398384 + (i * 4)
                    Value1 = CByte(Me.ListBoxLoadChants.Text)
                    binary1.Write(Value1)
                Next
                q = q + 1
            Loop Until q > 399
            binary1.Close()

            Dim File2 As New Process
            File2.StartInfo.WorkingDirectory = Application.StartupPath + ".\Temp\"
            File2.StartInfo.FileName = "zlibtool.exe"
            File2.StartInfo.Arguments = "unnamed_1973.bin" + ".unzlib"
            File2.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            File2.Start()
            File2.WaitForExit()
            File2.Close()

            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1973.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "./Temp/unnamed_1973.bin.unzlib")
            My.Computer.FileSystem.RenameFile(Application.StartupPath + "./Temp/unnamed_1973.bin.unzlib.zlib", "unnamed_1973.bin")

            ' Delete before move, because MoveFile will not replace the existing file.
            My.Computer.FileSystem.DeleteFile(Me.textBoxPfadunnamed_1973.Text)
            My.Computer.FileSystem.MoveFile(Application.StartupPath + "./Temp/unnamed_1973.bin", Me.textBoxPfadunnamed_1973.Text)

            MessageBox.Show("Chant´s relinked !!", "Done...", MessageBoxButtons.OK)
        End If
    End Sub

End Class
